<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndustrias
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
        Me.btnGravar = New C1.Win.C1Input.C1Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNomeIndustria = New C1.Win.C1Input.C1TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodIndustria = New C1.Win.C1Input.C1TextBox()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeIndustria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodIndustria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Open Sans Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.save_16
        Me.btnGravar.Location = New System.Drawing.Point(8, 63)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(75, 24)
        Me.btnGravar.TabIndex = 24
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(89, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Nome da Industria:"
        '
        'txtNomeIndustria
        '
        Me.txtNomeIndustria.AutoSize = False
        Me.txtNomeIndustria.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNomeIndustria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeIndustria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeIndustria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeIndustria.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNomeIndustria.Location = New System.Drawing.Point(92, 25)
        Me.txtNomeIndustria.Name = "txtNomeIndustria"
        Me.txtNomeIndustria.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNomeIndustria.Size = New System.Drawing.Size(215, 27)
        Me.txtNomeIndustria.TabIndex = 22
        Me.txtNomeIndustria.Tag = Nothing
        Me.txtNomeIndustria.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Cód. Ind.:"
        '
        'txtCodIndustria
        '
        Me.txtCodIndustria.AutoSize = False
        Me.txtCodIndustria.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCodIndustria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodIndustria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodIndustria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodIndustria.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCodIndustria.Location = New System.Drawing.Point(8, 25)
        Me.txtCodIndustria.Name = "txtCodIndustria"
        Me.txtCodIndustria.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodIndustria.Size = New System.Drawing.Size(75, 27)
        Me.txtCodIndustria.TabIndex = 21
        Me.txtCodIndustria.Tag = Nothing
        Me.txtCodIndustria.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Open Sans Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete1
        Me.btnSair.Location = New System.Drawing.Point(255, 63)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(52, 24)
        Me.btnSair.TabIndex = 25
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'frmIndustrias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(318, 92)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNomeIndustria)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCodIndustria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmIndustrias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adicionar Industria"
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeIndustria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodIndustria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGravar As C1.Win.C1Input.C1Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNomeIndustria As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodIndustria As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
End Class
