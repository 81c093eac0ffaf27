<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWhatsApp
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAtualizar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtWhatsApp = New C1.Win.C1Input.C1TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.C1PictureBox1 = New C1.Win.C1Input.C1PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.txtWhatsApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Queremos manter contato!"
        '
        'btnAtualizar
        '
        Me.btnAtualizar.BackColor = System.Drawing.Color.Crimson
        Me.btnAtualizar.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.ForeColor = System.Drawing.Color.White
        Me.btnAtualizar.Location = New System.Drawing.Point(121, 293)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(194, 48)
        Me.btnAtualizar.TabIndex = 2
        Me.btnAtualizar.Text = "Atualizar!"
        Me.btnAtualizar.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(87, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(263, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Por Favor, informe seu WhatsApp"
        '
        'txtWhatsApp
        '
        Me.txtWhatsApp.AutoSize = False
        Me.txtWhatsApp.BorderColor = System.Drawing.Color.DimGray
        Me.txtWhatsApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWhatsApp.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWhatsApp.ForeColor = System.Drawing.Color.Gray
        Me.txtWhatsApp.Location = New System.Drawing.Point(73, 221)
        Me.txtWhatsApp.MaskInfo.Inherit = CType(33, C1.Win.C1Input.MaskInfoInheritFlags)
        Me.txtWhatsApp.Name = "txtWhatsApp"
        Me.txtWhatsApp.Size = New System.Drawing.Size(291, 35)
        Me.txtWhatsApp.TabIndex = 1
        Me.txtWhatsApp.Tag = Nothing
        Me.txtWhatsApp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtWhatsApp.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(86, 260)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Informe conforme exemplo: (xx) xxxx-xxxxx"
        '
        'C1PictureBox1
        '
        Me.C1PictureBox1.Image = My.Resources.Resources.whatsapp
        Me.C1PictureBox1.Location = New System.Drawing.Point(184, 80)
        Me.C1PictureBox1.Name = "C1PictureBox1"
        Me.C1PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.C1PictureBox1.TabIndex = 5
        Me.C1PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Image = My.Resources.Resources.logo_sistema
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(437, 65)
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'frmWhatsApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(437, 354)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.C1PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtWhatsApp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnAtualizar)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWhatsApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Me informe seu WhatsApp"
        CType(Me.txtWhatsApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents btnAtualizar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtWhatsApp As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents C1PictureBox1 As C1.Win.C1Input.C1PictureBox
    Friend WithEvents PictureBox3 As PictureBox
End Class
