<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCredito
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
        Me.txtCodCliente = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtObs1 = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbComboPrazo = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblSituacaoCliente = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkCobranca = New System.Windows.Forms.CheckBox()
        Me.chkPrazo = New System.Windows.Forms.CheckBox()
        Me.chkLimite = New System.Windows.Forms.CheckBox()
        Me.chkDesbloqueio = New System.Windows.Forms.CheckBox()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.lblCNPJMatriz = New System.Windows.Forms.Label()
        Me.lblRazaoSocial = New System.Windows.Forms.Label()
        Me.lblLimiteTotal = New System.Windows.Forms.Label()
        Me.lblLimiteUtilizado = New System.Windows.Forms.Label()
        Me.lblLimiteDisponivel = New System.Windows.Forms.Label()
        Me.lblPrazoAtual = New System.Windows.Forms.Label()
        Me.lblCobAtual = New System.Windows.Forms.Label()
        Me.cmbCobSolicitada = New System.Windows.Forms.ComboBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCodSV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCodRCA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.txtLimiteTotalDesejado = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCodCliente
        '
        Me.txtCodCliente.Backcolor = System.Drawing.Color.White
        Me.txtCodCliente.Backcolor = System.Drawing.Color.White
        Me.txtCodCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtCodCliente.Invalido = False
        Me.txtCodCliente.Location = New System.Drawing.Point(12, 22)
        Me.txtCodCliente.LostFocusColor = System.Drawing.Color.White
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Size = New System.Drawing.Size(111, 21)
        Me.txtCodCliente.TabIndex = 2
        Me.txtCodCliente.TipoValidacao = "Numeros"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 226
        Me.Label7.Text = "Código do Cliente:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "CNPJ:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 230
        Me.Label2.Text = "Razão Social"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(124, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 13)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Limite Total Desejado:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 193)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 234
        Me.Label5.Text = "Limite Total:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(124, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 240
        Me.Label6.Text = "Prazo Solicitado:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 238
        Me.Label8.Text = "Prazo Atual:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(127, 329)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 13)
        Me.Label9.TabIndex = 244
        Me.Label9.Text = "Cobrança Solicitada"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 328)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 242
        Me.Label10.Text = "Cobrança Atual:"
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.salvar30x30
        Me.btnGravar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGravar.Location = New System.Drawing.Point(12, 465)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(97, 36)
        Me.btnGravar.TabIndex = 245
        Me.btnGravar.Text = "GRAVAR"
        Me.btnGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGravar.UseVisualStyleBackColor = True
        '
        'btnSair
        '
        Me.btnSair.Image = My.Resources.Resources.sair30x30
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(248, 465)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(74, 36)
        Me.btnSair.TabIndex = 246
        Me.btnSair.Text = "SAIR"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(167, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 248
        Me.Label11.Text = "CNPJ Matriz:"
        '
        'txtObs1
        '
        Me.txtObs1.Backcolor = System.Drawing.Color.White
        Me.txtObs1.Backcolor = System.Drawing.Color.White
        Me.txtObs1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObs1.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtObs1.Invalido = False
        Me.txtObs1.Location = New System.Drawing.Point(12, 385)
        Me.txtObs1.LostFocusColor = System.Drawing.Color.White
        Me.txtObs1.Multiline = True
        Me.txtObs1.Name = "txtObs1"
        Me.txtObs1.Size = New System.Drawing.Size(310, 50)
        Me.txtObs1.TabIndex = 249
        Me.txtObs1.TipoValidacao = "Default"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(9, 369)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 250
        Me.Label12.Text = "Observações"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(124, 193)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 13)
        Me.Label15.TabIndex = 258
        Me.Label15.Text = "Limite Utilizado:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(9, 239)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 13)
        Me.Label16.TabIndex = 259
        Me.Label16.Text = "Limite Disponível:"
        '
        'cmbComboPrazo
        '
        Me.cmbComboPrazo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComboPrazo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComboPrazo.FormattingEnabled = True
        Me.cmbComboPrazo.Items.AddRange(New Object() {"ESCOLHA", "A VISTA", "7 DIAS", "14 DIAS", "21 DIAS"})
        Me.cmbComboPrazo.Location = New System.Drawing.Point(127, 301)
        Me.cmbComboPrazo.Name = "cmbComboPrazo"
        Me.cmbComboPrazo.Size = New System.Drawing.Size(148, 21)
        Me.cmbComboPrazo.TabIndex = 260
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(514, 338)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 13)
        Me.Label17.TabIndex = 261
        '
        'lblSituacaoCliente
        '
        Me.lblSituacaoCliente.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSituacaoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSituacaoCliente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSituacaoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSituacaoCliente.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSituacaoCliente.Location = New System.Drawing.Point(129, 21)
        Me.lblSituacaoCliente.Name = "lblSituacaoCliente"
        Me.lblSituacaoCliente.Size = New System.Drawing.Size(107, 21)
        Me.lblSituacaoCliente.TabIndex = 262
        Me.lblSituacaoCliente.Text = "SITUAÇÃO"
        Me.lblSituacaoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkCobranca)
        Me.GroupBox1.Controls.Add(Me.chkPrazo)
        Me.GroupBox1.Controls.Add(Me.chkLimite)
        Me.GroupBox1.Controls.Add(Me.chkDesbloqueio)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 53)
        Me.GroupBox1.TabIndex = 271
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Qual tipo de solicitação?"
        '
        'chkCobranca
        '
        Me.chkCobranca.AutoSize = True
        Me.chkCobranca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobranca.Location = New System.Drawing.Point(224, 25)
        Me.chkCobranca.Name = "chkCobranca"
        Me.chkCobranca.Size = New System.Drawing.Size(81, 17)
        Me.chkCobranca.TabIndex = 274
        Me.chkCobranca.Text = "Cobrança"
        Me.chkCobranca.UseVisualStyleBackColor = True
        '
        'chkPrazo
        '
        Me.chkPrazo.AutoSize = True
        Me.chkPrazo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrazo.Location = New System.Drawing.Point(163, 25)
        Me.chkPrazo.Name = "chkPrazo"
        Me.chkPrazo.Size = New System.Drawing.Size(58, 17)
        Me.chkPrazo.TabIndex = 273
        Me.chkPrazo.Text = "Prazo"
        Me.chkPrazo.UseVisualStyleBackColor = True
        '
        'chkLimite
        '
        Me.chkLimite.AutoSize = True
        Me.chkLimite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLimite.Location = New System.Drawing.Point(101, 25)
        Me.chkLimite.Name = "chkLimite"
        Me.chkLimite.Size = New System.Drawing.Size(60, 17)
        Me.chkLimite.TabIndex = 272
        Me.chkLimite.Text = "Limite"
        Me.chkLimite.UseVisualStyleBackColor = True
        '
        'chkDesbloqueio
        '
        Me.chkDesbloqueio.AutoSize = True
        Me.chkDesbloqueio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesbloqueio.Location = New System.Drawing.Point(6, 25)
        Me.chkDesbloqueio.Name = "chkDesbloqueio"
        Me.chkDesbloqueio.Size = New System.Drawing.Size(96, 17)
        Me.chkDesbloqueio.TabIndex = 271
        Me.chkDesbloqueio.Text = "Desbloqueio"
        Me.chkDesbloqueio.UseVisualStyleBackColor = True
        '
        'lblCNPJ
        '
        Me.lblCNPJ.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblCNPJ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCNPJ.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.Color.Black
        Me.lblCNPJ.Location = New System.Drawing.Point(12, 63)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(150, 22)
        Me.lblCNPJ.TabIndex = 272
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNPJMatriz
        '
        Me.lblCNPJMatriz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblCNPJMatriz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCNPJMatriz.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJMatriz.ForeColor = System.Drawing.Color.Black
        Me.lblCNPJMatriz.Location = New System.Drawing.Point(168, 63)
        Me.lblCNPJMatriz.Name = "lblCNPJMatriz"
        Me.lblCNPJMatriz.Size = New System.Drawing.Size(154, 22)
        Me.lblCNPJMatriz.TabIndex = 273
        Me.lblCNPJMatriz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRazaoSocial
        '
        Me.lblRazaoSocial.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblRazaoSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRazaoSocial.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoSocial.ForeColor = System.Drawing.Color.Black
        Me.lblRazaoSocial.Location = New System.Drawing.Point(12, 105)
        Me.lblRazaoSocial.Name = "lblRazaoSocial"
        Me.lblRazaoSocial.Size = New System.Drawing.Size(310, 22)
        Me.lblRazaoSocial.TabIndex = 274
        Me.lblRazaoSocial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimiteTotal
        '
        Me.lblLimiteTotal.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblLimiteTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteTotal.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteTotal.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteTotal.Location = New System.Drawing.Point(12, 210)
        Me.lblLimiteTotal.Name = "lblLimiteTotal"
        Me.lblLimiteTotal.Size = New System.Drawing.Size(90, 22)
        Me.lblLimiteTotal.TabIndex = 275
        Me.lblLimiteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimiteUtilizado
        '
        Me.lblLimiteUtilizado.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblLimiteUtilizado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteUtilizado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteUtilizado.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteUtilizado.Location = New System.Drawing.Point(127, 210)
        Me.lblLimiteUtilizado.Name = "lblLimiteUtilizado"
        Me.lblLimiteUtilizado.Size = New System.Drawing.Size(90, 22)
        Me.lblLimiteUtilizado.TabIndex = 276
        Me.lblLimiteUtilizado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimiteDisponivel
        '
        Me.lblLimiteDisponivel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblLimiteDisponivel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteDisponivel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteDisponivel.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteDisponivel.Location = New System.Drawing.Point(12, 255)
        Me.lblLimiteDisponivel.Name = "lblLimiteDisponivel"
        Me.lblLimiteDisponivel.Size = New System.Drawing.Size(90, 22)
        Me.lblLimiteDisponivel.TabIndex = 277
        Me.lblLimiteDisponivel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrazoAtual
        '
        Me.lblPrazoAtual.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblPrazoAtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrazoAtual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazoAtual.ForeColor = System.Drawing.Color.Black
        Me.lblPrazoAtual.Location = New System.Drawing.Point(12, 300)
        Me.lblPrazoAtual.Name = "lblPrazoAtual"
        Me.lblPrazoAtual.Size = New System.Drawing.Size(90, 22)
        Me.lblPrazoAtual.TabIndex = 279
        Me.lblPrazoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCobAtual
        '
        Me.lblCobAtual.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblCobAtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCobAtual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCobAtual.ForeColor = System.Drawing.Color.Black
        Me.lblCobAtual.Location = New System.Drawing.Point(12, 342)
        Me.lblCobAtual.Name = "lblCobAtual"
        Me.lblCobAtual.Size = New System.Drawing.Size(90, 22)
        Me.lblCobAtual.TabIndex = 280
        Me.lblCobAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCobSolicitada
        '
        Me.cmbCobSolicitada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCobSolicitada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCobSolicitada.FormattingEnabled = True
        Me.cmbCobSolicitada.Items.AddRange(New Object() {"ESCOLHA", "DH  – A VISTA", "001 – BANCO DO BRASIL", "237 – BRADESCO", "422 – SAFRA", "756 – SICOOB"})
        Me.cmbCobSolicitada.Location = New System.Drawing.Point(127, 345)
        Me.cmbCobSolicitada.Name = "cmbCobSolicitada"
        Me.cmbCobSolicitada.Size = New System.Drawing.Size(148, 21)
        Me.cmbCobSolicitada.TabIndex = 281
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel1.Text = "Supervisor:"
        '
        'lblCodSV
        '
        Me.lblCodSV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodSV.Name = "lblCodSV"
        Me.lblCodSV.Size = New System.Drawing.Size(39, 17)
        Me.lblCodSV.Text = "0000"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel2.Text = "| RCA:"
        '
        'lblCodRCA
        '
        Me.lblCodRCA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodRCA.Name = "lblCodRCA"
        Me.lblCodRCA.Size = New System.Drawing.Size(39, 17)
        Me.lblCodRCA.Text = "0000"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblCodSV, Me.ToolStripStatusLabel2, Me.lblCodRCA})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 513)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(333, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 282
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'txtLimiteTotalDesejado
        '
        Me.txtLimiteTotalDesejado.Backcolor = System.Drawing.Color.White
        Me.txtLimiteTotalDesejado.Backcolor = System.Drawing.Color.White
        Me.txtLimiteTotalDesejado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLimiteTotalDesejado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimiteTotalDesejado.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtLimiteTotalDesejado.Invalido = False
        Me.txtLimiteTotalDesejado.Location = New System.Drawing.Point(125, 256)
        Me.txtLimiteTotalDesejado.LostFocusColor = System.Drawing.Color.White
        Me.txtLimiteTotalDesejado.Name = "txtLimiteTotalDesejado"
        Me.txtLimiteTotalDesejado.Size = New System.Drawing.Size(111, 21)
        Me.txtLimiteTotalDesejado.TabIndex = 283
        Me.txtLimiteTotalDesejado.Text = "0,00"
        Me.txtLimiteTotalDesejado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimiteTotalDesejado.TipoValidacao = "Moeda"
        '
        'frmCredito
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 535)
        Me.Controls.Add(Me.txtLimiteTotalDesejado)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmbCobSolicitada)
        Me.Controls.Add(Me.lblCobAtual)
        Me.Controls.Add(Me.lblPrazoAtual)
        Me.Controls.Add(Me.lblLimiteDisponivel)
        Me.Controls.Add(Me.lblLimiteUtilizado)
        Me.Controls.Add(Me.lblLimiteTotal)
        Me.Controls.Add(Me.lblRazaoSocial)
        Me.Controls.Add(Me.lblCNPJMatriz)
        Me.Controls.Add(Me.lblCNPJ)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblSituacaoCliente)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbComboPrazo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtObs1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnGravar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtCodCliente)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCredito"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitação de Crédito"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCodCliente As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents btnSair As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtObs1 As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbComboPrazo As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblSituacaoCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCobranca As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrazo As System.Windows.Forms.CheckBox
    Friend WithEvents chkLimite As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesbloqueio As System.Windows.Forms.CheckBox
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents lblCNPJMatriz As System.Windows.Forms.Label
    Friend WithEvents lblRazaoSocial As System.Windows.Forms.Label
    Friend WithEvents lblLimiteTotal As System.Windows.Forms.Label
    Friend WithEvents lblLimiteUtilizado As System.Windows.Forms.Label
    Friend WithEvents lblLimiteDisponivel As System.Windows.Forms.Label
    Friend WithEvents lblPrazoAtual As System.Windows.Forms.Label
    Friend WithEvents lblCobAtual As System.Windows.Forms.Label
    Friend WithEvents cmbCobSolicitada As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCodSV As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCodRCA As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtLimiteTotalDesejado As LanviVio.TalreNix.TextBoxTalreNix
End Class
