<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits C1.Win.C1Ribbon.C1RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1Button2 = New C1.Win.C1Input.C1Button()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        Me.picLogoReal = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSuporte = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblversao = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chSalvarEmail = New System.Windows.Forms.CheckBox()
        Me.chSalvarSenha = New System.Windows.Forms.CheckBox()
        Me.btnEntrar1 = New System.Windows.Forms.Button()
        Me.btnSair2 = New System.Windows.Forms.Button()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtSenha = New System.Windows.Forms.TextBox()
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoReal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(131, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Usuário/E-mail:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(130, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Senha:"
        '
        'C1Button2
        '
        Me.C1Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Button2.Image = My.Resources.Resources.save_16
        Me.C1Button2.Location = New System.Drawing.Point(-358, 206)
        Me.C1Button2.Name = "C1Button2"
        Me.C1Button2.Size = New System.Drawing.Size(82, 33)
        Me.C1Button2.TabIndex = 16
        Me.C1Button2.Text = "Gravar"
        Me.C1Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.C1Button2.UseVisualStyleBackColor = True
        Me.C1Button2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.save_16
        Me.btnAtualizar.Location = New System.Drawing.Point(-593, 206)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(82, 33)
        Me.btnAtualizar.TabIndex = 14
        Me.btnAtualizar.Text = "Gravar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'picLogoReal
        '
        Me.picLogoReal.Location = New System.Drawing.Point(4, 11)
        Me.picLogoReal.Name = "picLogoReal"
        Me.picLogoReal.Size = New System.Drawing.Size(121, 98)
        Me.picLogoReal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogoReal.TabIndex = 27
        Me.picLogoReal.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSuporte)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lblNome)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblversao)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(421, 64)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        '
        'lblSuporte
        '
        Me.lblSuporte.AutoSize = True
        Me.lblSuporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuporte.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSuporte.Location = New System.Drawing.Point(62, 45)
        Me.lblSuporte.Name = "lblSuporte"
        Me.lblSuporte.Size = New System.Drawing.Size(109, 13)
        Me.lblSuporte.TabIndex = 40
        Me.lblSuporte.Text = "(11) 5555-0100"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(5, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Suporte:"
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Black
        Me.lblNome.Location = New System.Drawing.Point(89, 13)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(234, 13)
        Me.lblNome.TabIndex = 38
        Me.lblNome.Text = "Empresa Exemplo S.A."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(5, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Licença para:"
        '
        'lblversao
        '
        Me.lblversao.AutoSize = True
        Me.lblversao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversao.ForeColor = System.Drawing.Color.Red
        Me.lblversao.Location = New System.Drawing.Point(58, 29)
        Me.lblversao.Name = "lblversao"
        Me.lblversao.Size = New System.Drawing.Size(27, 13)
        Me.lblversao.TabIndex = 36
        Me.lblversao.Text = "1.0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(5, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Versão:"
        '
        'chSalvarEmail
        '
        Me.chSalvarEmail.AutoSize = True
        Me.chSalvarEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSalvarEmail.Location = New System.Drawing.Point(311, 3)
        Me.chSalvarEmail.Name = "chSalvarEmail"
        Me.chSalvarEmail.Size = New System.Drawing.Size(98, 17)
        Me.chSalvarEmail.TabIndex = 36
        Me.chSalvarEmail.Text = "Salvar Email"
        Me.chSalvarEmail.UseVisualStyleBackColor = True
        '
        'chSalvarSenha
        '
        Me.chSalvarSenha.AutoSize = True
        Me.chSalvarSenha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSalvarSenha.Location = New System.Drawing.Point(308, 51)
        Me.chSalvarSenha.Name = "chSalvarSenha"
        Me.chSalvarSenha.Size = New System.Drawing.Size(103, 17)
        Me.chSalvarSenha.TabIndex = 37
        Me.chSalvarSenha.Text = "Salvar Senha"
        Me.chSalvarSenha.UseVisualStyleBackColor = True
        '
        'btnEntrar1
        '
        Me.btnEntrar1.BackColor = System.Drawing.Color.MidnightBlue
        Me.btnEntrar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEntrar1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrar1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnEntrar1.Image = My.Resources.Resources.key16x16
        Me.btnEntrar1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntrar1.Location = New System.Drawing.Point(133, 102)
        Me.btnEntrar1.Name = "btnEntrar1"
        Me.btnEntrar1.Size = New System.Drawing.Size(84, 30)
        Me.btnEntrar1.TabIndex = 2
        Me.btnEntrar1.Text = "ENTRAR"
        Me.btnEntrar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntrar1.UseVisualStyleBackColor = False
        '
        'btnSair2
        '
        Me.btnSair2.BackColor = System.Drawing.Color.Crimson
        Me.btnSair2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSair2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair2.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSair2.Image = My.Resources.Resources.sair16x16
        Me.btnSair2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair2.Location = New System.Drawing.Point(226, 102)
        Me.btnSair2.Name = "btnSair2"
        Me.btnSair2.Size = New System.Drawing.Size(67, 30)
        Me.btnSair2.TabIndex = 3
        Me.btnSair2.Text = "SAIR"
        Me.btnSair2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSair2.UseVisualStyleBackColor = False
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(134, 24)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(273, 22)
        Me.txtEmail.TabIndex = 0
        '
        'txtSenha
        '
        Me.txtSenha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSenha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Location = New System.Drawing.Point(133, 70)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(273, 22)
        Me.txtSenha.TabIndex = 1
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(429, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSenha)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.btnEntrar1)
        Me.Controls.Add(Me.btnSair2)
        Me.Controls.Add(Me.chSalvarSenha)
        Me.Controls.Add(Me.chSalvarEmail)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.picLogoReal)
        Me.Controls.Add(Me.C1Button2)
        Me.Controls.Add(Me.btnAtualizar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login - Sistema de Verbas"
        CType(Me.C1Button2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoReal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
    Friend WithEvents C1Button2 As C1.Win.C1Input.C1Button
    Friend WithEvents picLogoReal As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSuporte As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblversao As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chSalvarEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chSalvarSenha As System.Windows.Forms.CheckBox
    Friend WithEvents btnEntrar1 As System.Windows.Forms.Button
    Friend WithEvents btnSair2 As System.Windows.Forms.Button
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox
End Class
