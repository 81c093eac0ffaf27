<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpload
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpload))
        Me.lblArquivo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnArquivo = New C1.Win.C1Input.C1Button()
        Me.btnFechar = New C1.Win.C1Input.C1Button()
        Me.btnEnviar = New C1.Win.C1Input.C1Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.BtnArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEnviar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblArquivo
        '
        Me.lblArquivo.BackColor = System.Drawing.Color.SteelBlue
        Me.lblArquivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArquivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArquivo.ForeColor = System.Drawing.Color.White
        Me.lblArquivo.Location = New System.Drawing.Point(9, 23)
        Me.lblArquivo.Name = "lblArquivo"
        Me.lblArquivo.Size = New System.Drawing.Size(641, 19)
        Me.lblArquivo.TabIndex = 614
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 13)
        Me.Label2.TabIndex = 612
        Me.Label2.Text = "Diretório Origem - Dados para Backup"
        '
        'BtnArquivo
        '
        Me.BtnArquivo.BackgroundImage = CType(resources.GetObject("BtnArquivo.BackgroundImage"), System.Drawing.Image)
        Me.BtnArquivo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnArquivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnArquivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArquivo.Image = My.Resources.Resources.search1
        Me.BtnArquivo.Location = New System.Drawing.Point(653, 22)
        Me.BtnArquivo.Name = "BtnArquivo"
        Me.BtnArquivo.Size = New System.Drawing.Size(32, 20)
        Me.BtnArquivo.TabIndex = 613
        Me.BtnArquivo.TabStop = False
        Me.BtnArquivo.UseVisualStyleBackColor = True
        Me.BtnArquivo.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.BtnArquivo.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnFechar
        '
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Location = New System.Drawing.Point(558, 75)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(127, 27)
        Me.btnFechar.TabIndex = 636
        Me.btnFechar.Text = "&Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        Me.btnFechar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        '
        'btnEnviar
        '
        Me.btnEnviar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnviar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviar.Location = New System.Drawing.Point(9, 73)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(142, 29)
        Me.btnEnviar.TabIndex = 635
        Me.btnEnviar.Text = "&Enviar Arquivo"
        Me.btnEnviar.UseVisualStyleBackColor = True
        Me.btnEnviar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(10, 52)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 637
        '
        'frmUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(692, 114)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.btnEnviar)
        Me.Controls.Add(Me.lblArquivo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnArquivo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload de Arquivo para Identificação das Verbas"
        CType(Me.BtnArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEnviar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblArquivo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnArquivo As C1.Win.C1Input.C1Button
    Friend WithEvents btnFechar As C1.Win.C1Input.C1Button
    Friend WithEvents btnEnviar As C1.Win.C1Input.C1Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
