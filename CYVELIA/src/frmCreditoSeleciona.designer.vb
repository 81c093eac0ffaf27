Partial Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lstSolicitacaoCredito = New System.Windows.Forms.DataGridView()
        Me.btnAtualizar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbMotivoReprova = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkReprovar = New System.Windows.Forms.CheckBox()
        Me.chkAprovarParcial = New System.Windows.Forms.CheckBox()
        Me.chkAprovar = New System.Windows.Forms.CheckBox()
        Me.btnAprovar = New System.Windows.Forms.Button()
        Me.btnReprovar = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnAnexo1 = New System.Windows.Forms.Button()
        Me.btnImpressao = New System.Windows.Forms.Button()
        Me.chkPendFinanceira = New System.Windows.Forms.CheckBox()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbReprovados = New System.Windows.Forms.RadioButton()
        Me.rbAprovadosParc = New System.Windows.Forms.RadioButton()
        Me.rbAprovados = New System.Windows.Forms.RadioButton()
        Me.rbTodos = New System.Windows.Forms.RadioButton()
        Me.rbPendentes = New System.Windows.Forms.RadioButton()
        Me.lblCodCliente = New System.Windows.Forms.Label()
        Me.lblCNPJ = New System.Windows.Forms.Label()
        Me.lblCNPJMatriz = New System.Windows.Forms.Label()
        Me.lblRazaoSocial = New System.Windows.Forms.Label()
        Me.lblLimiteTotal = New System.Windows.Forms.Label()
        Me.lblLimiteUtilizado = New System.Windows.Forms.Label()
        Me.lblLimiteDisponivel = New System.Windows.Forms.Label()
        Me.lblLimiteDesejado = New System.Windows.Forms.Label()
        Me.lblPrazoAtual = New System.Windows.Forms.Label()
        Me.lblPrazoSolicitado = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblCobrancaAtual = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblCobrancaSolicitada = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNomeUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblEmailUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblDtFinanceiro = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblDtSupervisor = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblDtAbertura = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDtInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDtFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblQtdRegistros = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMotivoReprovado = New System.Windows.Forms.Label()
        Me.txtObs2 = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.txtObs1 = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.cmbSupervisor = New LanviVio.TalreNix.ComboBoxTalreNix()
        Me.txtCodCliente = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnCopiaCNPJ = New System.Windows.Forms.Button()
        Me.btnCopiaCNPJMatriz = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnCCMotivoReprova = New System.Windows.Forms.Button()
        Me.btnAnexo2 = New System.Windows.Forms.Button()
        Me.btnAnexo3 = New System.Windows.Forms.Button()
        Me.btnDesfazer = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.BtnRelatorio = New System.Windows.Forms.Button()
        CType(Me.lstSolicitacaoCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSolicitacaoCredito
        '
        Me.lstSolicitacaoCredito.BackgroundColor = System.Drawing.Color.White
        Me.lstSolicitacaoCredito.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstSolicitacaoCredito.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.lstSolicitacaoCredito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstSolicitacaoCredito.EnableHeadersVisualStyles = False
        Me.lstSolicitacaoCredito.GridColor = System.Drawing.Color.White
        Me.lstSolicitacaoCredito.Location = New System.Drawing.Point(5, 96)
        Me.lstSolicitacaoCredito.Name = "lstSolicitacaoCredito"
        Me.lstSolicitacaoCredito.RowHeadersVisible = False
        Me.lstSolicitacaoCredito.Size = New System.Drawing.Size(662, 400)
        Me.lstSolicitacaoCredito.TabIndex = 220
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.atualizar_32_32
        Me.btnAtualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAtualizar.Location = New System.Drawing.Point(8, 589)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(118, 36)
        Me.btnAtualizar.TabIndex = 221
        Me.btnAtualizar.Text = "Atualizar(F5)"
        Me.btnAtualizar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAtualizar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 233
        Me.Label7.Text = "Supervisor:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(446, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "Cliente:"
        '
        'btnSalvar
        '
        Me.btnSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.Image = My.Resources.Resources.salvar30x30
        Me.btnSalvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvar.Location = New System.Drawing.Point(673, 526)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(89, 36)
        Me.btnSalvar.TabIndex = 238
        Me.btnSalvar.Text = "SALVAR"
        Me.btnSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = My.Resources.Resources.search1
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(534, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(28, 21)
        Me.Button3.TabIndex = 241
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(672, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 244
        Me.Label3.Text = "Cliente:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(740, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 246
        Me.Label4.Text = "CNPJ:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(900, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 248
        Me.Label5.Text = "CNPJ Matriz:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(672, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 250
        Me.Label6.Text = "Razão Social:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(672, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "Limite Total:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(673, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 263
        Me.Label9.Text = "Prazo Atual:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(672, 235)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 266
        Me.Label11.Text = "Observação Externa:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(673, 302)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 13)
        Me.Label12.TabIndex = 268
        Me.Label12.Text = "Observação Interna:"
        '
        'cmbMotivoReprova
        '
        Me.cmbMotivoReprova.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMotivoReprova.FormattingEnabled = True
        Me.cmbMotivoReprova.Items.AddRange(New Object() {"SELECIONE UMA DAS OPÇÕES", "Boleto com mais de 10 dias vencido, desbloqueio somente após a baixa.", "Boleto com mais de 2 dias de vencido, desbloqueio só após o pagamento", "Cliente ainda bloqueado no apoio", "Cliente com menos de 6 meses limite máximo de R$ 3.000", "Cliente com muito limite disponível, favor rever a solicitação.", "Cliente não possui movimentação compatível para o limite solicitado.", "Código incorreto, favor verificar a solicitação.", "Deve destaque do Norte", "Deve JC ", "Deve JC Anápolis ", "Deve JC Campinas", "Deve Multicanal", "Deve Nestlé ", "Favor encaminhar contato para a cobrança atualizar", "Necessário atualização de contato", "Restrições internas", "Restrições outros motivos"})
        Me.cmbMotivoReprova.Location = New System.Drawing.Point(673, 425)
        Me.cmbMotivoReprova.Name = "cmbMotivoReprova"
        Me.cmbMotivoReprova.Size = New System.Drawing.Size(407, 21)
        Me.cmbMotivoReprova.TabIndex = 270
        Me.cmbMotivoReprova.Text = "SELECIONE O MOTIVO PARA REPROVAR"
        Me.cmbMotivoReprova.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkReprovar)
        Me.GroupBox1.Controls.Add(Me.chkAprovarParcial)
        Me.GroupBox1.Controls.Add(Me.chkAprovar)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(674, 375)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 47)
        Me.GroupBox1.TabIndex = 271
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "O que deseja fazer?"
        '
        'chkReprovar
        '
        Me.chkReprovar.AutoSize = True
        Me.chkReprovar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReprovar.ForeColor = System.Drawing.Color.Red
        Me.chkReprovar.Location = New System.Drawing.Point(252, 20)
        Me.chkReprovar.Name = "chkReprovar"
        Me.chkReprovar.Size = New System.Drawing.Size(79, 17)
        Me.chkReprovar.TabIndex = 2
        Me.chkReprovar.Text = "Reprovar"
        Me.chkReprovar.UseVisualStyleBackColor = True
        '
        'chkAprovarParcial
        '
        Me.chkAprovarParcial.AutoSize = True
        Me.chkAprovarParcial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAprovarParcial.Location = New System.Drawing.Point(91, 21)
        Me.chkAprovarParcial.Name = "chkAprovarParcial"
        Me.chkAprovarParcial.Size = New System.Drawing.Size(150, 17)
        Me.chkAprovarParcial.TabIndex = 1
        Me.chkAprovarParcial.Text = "Aprovar Parcialmente"
        Me.chkAprovarParcial.UseVisualStyleBackColor = True
        '
        'chkAprovar
        '
        Me.chkAprovar.AutoSize = True
        Me.chkAprovar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAprovar.Location = New System.Drawing.Point(11, 20)
        Me.chkAprovar.Name = "chkAprovar"
        Me.chkAprovar.Size = New System.Drawing.Size(72, 17)
        Me.chkAprovar.TabIndex = 0
        Me.chkAprovar.Text = "Aprovar"
        Me.chkAprovar.UseVisualStyleBackColor = True
        '
        'btnAprovar
        '
        Me.btnAprovar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAprovar.Image = My.Resources.Resources.accept
        Me.btnAprovar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAprovar.Location = New System.Drawing.Point(331, 589)
        Me.btnAprovar.Name = "btnAprovar"
        Me.btnAprovar.Size = New System.Drawing.Size(93, 36)
        Me.btnAprovar.TabIndex = 272
        Me.btnAprovar.Text = "Aprovar"
        Me.btnAprovar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAprovar.UseVisualStyleBackColor = True
        Me.btnAprovar.Visible = False
        '
        'btnReprovar
        '
        Me.btnReprovar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReprovar.Image = My.Resources.Resources.reprovar_32x32
        Me.btnReprovar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReprovar.Location = New System.Drawing.Point(430, 589)
        Me.btnReprovar.Name = "btnReprovar"
        Me.btnReprovar.Size = New System.Drawing.Size(101, 36)
        Me.btnReprovar.TabIndex = 273
        Me.btnReprovar.Text = "Reprovar"
        Me.btnReprovar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReprovar.UseVisualStyleBackColor = True
        Me.btnReprovar.Visible = False
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.sair30x30
        Me.btnSair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSair.Location = New System.Drawing.Point(1011, 589)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(71, 36)
        Me.btnSair.TabIndex = 274
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(956, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(125, 13)
        Me.Label13.TabIndex = 275
        Me.Label13.Text = "Lim. Total Desejado:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(757, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 276
        Me.Label14.Text = "Lim. Utilizado:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(854, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 13)
        Me.Label15.TabIndex = 277
        Me.Label15.Text = "Lim. Disponivel:"
        '
        'btnAnexo1
        '
        Me.btnAnexo1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAnexo1.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.btnAnexo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnexo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnexo1.Image = My.Resources.Resources.em_anexo
        Me.btnAnexo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnexo1.Location = New System.Drawing.Point(826, 210)
        Me.btnAnexo1.Name = "btnAnexo1"
        Me.btnAnexo1.Size = New System.Drawing.Size(78, 23)
        Me.btnAnexo1.TabIndex = 278
        Me.btnAnexo1.Text = "Anexo 1"
        Me.btnAnexo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnexo1.UseVisualStyleBackColor = False
        Me.btnAnexo1.Visible = False
        '
        'btnImpressao
        '
        Me.btnImpressao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpressao.Image = My.Resources.Resources.printer
        Me.btnImpressao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImpressao.Location = New System.Drawing.Point(764, 526)
        Me.btnImpressao.Name = "btnImpressao"
        Me.btnImpressao.Size = New System.Drawing.Size(107, 36)
        Me.btnImpressao.TabIndex = 279
        Me.btnImpressao.Text = "IMPRIMIR"
        Me.btnImpressao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImpressao.UseVisualStyleBackColor = True
        '
        'chkPendFinanceira
        '
        Me.chkPendFinanceira.AutoSize = True
        Me.chkPendFinanceira.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPendFinanceira.Location = New System.Drawing.Point(676, 213)
        Me.chkPendFinanceira.Name = "chkPendFinanceira"
        Me.chkPendFinanceira.Size = New System.Drawing.Size(124, 17)
        Me.chkPendFinanceira.TabIndex = 280
        Me.chkPendFinanceira.Text = "Lib. Maria Souza"
        Me.chkPendFinanceira.UseVisualStyleBackColor = True
        '
        'btnEditar
        '
        Me.btnEditar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditar.Image = My.Resources.Resources.edit
        Me.btnEditar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditar.Location = New System.Drawing.Point(131, 589)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(73, 36)
        Me.btnEditar.TabIndex = 282
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditar.UseVisualStyleBackColor = True
        Me.btnEditar.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbReprovados)
        Me.GroupBox2.Controls.Add(Me.rbAprovadosParc)
        Me.GroupBox2.Controls.Add(Me.rbAprovados)
        Me.GroupBox2.Controls.Add(Me.rbTodos)
        Me.GroupBox2.Controls.Add(Me.rbPendentes)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox2.Location = New System.Drawing.Point(5, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(661, 42)
        Me.GroupBox2.TabIndex = 283
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status das Verbas"
        '
        'rbReprovados
        '
        Me.rbReprovados.AutoSize = True
        Me.rbReprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReprovados.ForeColor = System.Drawing.Color.Black
        Me.rbReprovados.Location = New System.Drawing.Point(472, 18)
        Me.rbReprovados.Name = "rbReprovados"
        Me.rbReprovados.Size = New System.Drawing.Size(93, 17)
        Me.rbReprovados.TabIndex = 36
        Me.rbReprovados.Text = "Reprovados"
        Me.rbReprovados.UseVisualStyleBackColor = True
        '
        'rbAprovadosParc
        '
        Me.rbAprovadosParc.AutoSize = True
        Me.rbAprovadosParc.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAprovadosParc.ForeColor = System.Drawing.Color.Black
        Me.rbAprovadosParc.Location = New System.Drawing.Point(273, 18)
        Me.rbAprovadosParc.Name = "rbAprovadosParc"
        Me.rbAprovadosParc.Size = New System.Drawing.Size(191, 17)
        Me.rbAprovadosParc.TabIndex = 35
        Me.rbAprovadosParc.Text = "Aprovados Financeiro/Parcial"
        Me.rbAprovadosParc.UseVisualStyleBackColor = True
        '
        'rbAprovados
        '
        Me.rbAprovados.AutoSize = True
        Me.rbAprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAprovados.ForeColor = System.Drawing.Color.Black
        Me.rbAprovados.Location = New System.Drawing.Point(160, 18)
        Me.rbAprovados.Name = "rbAprovados"
        Me.rbAprovados.Size = New System.Drawing.Size(106, 17)
        Me.rbAprovados.TabIndex = 34
        Me.rbAprovados.Text = "Aprovados SV"
        Me.rbAprovados.UseVisualStyleBackColor = True
        '
        'rbTodos
        '
        Me.rbTodos.AutoSize = True
        Me.rbTodos.Enabled = False
        Me.rbTodos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTodos.ForeColor = System.Drawing.Color.Black
        Me.rbTodos.Location = New System.Drawing.Point(6, 18)
        Me.rbTodos.Name = "rbTodos"
        Me.rbTodos.Size = New System.Drawing.Size(58, 17)
        Me.rbTodos.TabIndex = 32
        Me.rbTodos.Text = "Todos"
        Me.rbTodos.UseVisualStyleBackColor = True
        Me.rbTodos.Visible = False
        '
        'rbPendentes
        '
        Me.rbPendentes.AutoSize = True
        Me.rbPendentes.Checked = True
        Me.rbPendentes.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPendentes.ForeColor = System.Drawing.Color.Black
        Me.rbPendentes.Location = New System.Drawing.Point(70, 18)
        Me.rbPendentes.Name = "rbPendentes"
        Me.rbPendentes.Size = New System.Drawing.Size(84, 17)
        Me.rbPendentes.TabIndex = 33
        Me.rbPendentes.TabStop = True
        Me.rbPendentes.Text = "Pendentes"
        Me.rbPendentes.UseVisualStyleBackColor = True
        '
        'lblCodCliente
        '
        Me.lblCodCliente.BackColor = System.Drawing.Color.White
        Me.lblCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodCliente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodCliente.ForeColor = System.Drawing.Color.Black
        Me.lblCodCliente.Location = New System.Drawing.Point(675, 41)
        Me.lblCodCliente.Name = "lblCodCliente"
        Me.lblCodCliente.Size = New System.Drawing.Size(62, 22)
        Me.lblCodCliente.TabIndex = 285
        Me.lblCodCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNPJ
        '
        Me.lblCNPJ.BackColor = System.Drawing.Color.White
        Me.lblCNPJ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCNPJ.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.Color.Black
        Me.lblCNPJ.Location = New System.Drawing.Point(743, 41)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(114, 22)
        Me.lblCNPJ.TabIndex = 286
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCNPJMatriz
        '
        Me.lblCNPJMatriz.BackColor = System.Drawing.Color.White
        Me.lblCNPJMatriz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCNPJMatriz.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJMatriz.ForeColor = System.Drawing.Color.Black
        Me.lblCNPJMatriz.Location = New System.Drawing.Point(903, 41)
        Me.lblCNPJMatriz.Name = "lblCNPJMatriz"
        Me.lblCNPJMatriz.Size = New System.Drawing.Size(114, 22)
        Me.lblCNPJMatriz.TabIndex = 287
        Me.lblCNPJMatriz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRazaoSocial
        '
        Me.lblRazaoSocial.BackColor = System.Drawing.Color.White
        Me.lblRazaoSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRazaoSocial.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoSocial.ForeColor = System.Drawing.Color.Black
        Me.lblRazaoSocial.Location = New System.Drawing.Point(675, 83)
        Me.lblRazaoSocial.Name = "lblRazaoSocial"
        Me.lblRazaoSocial.Size = New System.Drawing.Size(405, 22)
        Me.lblRazaoSocial.TabIndex = 288
        Me.lblRazaoSocial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimiteTotal
        '
        Me.lblLimiteTotal.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblLimiteTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteTotal.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteTotal.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteTotal.Location = New System.Drawing.Point(675, 128)
        Me.lblLimiteTotal.Name = "lblLimiteTotal"
        Me.lblLimiteTotal.Size = New System.Drawing.Size(80, 22)
        Me.lblLimiteTotal.TabIndex = 289
        Me.lblLimiteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimiteUtilizado
        '
        Me.lblLimiteUtilizado.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblLimiteUtilizado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteUtilizado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteUtilizado.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteUtilizado.Location = New System.Drawing.Point(760, 128)
        Me.lblLimiteUtilizado.Name = "lblLimiteUtilizado"
        Me.lblLimiteUtilizado.Size = New System.Drawing.Size(89, 22)
        Me.lblLimiteUtilizado.TabIndex = 290
        Me.lblLimiteUtilizado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimiteDisponivel
        '
        Me.lblLimiteDisponivel.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblLimiteDisponivel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteDisponivel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteDisponivel.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteDisponivel.Location = New System.Drawing.Point(855, 128)
        Me.lblLimiteDisponivel.Name = "lblLimiteDisponivel"
        Me.lblLimiteDisponivel.Size = New System.Drawing.Size(97, 22)
        Me.lblLimiteDisponivel.TabIndex = 291
        Me.lblLimiteDisponivel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimiteDesejado
        '
        Me.lblLimiteDesejado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblLimiteDesejado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLimiteDesejado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteDesejado.ForeColor = System.Drawing.Color.Black
        Me.lblLimiteDesejado.Location = New System.Drawing.Point(959, 128)
        Me.lblLimiteDesejado.Name = "lblLimiteDesejado"
        Me.lblLimiteDesejado.Size = New System.Drawing.Size(97, 22)
        Me.lblLimiteDesejado.TabIndex = 292
        Me.lblLimiteDesejado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrazoAtual
        '
        Me.lblPrazoAtual.BackColor = System.Drawing.Color.White
        Me.lblPrazoAtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrazoAtual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazoAtual.ForeColor = System.Drawing.Color.Black
        Me.lblPrazoAtual.Location = New System.Drawing.Point(675, 180)
        Me.lblPrazoAtual.Name = "lblPrazoAtual"
        Me.lblPrazoAtual.Size = New System.Drawing.Size(97, 22)
        Me.lblPrazoAtual.TabIndex = 293
        Me.lblPrazoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrazoSolicitado
        '
        Me.lblPrazoSolicitado.BackColor = System.Drawing.Color.White
        Me.lblPrazoSolicitado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrazoSolicitado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazoSolicitado.ForeColor = System.Drawing.Color.Black
        Me.lblPrazoSolicitado.Location = New System.Drawing.Point(778, 180)
        Me.lblPrazoSolicitado.Name = "lblPrazoSolicitado"
        Me.lblPrazoSolicitado.Size = New System.Drawing.Size(97, 22)
        Me.lblPrazoSolicitado.TabIndex = 295
        Me.lblPrazoSolicitado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(776, 164)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 294
        Me.Label18.Text = "Prazo Solicitado:"
        '
        'lblCobrancaAtual
        '
        Me.lblCobrancaAtual.BackColor = System.Drawing.Color.White
        Me.lblCobrancaAtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCobrancaAtual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCobrancaAtual.ForeColor = System.Drawing.Color.Black
        Me.lblCobrancaAtual.Location = New System.Drawing.Point(880, 180)
        Me.lblCobrancaAtual.Name = "lblCobrancaAtual"
        Me.lblCobrancaAtual.Size = New System.Drawing.Size(97, 22)
        Me.lblCobrancaAtual.TabIndex = 297
        Me.lblCobrancaAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(878, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 296
        Me.Label16.Text = "Cob. Atual:"
        '
        'lblCobrancaSolicitada
        '
        Me.lblCobrancaSolicitada.BackColor = System.Drawing.Color.White
        Me.lblCobrancaSolicitada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCobrancaSolicitada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCobrancaSolicitada.ForeColor = System.Drawing.Color.Black
        Me.lblCobrancaSolicitada.Location = New System.Drawing.Point(983, 180)
        Me.lblCobrancaSolicitada.Name = "lblCobrancaSolicitada"
        Me.lblCobrancaSolicitada.Size = New System.Drawing.Size(97, 22)
        Me.lblCobrancaSolicitada.TabIndex = 299
        Me.lblCobrancaSolicitada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(981, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 13)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Cob. Solicitada:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblNomeUsuario, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.lblEmailUsuario, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 639)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1094, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 300
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Image = My.Resources.Resources.user
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(16, 17)
        '
        'lblNomeUsuario
        '
        Me.lblNomeUsuario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeUsuario.Name = "lblNomeUsuario"
        Me.lblNomeUsuario.Size = New System.Drawing.Size(83, 17)
        Me.lblNomeUsuario.Text = "NomeUsuario"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel4.Text = " | "
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Image = My.Resources.Resources.mail1
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(16, 17)
        '
        'lblEmailUsuario
        '
        Me.lblEmailUsuario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailUsuario.Name = "lblEmailUsuario"
        Me.lblEmailUsuario.Size = New System.Drawing.Size(81, 17)
        Me.lblEmailUsuario.Text = "EmailUsuario"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel3.Text = " | "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Image = My.Resources.Resources.settings
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(16, 17)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDtFinanceiro)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lblDtSupervisor)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.lblDtAbertura)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 520)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(655, 63)
        Me.GroupBox3.TabIndex = 302
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Linha do Tempo"
        '
        'lblDtFinanceiro
        '
        Me.lblDtFinanceiro.BackColor = System.Drawing.SystemColors.Info
        Me.lblDtFinanceiro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDtFinanceiro.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtFinanceiro.ForeColor = System.Drawing.Color.Black
        Me.lblDtFinanceiro.Location = New System.Drawing.Point(493, 25)
        Me.lblDtFinanceiro.Name = "lblDtFinanceiro"
        Me.lblDtFinanceiro.Size = New System.Drawing.Size(118, 22)
        Me.lblDtFinanceiro.TabIndex = 295
        Me.lblDtFinanceiro.Text = "25/05/2021 09:25"
        Me.lblDtFinanceiro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(423, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.TabIndex = 294
        Me.Label23.Text = "Financeiro:"
        '
        'lblDtSupervisor
        '
        Me.lblDtSupervisor.BackColor = System.Drawing.SystemColors.Info
        Me.lblDtSupervisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDtSupervisor.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtSupervisor.ForeColor = System.Drawing.Color.Black
        Me.lblDtSupervisor.Location = New System.Drawing.Point(280, 25)
        Me.lblDtSupervisor.Name = "lblDtSupervisor"
        Me.lblDtSupervisor.Size = New System.Drawing.Size(118, 22)
        Me.lblDtSupervisor.TabIndex = 293
        Me.lblDtSupervisor.Text = "25/05/2021 09:25"
        Me.lblDtSupervisor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(207, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 292
        Me.Label21.Text = "Supervisor:"
        '
        'lblDtAbertura
        '
        Me.lblDtAbertura.BackColor = System.Drawing.SystemColors.Info
        Me.lblDtAbertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDtAbertura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtAbertura.ForeColor = System.Drawing.Color.Black
        Me.lblDtAbertura.Location = New System.Drawing.Point(68, 25)
        Me.lblDtAbertura.Name = "lblDtAbertura"
        Me.lblDtAbertura.Size = New System.Drawing.Size(118, 22)
        Me.lblDtAbertura.TabIndex = 291
        Me.lblDtAbertura.Text = "25/05/2021 09:25"
        Me.lblDtAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(7, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 290
        Me.Label19.Text = "Abertura:"
        '
        'txtDtInicio
        '
        Me.txtDtInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDtInicio.Location = New System.Drawing.Point(218, 25)
        Me.txtDtInicio.MinDate = New Date(2021, 5, 1, 0, 0, 0, 0)
        Me.txtDtInicio.Name = "txtDtInicio"
        Me.txtDtInicio.Size = New System.Drawing.Size(97, 21)
        Me.txtDtInicio.TabIndex = 303
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(215, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 304
        Me.Label10.Text = "Período:"
        '
        'txtDtFinal
        '
        Me.txtDtFinal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDtFinal.Location = New System.Drawing.Point(346, 25)
        Me.txtDtFinal.MinDate = New Date(2021, 5, 1, 0, 0, 0, 0)
        Me.txtDtFinal.Name = "txtDtFinal"
        Me.txtDtFinal.Size = New System.Drawing.Size(97, 21)
        Me.txtDtFinal.TabIndex = 305
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(319, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 13)
        Me.Label20.TabIndex = 306
        Me.Label20.Text = "até"
        '
        'lblQtdRegistros
        '
        Me.lblQtdRegistros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblQtdRegistros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdRegistros.Location = New System.Drawing.Point(597, 499)
        Me.lblQtdRegistros.Name = "lblQtdRegistros"
        Me.lblQtdRegistros.Size = New System.Drawing.Size(50, 22)
        Me.lblQtdRegistros.TabIndex = 307
        Me.lblQtdRegistros.Text = "000"
        Me.lblQtdRegistros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(519, 504)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 308
        Me.Label1.Text = "Registro(s):"
        '
        'lblMotivoReprovado
        '
        Me.lblMotivoReprovado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMotivoReprovado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotivoReprovado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMotivoReprovado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotivoReprovado.ForeColor = System.Drawing.Color.Black
        Me.lblMotivoReprovado.Location = New System.Drawing.Point(673, 453)
        Me.lblMotivoReprovado.Name = "lblMotivoReprovado"
        Me.lblMotivoReprovado.Size = New System.Drawing.Size(406, 40)
        Me.lblMotivoReprovado.TabIndex = 309
        Me.lblMotivoReprovado.Text = "MOTIVO DA REPROVAÇÃO"
        Me.lblMotivoReprovado.Visible = False
        '
        'txtObs2
        '
        Me.txtObs2.Backcolor = System.Drawing.SystemColors.Window
        Me.txtObs2.Backcolor = System.Drawing.SystemColors.Window
        Me.txtObs2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObs2.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtObs2.Invalido = False
        Me.txtObs2.Location = New System.Drawing.Point(674, 319)
        Me.txtObs2.LostFocusColor = System.Drawing.Color.White
        Me.txtObs2.Multiline = True
        Me.txtObs2.Name = "txtObs2"
        Me.txtObs2.Size = New System.Drawing.Size(409, 49)
        Me.txtObs2.TabIndex = 267
        Me.txtObs2.TipoValidacao = "Default"
        '
        'txtObs1
        '
        Me.txtObs1.Backcolor = System.Drawing.SystemColors.Window
        Me.txtObs1.Backcolor = System.Drawing.SystemColors.Window
        Me.txtObs1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObs1.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtObs1.Invalido = False
        Me.txtObs1.Location = New System.Drawing.Point(674, 251)
        Me.txtObs1.LostFocusColor = System.Drawing.Color.White
        Me.txtObs1.Multiline = True
        Me.txtObs1.Name = "txtObs1"
        Me.txtObs1.Size = New System.Drawing.Size(405, 47)
        Me.txtObs1.TabIndex = 265
        Me.txtObs1.TipoValidacao = "Default"
        '
        'cmbSupervisor
        '
        Me.cmbSupervisor.Border = System.Drawing.Color.DimGray
        Me.cmbSupervisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupervisor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSupervisor.FormattingEnabled = True
        Me.cmbSupervisor.Location = New System.Drawing.Point(8, 24)
        Me.cmbSupervisor.Name = "cmbSupervisor"
        Me.cmbSupervisor.Size = New System.Drawing.Size(204, 21)
        Me.cmbSupervisor.TabIndex = 240
        '
        'txtCodCliente
        '
        Me.txtCodCliente.Backcolor = System.Drawing.SystemColors.Window
        Me.txtCodCliente.Backcolor = System.Drawing.SystemColors.Window
        Me.txtCodCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodCliente.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtCodCliente.Invalido = False
        Me.txtCodCliente.Location = New System.Drawing.Point(449, 25)
        Me.txtCodCliente.LostFocusColor = System.Drawing.Color.White
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Size = New System.Drawing.Size(79, 20)
        Me.txtCodCliente.TabIndex = 236
        Me.txtCodCliente.TipoValidacao = "Numeros"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(557, 590)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 311
        Me.Label22.Text = "Pendente"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.pendente
        Me.PictureBox1.Location = New System.Drawing.Point(542, 589)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 312
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.aprovadosv
        Me.PictureBox2.Location = New System.Drawing.Point(542, 611)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 314
        Me.PictureBox2.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(557, 612)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 13)
        Me.Label24.TabIndex = 313
        Me.Label24.Text = "Aprovado SV"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.aprovadofinanceiro
        Me.PictureBox3.Location = New System.Drawing.Point(646, 589)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabIndex = 316
        Me.PictureBox3.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(665, 590)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 13)
        Me.Label25.TabIndex = 315
        Me.Label25.Text = "Aprovado Financeiro"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.aprovadofinparcial
        Me.PictureBox4.Location = New System.Drawing.Point(646, 611)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.TabIndex = 318
        Me.PictureBox4.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(661, 613)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 13)
        Me.Label26.TabIndex = 317
        Me.Label26.Text = "Aprovado Parcialmente"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.reprovado
        Me.PictureBox5.Location = New System.Drawing.Point(807, 589)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.TabIndex = 320
        Me.PictureBox5.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(822, 590)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 319
        Me.Label27.Text = "Reprovado"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.lock2
        Me.PictureBox6.Location = New System.Drawing.Point(807, 611)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.TabIndex = 322
        Me.PictureBox6.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(822, 612)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(124, 13)
        Me.Label28.TabIndex = 321
        Me.Label28.Text = "Liberação Financeira"
        '
        'btnCopiaCNPJ
        '
        Me.btnCopiaCNPJ.Image = My.Resources.Resources.paste1
        Me.btnCopiaCNPJ.Location = New System.Drawing.Point(861, 41)
        Me.btnCopiaCNPJ.Name = "btnCopiaCNPJ"
        Me.btnCopiaCNPJ.Size = New System.Drawing.Size(22, 22)
        Me.btnCopiaCNPJ.TabIndex = 323
        Me.btnCopiaCNPJ.UseVisualStyleBackColor = True
        '
        'btnCopiaCNPJMatriz
        '
        Me.btnCopiaCNPJMatriz.Image = My.Resources.Resources.paste1
        Me.btnCopiaCNPJMatriz.Location = New System.Drawing.Point(1021, 41)
        Me.btnCopiaCNPJMatriz.Name = "btnCopiaCNPJMatriz"
        Me.btnCopiaCNPJMatriz.Size = New System.Drawing.Size(22, 22)
        Me.btnCopiaCNPJMatriz.TabIndex = 324
        Me.btnCopiaCNPJMatriz.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'btnCCMotivoReprova
        '
        Me.btnCCMotivoReprova.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCMotivoReprova.ForeColor = System.Drawing.Color.Navy
        Me.btnCCMotivoReprova.Location = New System.Drawing.Point(949, 498)
        Me.btnCCMotivoReprova.Name = "btnCCMotivoReprova"
        Me.btnCCMotivoReprova.Size = New System.Drawing.Size(130, 23)
        Me.btnCCMotivoReprova.TabIndex = 325
        Me.btnCCMotivoReprova.Text = "Clique para copiar..."
        Me.btnCCMotivoReprova.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnCCMotivoReprova.UseVisualStyleBackColor = True
        Me.btnCCMotivoReprova.Visible = False
        '
        'btnAnexo2
        '
        Me.btnAnexo2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAnexo2.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.btnAnexo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnexo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnexo2.Image = My.Resources.Resources.em_anexo
        Me.btnAnexo2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnexo2.Location = New System.Drawing.Point(910, 210)
        Me.btnAnexo2.Name = "btnAnexo2"
        Me.btnAnexo2.Size = New System.Drawing.Size(78, 23)
        Me.btnAnexo2.TabIndex = 326
        Me.btnAnexo2.Text = "Anexo 2"
        Me.btnAnexo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnexo2.UseVisualStyleBackColor = False
        Me.btnAnexo2.Visible = False
        '
        'btnAnexo3
        '
        Me.btnAnexo3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAnexo3.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.btnAnexo3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnexo3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnexo3.Image = My.Resources.Resources.em_anexo
        Me.btnAnexo3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnexo3.Location = New System.Drawing.Point(994, 210)
        Me.btnAnexo3.Name = "btnAnexo3"
        Me.btnAnexo3.Size = New System.Drawing.Size(78, 23)
        Me.btnAnexo3.TabIndex = 327
        Me.btnAnexo3.Text = "Anexo 3"
        Me.btnAnexo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnexo3.UseVisualStyleBackColor = False
        Me.btnAnexo3.Visible = False
        '
        'btnDesfazer
        '
        Me.btnDesfazer.BackColor = System.Drawing.Color.Indigo
        Me.btnDesfazer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesfazer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnDesfazer.Image = My.Resources.Resources.arrow_right
        Me.btnDesfazer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesfazer.Location = New System.Drawing.Point(873, 526)
        Me.btnDesfazer.Name = "btnDesfazer"
        Me.btnDesfazer.Size = New System.Drawing.Size(107, 36)
        Me.btnDesfazer.TabIndex = 328
        Me.btnDesfazer.Text = "DESFAZER"
        Me.btnDesfazer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesfazer.UseVisualStyleBackColor = False
        Me.btnDesfazer.Visible = False
        '
        'btnEmail
        '
        Me.btnEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.Image = My.Resources.Resources.mail_send1
        Me.btnEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEmail.Location = New System.Drawing.Point(983, 525)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(89, 36)
        Me.btnEmail.TabIndex = 329
        Me.btnEmail.Text = "E-MAIL"
        Me.btnEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'BtnRelatorio
        '
        Me.BtnRelatorio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRelatorio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRelatorio.Location = New System.Drawing.Point(206, 590)
        Me.BtnRelatorio.Name = "BtnRelatorio"
        Me.BtnRelatorio.Size = New System.Drawing.Size(87, 36)
        Me.BtnRelatorio.TabIndex = 330
        Me.BtnRelatorio.Text = "Relatório"
        Me.BtnRelatorio.UseVisualStyleBackColor = True
        Me.BtnRelatorio.Visible = False
        '
        'frmCreditoSeleciona
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1094, 661)
        Me.Controls.Add(Me.BtnRelatorio)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.btnDesfazer)
        Me.Controls.Add(Me.btnAnexo3)
        Me.Controls.Add(Me.btnAnexo2)
        Me.Controls.Add(Me.btnCCMotivoReprova)
        Me.Controls.Add(Me.btnCopiaCNPJMatriz)
        Me.Controls.Add(Me.btnCopiaCNPJ)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lblMotivoReprovado)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblQtdRegistros)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtDtFinal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDtInicio)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lblCobrancaSolicitada)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblCobrancaAtual)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblPrazoSolicitado)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblPrazoAtual)
        Me.Controls.Add(Me.lblLimiteDesejado)
        Me.Controls.Add(Me.lblLimiteDisponivel)
        Me.Controls.Add(Me.lblLimiteUtilizado)
        Me.Controls.Add(Me.lblLimiteTotal)
        Me.Controls.Add(Me.lblRazaoSocial)
        Me.Controls.Add(Me.lblCNPJMatriz)
        Me.Controls.Add(Me.lblCNPJ)
        Me.Controls.Add(Me.lblCodCliente)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.chkPendFinanceira)
        Me.Controls.Add(Me.btnImpressao)
        Me.Controls.Add(Me.btnAnexo1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.btnReprovar)
        Me.Controls.Add(Me.btnAprovar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbMotivoReprova)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtObs2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtObs1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.cmbSupervisor)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnAtualizar)
        Me.Controls.Add(Me.lstSolicitacaoCredito)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreditoSeleciona"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Crédito"
        CType(Me.lstSolicitacaoCredito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
