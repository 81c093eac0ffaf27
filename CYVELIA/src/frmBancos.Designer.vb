<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBancos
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNomeBanco = New C1.Win.C1Input.C1TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodBanco = New C1.Win.C1Input.C1TextBox()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnGravar = New C1.Win.C1Input.C1Button()
        CType(Me.txtNomeBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(88, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Nome do Banco:"
        '
        'txtNomeBanco
        '
        Me.txtNomeBanco.AutoSize = False
        Me.txtNomeBanco.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNomeBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeBanco.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeBanco.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNomeBanco.Location = New System.Drawing.Point(91, 25)
        Me.txtNomeBanco.Name = "txtNomeBanco"
        Me.txtNomeBanco.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNomeBanco.Size = New System.Drawing.Size(215, 23)
        Me.txtNomeBanco.TabIndex = 5
        Me.txtNomeBanco.Tag = Nothing
        Me.txtNomeBanco.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Cód. Banco:"
        '
        'txtCodBanco
        '
        Me.txtCodBanco.AutoSize = False
        Me.txtCodBanco.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCodBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodBanco.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBanco.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCodBanco.Location = New System.Drawing.Point(7, 25)
        Me.txtCodBanco.Name = "txtCodBanco"
        Me.txtCodBanco.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodBanco.Size = New System.Drawing.Size(75, 23)
        Me.txtCodBanco.TabIndex = 4
        Me.txtCodBanco.Tag = Nothing
        Me.txtCodBanco.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete1
        Me.btnSair.Location = New System.Drawing.Point(254, 57)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(52, 24)
        Me.btnSair.TabIndex = 20
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.save_16
        Me.btnGravar.Location = New System.Drawing.Point(7, 57)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(75, 24)
        Me.btnGravar.TabIndex = 19
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'frmBancos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(313, 86)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNomeBanco)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCodBanco)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmBancos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastrar Banco"
        CType(Me.txtNomeBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNomeBanco As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodBanco As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnGravar As C1.Win.C1Input.C1Button
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
End Class
