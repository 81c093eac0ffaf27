Partial Class frmVerbas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerbas))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtIE = New C1.Win.C1Input.C1TextBox
        Me.cmbBanco = New C1.Win.C1List.C1Combo
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtConta = New C1.Win.C1Input.C1TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAgencia = New C1.Win.C1Input.C1TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCNPJ = New C1.Win.C1Input.C1TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRazaoSocial = New C1.Win.C1Input.C1TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rdbProcter = New System.Windows.Forms.RadioButton
        Me.rdbGerencial = New System.Windows.Forms.RadioButton
        Me.rdbGGV = New System.Windows.Forms.RadioButton
        Me.rdbCompras = New System.Windows.Forms.RadioButton
        Me.rdbMarketing = New System.Windows.Forms.RadioButton
        Me.txtNomeSV = New C1.Win.C1Input.C1TextBox
        Me.lblEquipeSV = New System.Windows.Forms.Label
        Me.txtcodsup = New C1.Win.C1Input.C1TextBox
        Me.txtPeriodoFim = New C1.Win.C1Input.C1DateEdit
        Me.txtPeriodoIni = New C1.Win.C1Input.C1DateEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtPorcentagem = New C1.Win.C1Input.C1TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtValorVerba = New C1.Win.C1Input.C1NumericEdit
        Me.txtValorVenda = New C1.Win.C1Input.C1NumericEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtCPF = New C1.Win.C1Input.C1TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtRG = New C1.Win.C1Input.C1TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtNomeRep = New C1.Win.C1Input.C1TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbIndustrias = New C1.Win.C1List.C1Combo
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPedidos = New C1.Win.C1Input.C1TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtProdutos = New C1.Win.C1Input.C1TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNegociacao = New C1.Win.C1Input.C1TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbTipoVerba = New C1.Win.C1List.C1Combo
        Me.btnAlterarEmail = New C1.Win.C1Input.C1Button
        Me.btnAlterBanc = New C1.Win.C1Input.C1Button
        Me.btnLimpar = New C1.Win.C1Input.C1Button
        Me.btnSair = New C1.Win.C1Input.C1Button
        Me.btnGravar = New C1.Win.C1Input.C1Button
        Me.barraStatus = New C1.Win.C1Ribbon.C1StatusBar
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel
        Me.lblNomeFooter = New C1.Win.C1Ribbon.RibbonLabel
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel
        Me.lblMailFooter = New C1.Win.C1Ribbon.RibbonLabel
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator
        Me.RibbonLabel3 = New C1.Win.C1Ribbon.RibbonLabel
        Me.lblEquipeFooter = New C1.Win.C1Ribbon.RibbonLabel
        Me.RibbonLabel4 = New C1.Win.C1Ribbon.RibbonLabel
        Me.lblCodRcaFooter = New C1.Win.C1Ribbon.RibbonLabel
        Me.gpbVerbasDigitais = New System.Windows.Forms.GroupBox
        Me.lblVerbasDigitais = New System.Windows.Forms.Label
        Me.btnAtualizaEmailDigital = New C1.Win.C1Input.C1Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtEmailClienteConf = New C1.Win.C1Input.C1TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtEmailCliente = New C1.Win.C1Input.C1TextBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.txtNomeSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodsup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriodoFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriodoIni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtCPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeRep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNegociacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAlterarEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAlterBanc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLimpar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barraStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbVerbasDigitais.SuspendLayout()
        CType(Me.btnAtualizaEmailDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailClienteConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtIE)
        Me.GroupBox1.Controls.Add(Me.cmbBanco)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtConta)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtAgencia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCNPJ)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtRazaoSocial)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCodCliente)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 338)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados do Cliente"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 186)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Insc. Estadual:"
        '
        'txtIE
        '
        Me.txtIE.AutoSize = False
        Me.txtIE.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtIE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIE.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtIE.Location = New System.Drawing.Point(7, 201)
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtIE.Size = New System.Drawing.Size(237, 27)
        Me.txtIE.TabIndex = 4
        Me.txtIE.Tag = Nothing
        Me.txtIE.Value = ""
        Me.txtIE.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'cmbBanco
        '
        Me.cmbBanco.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbBanco.AllowColSelect = True
        Me.cmbBanco.AlternatingRows = True
        Me.cmbBanco.AutoSize = False
        Me.cmbBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbBanco.Caption = ""
        Me.cmbBanco.CaptionHeight = 17
        Me.cmbBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbBanco.ColumnCaptionHeight = 17
        Me.cmbBanco.ColumnFooterHeight = 17
        Me.cmbBanco.ColumnHeaders = False
        Me.cmbBanco.ColumnWidth = 100
        Me.cmbBanco.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbBanco.ContentHeight = 21
        Me.cmbBanco.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbBanco.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbBanco.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbBanco.EditorFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBanco.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbBanco.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBanco.Images.Add(CType(resources.GetObject("cmbBanco.Images"), System.Drawing.Image))
        Me.cmbBanco.ItemHeight = 15
        Me.cmbBanco.Location = New System.Drawing.Point(7, 250)
        Me.cmbBanco.MatchEntryTimeout = CType(2000, Long)
        Me.cmbBanco.MaxDropDownItems = CType(5, Short)
        Me.cmbBanco.MaxLength = 32767
        Me.cmbBanco.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.PropBag = resources.GetString("cmbBanco.PropBag")
        Me.cmbBanco.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbBanco.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbBanco.Size = New System.Drawing.Size(237, 25)
        Me.cmbBanco.TabIndex = 5
        Me.cmbBanco.Text = "SELECIONE O BANCO"
        Me.cmbBanco.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(117, 283)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Conta:"
        '
        'txtConta
        '
        Me.txtConta.AutoSize = False
        Me.txtConta.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtConta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtConta.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtConta.Location = New System.Drawing.Point(120, 298)
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtConta.Size = New System.Drawing.Size(124, 27)
        Me.txtConta.TabIndex = 7
        Me.txtConta.Tag = Nothing
        Me.txtConta.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 283)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Agência:"
        '
        'txtAgencia
        '
        Me.txtAgencia.AutoSize = False
        Me.txtAgencia.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtAgencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAgencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAgencia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtAgencia.Location = New System.Drawing.Point(7, 298)
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtAgencia.Size = New System.Drawing.Size(107, 27)
        Me.txtAgencia.TabIndex = 6
        Me.txtAgencia.Tag = Nothing
        Me.txtAgencia.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Banco:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CNPJ:"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoSize = False
        Me.txtCNPJ.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCNPJ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCNPJ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCNPJ.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCNPJ.Location = New System.Drawing.Point(7, 154)
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCNPJ.Size = New System.Drawing.Size(237, 27)
        Me.txtCNPJ.TabIndex = 3
        Me.txtCNPJ.Tag = Nothing
        Me.txtCNPJ.Value = ""
        Me.txtCNPJ.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Razão Social:"
        '
        'txtRazaoSocial
        '
        Me.txtRazaoSocial.AutoSize = False
        Me.txtRazaoSocial.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtRazaoSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRazaoSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRazaoSocial.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtRazaoSocial.Location = New System.Drawing.Point(7, 101)
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRazaoSocial.Size = New System.Drawing.Size(237, 27)
        Me.txtRazaoSocial.TabIndex = 2
        Me.txtRazaoSocial.Tag = Nothing
        Me.txtRazaoSocial.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código do Cliente:"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.AutoSize = False
        Me.txtCodCliente.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCodCliente.Location = New System.Drawing.Point(6, 48)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 27)
        Me.txtCodCliente.TabIndex = 1
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.txtNomeSV)
        Me.GroupBox2.Controls.Add(Me.lblEquipeSV)
        Me.GroupBox2.Controls.Add(Me.txtcodsup)
        Me.GroupBox2.Controls.Add(Me.txtPeriodoFim)
        Me.GroupBox2.Controls.Add(Me.txtPeriodoIni)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.txtPorcentagem)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtValorVerba)
        Me.GroupBox2.Controls.Add(Me.txtValorVenda)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(269, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 338)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados da Verba"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rdbProcter)
        Me.GroupBox5.Controls.Add(Me.rdbGerencial)
        Me.GroupBox5.Controls.Add(Me.rdbGGV)
        Me.GroupBox5.Controls.Add(Me.rdbCompras)
        Me.GroupBox5.Controls.Add(Me.rdbMarketing)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 83)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(259, 69)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tipo de Verba"
        '
        'rdbProcter
        '
        Me.rdbProcter.AutoSize = True
        Me.rdbProcter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbProcter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdbProcter.Location = New System.Drawing.Point(200, 19)
        Me.rdbProcter.Name = "rdbProcter"
        Me.rdbProcter.Size = New System.Drawing.Size(52, 17)
        Me.rdbProcter.TabIndex = 16
        Me.rdbProcter.Text = "P&&G"
        Me.rdbProcter.UseVisualStyleBackColor = True
        '
        'rdbGerencial
        '
        Me.rdbGerencial.AutoSize = True
        Me.rdbGerencial.Enabled = False
        Me.rdbGerencial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGerencial.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdbGerencial.Location = New System.Drawing.Point(9, 43)
        Me.rdbGerencial.Name = "rdbGerencial"
        Me.rdbGerencial.Size = New System.Drawing.Size(97, 17)
        Me.rdbGerencial.TabIndex = 15
        Me.rdbGerencial.Text = "GERENCIAL"
        Me.rdbGerencial.UseVisualStyleBackColor = True
        '
        'rdbGGV
        '
        Me.rdbGGV.AutoSize = True
        Me.rdbGGV.Enabled = False
        Me.rdbGGV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbGGV.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdbGGV.Location = New System.Drawing.Point(109, 42)
        Me.rdbGGV.Name = "rdbGGV"
        Me.rdbGGV.Size = New System.Drawing.Size(51, 17)
        Me.rdbGGV.TabIndex = 14
        Me.rdbGGV.Text = "GGV"
        Me.rdbGGV.UseVisualStyleBackColor = True
        '
        'rdbCompras
        '
        Me.rdbCompras.AutoSize = True
        Me.rdbCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCompras.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdbCompras.Location = New System.Drawing.Point(109, 19)
        Me.rdbCompras.Name = "rdbCompras"
        Me.rdbCompras.Size = New System.Drawing.Size(85, 17)
        Me.rdbCompras.TabIndex = 13
        Me.rdbCompras.Text = "COMPRAS"
        Me.rdbCompras.UseVisualStyleBackColor = True
        '
        'rdbMarketing
        '
        Me.rdbMarketing.AutoSize = True
        Me.rdbMarketing.Checked = True
        Me.rdbMarketing.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbMarketing.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.rdbMarketing.Location = New System.Drawing.Point(9, 20)
        Me.rdbMarketing.Name = "rdbMarketing"
        Me.rdbMarketing.Size = New System.Drawing.Size(97, 17)
        Me.rdbMarketing.TabIndex = 12
        Me.rdbMarketing.TabStop = True
        Me.rdbMarketing.Text = "TRADE MKT"
        Me.rdbMarketing.UseVisualStyleBackColor = True
        '
        'txtNomeSV
        '
        Me.txtNomeSV.AutoSize = False
        Me.txtNomeSV.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNomeSV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeSV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeSV.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeSV.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNomeSV.Location = New System.Drawing.Point(82, 313)
        Me.txtNomeSV.Name = "txtNomeSV"
        Me.txtNomeSV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNomeSV.Size = New System.Drawing.Size(183, 27)
        Me.txtNomeSV.TabIndex = 153
        Me.txtNomeSV.Tag = Nothing
        Me.txtNomeSV.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtNomeSV.Visible = False
        '
        'lblEquipeSV
        '
        Me.lblEquipeSV.AutoSize = True
        Me.lblEquipeSV.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquipeSV.ForeColor = System.Drawing.Color.Black
        Me.lblEquipeSV.Location = New System.Drawing.Point(5, 297)
        Me.lblEquipeSV.Name = "lblEquipeSV"
        Me.lblEquipeSV.Size = New System.Drawing.Size(74, 13)
        Me.lblEquipeSV.TabIndex = 152
        Me.lblEquipeSV.Text = "Supervisor:"
        Me.lblEquipeSV.Visible = False
        '
        'txtcodsup
        '
        Me.txtcodsup.AutoSize = False
        Me.txtcodsup.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtcodsup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcodsup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcodsup.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodsup.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtcodsup.Location = New System.Drawing.Point(6, 313)
        Me.txtcodsup.Name = "txtcodsup"
        Me.txtcodsup.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtcodsup.Size = New System.Drawing.Size(73, 27)
        Me.txtcodsup.TabIndex = 151
        Me.txtcodsup.Tag = Nothing
        Me.txtcodsup.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtcodsup.Visible = False
        '
        'txtPeriodoFim
        '
        Me.txtPeriodoFim.AllowSpinLoop = False
        Me.txtPeriodoFim.AutoSize = False
        Me.txtPeriodoFim.BackColor = System.Drawing.Color.White
        Me.txtPeriodoFim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPeriodoFim.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtPeriodoFim.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtPeriodoFim.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtPeriodoFim.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtPeriodoFim.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodoFim.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txtPeriodoFim.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtPeriodoFim.Location = New System.Drawing.Point(145, 49)
        Me.txtPeriodoFim.Name = "txtPeriodoFim"
        Me.txtPeriodoFim.Size = New System.Drawing.Size(120, 25)
        Me.txtPeriodoFim.TabIndex = 10
        Me.txtPeriodoFim.Tag = Nothing
        Me.txtPeriodoFim.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtPeriodoFim.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtPeriodoFim.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtPeriodoIni
        '
        Me.txtPeriodoIni.AllowSpinLoop = False
        Me.txtPeriodoIni.AutoSize = False
        Me.txtPeriodoIni.BackColor = System.Drawing.Color.White
        Me.txtPeriodoIni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPeriodoIni.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtPeriodoIni.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtPeriodoIni.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtPeriodoIni.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtPeriodoIni.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodoIni.FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txtPeriodoIni.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtPeriodoIni.Location = New System.Drawing.Point(6, 49)
        Me.txtPeriodoIni.Name = "txtPeriodoIni"
        Me.txtPeriodoIni.Size = New System.Drawing.Size(120, 25)
        Me.txtPeriodoIni.TabIndex = 9
        Me.txtPeriodoIni.Tag = Nothing
        Me.txtPeriodoIni.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtPeriodoIni.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtPeriodoIni.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(5, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Período:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(156, 261)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 24)
        Me.Button1.TabIndex = 150
        Me.Button1.Text = "Zerar Cálculos"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtPorcentagem
        '
        Me.txtPorcentagem.AutoSize = False
        Me.txtPorcentagem.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPorcentagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPorcentagem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPorcentagem.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtPorcentagem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentagem.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtPorcentagem.Location = New System.Drawing.Point(6, 225)
        Me.txtPorcentagem.MaxLength = 3
        Me.txtPorcentagem.Name = "txtPorcentagem"
        Me.txtPorcentagem.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPorcentagem.Size = New System.Drawing.Size(58, 27)
        Me.txtPorcentagem.TabIndex = 15
        Me.txtPorcentagem.Tag = Nothing
        Me.txtPorcentagem.Value = "0"
        Me.txtPorcentagem.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(83, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Valor da Verba:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(63, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 17)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "%"
        '
        'txtValorVerba
        '
        Me.txtValorVerba.AutoSize = False
        Me.txtValorVerba.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtValorVerba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValorVerba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorVerba.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.txtValorVerba.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtValorVerba.Location = New System.Drawing.Point(96, 225)
        Me.txtValorVerba.Name = "txtValorVerba"
        Me.txtValorVerba.Size = New System.Drawing.Size(169, 27)
        Me.txtValorVerba.TabIndex = 16
        Me.txtValorVerba.Tag = Nothing
        Me.txtValorVerba.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValorVerba.Value = CType(0, Decimal)
        Me.txtValorVerba.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtValorVenda
        '
        Me.txtValorVenda.AutoSize = False
        Me.txtValorVenda.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtValorVenda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValorVenda.EditFormat.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.txtValorVenda.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtValorVenda.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorVenda.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency
        Me.txtValorVenda.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtValorVenda.Location = New System.Drawing.Point(6, 175)
        Me.txtValorVenda.Name = "txtValorVenda"
        Me.txtValorVenda.Size = New System.Drawing.Size(259, 27)
        Me.txtValorVenda.TabIndex = 14
        Me.txtValorVenda.Tag = Nothing
        Me.txtValorVenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValorVenda.Value = CType(0, Decimal)
        Me.txtValorVenda.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Porc."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(5, 159)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Valor da Venda:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label19.Location = New System.Drawing.Point(128, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 14)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "À"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.txtCPF)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtRG)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtNomeRep)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.cmbIndustrias)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtPedidos)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtProdutos)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtNegociacao)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(546, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 338)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Negociação"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(6, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Industria:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(108, 284)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 47
        Me.Label27.Text = "CPF:"
        '
        'txtCPF
        '
        Me.txtCPF.AutoSize = False
        Me.txtCPF.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCPF.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCPF.Location = New System.Drawing.Point(112, 299)
        Me.txtCPF.MaxLength = 120
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCPF.Size = New System.Drawing.Size(133, 27)
        Me.txtCPF.TabIndex = 24
        Me.txtCPF.Tag = Nothing
        Me.txtCPF.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(3, 284)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "RG:"
        '
        'txtRG
        '
        Me.txtRG.AutoSize = False
        Me.txtRG.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRG.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtRG.Location = New System.Drawing.Point(7, 299)
        Me.txtRG.MaxLength = 120
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRG.Size = New System.Drawing.Size(99, 27)
        Me.txtRG.TabIndex = 23
        Me.txtRG.Tag = Nothing
        Me.txtRG.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(4, 237)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(206, 13)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Nome do Representante Legal:"
        '
        'txtNomeRep
        '
        Me.txtNomeRep.AutoSize = False
        Me.txtNomeRep.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNomeRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomeRep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeRep.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeRep.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNomeRep.Location = New System.Drawing.Point(8, 252)
        Me.txtNomeRep.MaxLength = 120
        Me.txtNomeRep.Name = "txtNomeRep"
        Me.txtNomeRep.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNomeRep.Size = New System.Drawing.Size(237, 27)
        Me.txtNomeRep.TabIndex = 22
        Me.txtNomeRep.Tag = Nothing
        Me.txtNomeRep.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(125, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 12)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Max. 120 caracteres"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(126, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 12)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Max. 120 caracteres"
        '
        'cmbIndustrias
        '
        Me.cmbIndustrias.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbIndustrias.AllowColSelect = True
        Me.cmbIndustrias.AlternatingRows = True
        Me.cmbIndustrias.AutoSize = False
        Me.cmbIndustrias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbIndustrias.Caption = ""
        Me.cmbIndustrias.CaptionHeight = 17
        Me.cmbIndustrias.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbIndustrias.ColumnCaptionHeight = 17
        Me.cmbIndustrias.ColumnFooterHeight = 17
        Me.cmbIndustrias.ColumnHeaders = False
        Me.cmbIndustrias.ColumnWidth = 100
        Me.cmbIndustrias.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbIndustrias.ContentHeight = 22
        Me.cmbIndustrias.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbIndustrias.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbIndustrias.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbIndustrias.EditorFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIndustrias.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIndustrias.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIndustrias.Images.Add(CType(resources.GetObject("cmbIndustrias.Images"), System.Drawing.Image))
        Me.cmbIndustrias.ItemHeight = 15
        Me.cmbIndustrias.Location = New System.Drawing.Point(9, 54)
        Me.cmbIndustrias.MatchEntryTimeout = CType(2000, Long)
        Me.cmbIndustrias.MaxDropDownItems = CType(5, Short)
        Me.cmbIndustrias.MaxLength = 32767
        Me.cmbIndustrias.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbIndustrias.Name = "cmbIndustrias"
        Me.cmbIndustrias.PropBag = resources.GetString("cmbIndustrias.PropBag")
        Me.cmbIndustrias.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbIndustrias.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbIndustrias.Size = New System.Drawing.Size(235, 26)
        Me.cmbIndustrias.TabIndex = 18
        Me.cmbIndustrias.Text = "ESCOLHA"
        Me.cmbIndustrias.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 186)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Nº do Pedido(s):"
        '
        'txtPedidos
        '
        Me.txtPedidos.AutoSize = False
        Me.txtPedidos.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPedidos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPedidos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidos.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtPedidos.Location = New System.Drawing.Point(6, 201)
        Me.txtPedidos.MaxLength = 120
        Me.txtPedidos.Name = "txtPedidos"
        Me.txtPedidos.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPedidos.Size = New System.Drawing.Size(237, 27)
        Me.txtPedidos.TabIndex = 21
        Me.txtPedidos.Tag = Nothing
        Me.txtPedidos.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Produtos:"
        '
        'txtProdutos
        '
        Me.txtProdutos.AutoSize = False
        Me.txtProdutos.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProdutos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProdutos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProdutos.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtProdutos.Location = New System.Drawing.Point(7, 149)
        Me.txtProdutos.MaxLength = 120
        Me.txtProdutos.Name = "txtProdutos"
        Me.txtProdutos.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtProdutos.Size = New System.Drawing.Size(237, 27)
        Me.txtProdutos.TabIndex = 20
        Me.txtProdutos.Tag = Nothing
        Me.txtProdutos.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(5, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Negociação"
        '
        'txtNegociacao
        '
        Me.txtNegociacao.AutoSize = False
        Me.txtNegociacao.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNegociacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNegociacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNegociacao.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNegociacao.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNegociacao.Location = New System.Drawing.Point(7, 99)
        Me.txtNegociacao.Name = "txtNegociacao"
        Me.txtNegociacao.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNegociacao.Size = New System.Drawing.Size(237, 27)
        Me.txtNegociacao.TabIndex = 19
        Me.txtNegociacao.Tag = Nothing
        Me.txtNegociacao.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.cmbTipoVerba)
        Me.Panel2.Controls.Add(Me.btnAlterarEmail)
        Me.Panel2.Controls.Add(Me.btnAlterBanc)
        Me.Panel2.Controls.Add(Me.btnLimpar)
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnGravar)
        Me.Panel2.Location = New System.Drawing.Point(0, 456)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(812, 49)
        Me.Panel2.TabIndex = 32
        '
        'cmbTipoVerba
        '
        Me.cmbTipoVerba.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbTipoVerba.AllowColSelect = True
        Me.cmbTipoVerba.AlternatingRows = True
        Me.cmbTipoVerba.AutoSize = False
        Me.cmbTipoVerba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbTipoVerba.Caption = ""
        Me.cmbTipoVerba.CaptionHeight = 17
        Me.cmbTipoVerba.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbTipoVerba.ColumnCaptionHeight = 17
        Me.cmbTipoVerba.ColumnFooterHeight = 17
        Me.cmbTipoVerba.ColumnHeaders = False
        Me.cmbTipoVerba.ColumnWidth = 100
        Me.cmbTipoVerba.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbTipoVerba.ContentHeight = 21
        Me.cmbTipoVerba.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbTipoVerba.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbTipoVerba.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbTipoVerba.EditorFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoVerba.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTipoVerba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoVerba.Images.Add(CType(resources.GetObject("cmbTipoVerba.Images"), System.Drawing.Image))
        Me.cmbTipoVerba.ItemHeight = 15
        Me.cmbTipoVerba.Location = New System.Drawing.Point(492, 15)
        Me.cmbTipoVerba.MatchEntryTimeout = CType(2000, Long)
        Me.cmbTipoVerba.MaxDropDownItems = CType(5, Short)
        Me.cmbTipoVerba.MaxLength = 32767
        Me.cmbTipoVerba.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbTipoVerba.Name = "cmbTipoVerba"
        Me.cmbTipoVerba.PropBag = resources.GetString("cmbTipoVerba.PropBag")
        Me.cmbTipoVerba.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbTipoVerba.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbTipoVerba.Size = New System.Drawing.Size(211, 25)
        Me.cmbTipoVerba.TabIndex = 25
        Me.cmbTipoVerba.Text = "SELECIONE O TIPO"
        Me.cmbTipoVerba.Visible = False
        Me.cmbTipoVerba.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'btnAlterarEmail
        '
        Me.btnAlterarEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlterarEmail.Location = New System.Drawing.Point(332, 8)
        Me.btnAlterarEmail.Name = "btnAlterarEmail"
        Me.btnAlterarEmail.Size = New System.Drawing.Size(123, 32)
        Me.btnAlterarEmail.TabIndex = 32
        Me.btnAlterarEmail.Text = "Alterar E-mail"
        Me.btnAlterarEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAlterarEmail.UseVisualStyleBackColor = True
        Me.btnAlterarEmail.Visible = False
        Me.btnAlterarEmail.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnAlterBanc
        '
        Me.btnAlterBanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlterBanc.Location = New System.Drawing.Point(203, 8)
        Me.btnAlterBanc.Name = "btnAlterBanc"
        Me.btnAlterBanc.Size = New System.Drawing.Size(123, 32)
        Me.btnAlterBanc.TabIndex = 31
        Me.btnAlterBanc.Text = "Alterar Dados Bancários"
        Me.btnAlterBanc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAlterBanc.UseVisualStyleBackColor = True
        Me.btnAlterBanc.Visible = False
        Me.btnAlterBanc.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnLimpar
        '
        Me.btnLimpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpar.Image = My.Resources.Resources.limpar30x30
        Me.btnLimpar.Location = New System.Drawing.Point(113, 8)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(84, 32)
        Me.btnLimpar.TabIndex = 30
        Me.btnLimpar.Text = "Limpar"
        Me.btnLimpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpar.UseVisualStyleBackColor = True
        Me.btnLimpar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.sair30x30
        Me.btnSair.Location = New System.Drawing.Point(729, 8)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(71, 33)
        Me.btnSair.TabIndex = 33
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.salvar30x30
        Me.btnGravar.Location = New System.Drawing.Point(12, 8)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(95, 32)
        Me.btnGravar.TabIndex = 29
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'barraStatus
        '
        Me.barraStatus.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.barraStatus.LeftPaneItems.Add(Me.lblNomeFooter)
        Me.barraStatus.LeftPaneItems.Add(Me.RibbonSeparator1)
        Me.barraStatus.LeftPaneItems.Add(Me.RibbonLabel2)
        Me.barraStatus.LeftPaneItems.Add(Me.lblMailFooter)
        Me.barraStatus.LeftPaneItems.Add(Me.RibbonSeparator2)
        Me.barraStatus.LeftPaneItems.Add(Me.RibbonLabel3)
        Me.barraStatus.LeftPaneItems.Add(Me.lblEquipeFooter)
        Me.barraStatus.Location = New System.Drawing.Point(0, 508)
        Me.barraStatus.Name = "barraStatus"
        Me.barraStatus.RightPaneItems.Add(Me.RibbonLabel4)
        Me.barraStatus.RightPaneItems.Add(Me.lblCodRcaFooter)
        Me.barraStatus.Size = New System.Drawing.Size(812, 22)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.SmallImage = CType(resources.GetObject("RibbonLabel1.SmallImage"), System.Drawing.Image)
        '
        'lblNomeFooter
        '
        Me.lblNomeFooter.Name = "lblNomeFooter"
        Me.lblNomeFooter.Text = "Nome"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'RibbonLabel2
        '
        Me.RibbonLabel2.Name = "RibbonLabel2"
        Me.RibbonLabel2.SmallImage = CType(resources.GetObject("RibbonLabel2.SmallImage"), System.Drawing.Image)
        '
        'lblMailFooter
        '
        Me.lblMailFooter.Name = "lblMailFooter"
        Me.lblMailFooter.Text = "Label"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'RibbonLabel3
        '
        Me.RibbonLabel3.Name = "RibbonLabel3"
        Me.RibbonLabel3.Text = "Equipe:"
        '
        'lblEquipeFooter
        '
        Me.lblEquipeFooter.Name = "lblEquipeFooter"
        Me.lblEquipeFooter.Text = "9999"
        '
        'RibbonLabel4
        '
        Me.RibbonLabel4.Name = "RibbonLabel4"
        Me.RibbonLabel4.Text = "Código:"
        '
        'lblCodRcaFooter
        '
        Me.lblCodRcaFooter.Name = "lblCodRcaFooter"
        Me.lblCodRcaFooter.Text = "9999"
        '
        'gpbVerbasDigitais
        '
        Me.gpbVerbasDigitais.Controls.Add(Me.lblVerbasDigitais)
        Me.gpbVerbasDigitais.Controls.Add(Me.btnAtualizaEmailDigital)
        Me.gpbVerbasDigitais.Controls.Add(Me.Label20)
        Me.gpbVerbasDigitais.Controls.Add(Me.txtEmailClienteConf)
        Me.gpbVerbasDigitais.Controls.Add(Me.Label30)
        Me.gpbVerbasDigitais.Controls.Add(Me.txtEmailCliente)
        Me.gpbVerbasDigitais.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbVerbasDigitais.ForeColor = System.Drawing.Color.DodgerBlue
        Me.gpbVerbasDigitais.Location = New System.Drawing.Point(12, 347)
        Me.gpbVerbasDigitais.Name = "gpbVerbasDigitais"
        Me.gpbVerbasDigitais.Size = New System.Drawing.Size(783, 88)
        Me.gpbVerbasDigitais.TabIndex = 25
        Me.gpbVerbasDigitais.TabStop = False
        Me.gpbVerbasDigitais.Text = "Verba Digital"
        Me.gpbVerbasDigitais.Visible = False
        '
        'lblVerbasDigitais
        '
        Me.lblVerbasDigitais.AutoSize = True
        Me.lblVerbasDigitais.BackColor = System.Drawing.Color.Transparent
        Me.lblVerbasDigitais.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerbasDigitais.ForeColor = System.Drawing.Color.Black
        Me.lblVerbasDigitais.Location = New System.Drawing.Point(8, 68)
        Me.lblVerbasDigitais.Name = "lblVerbasDigitais"
        Me.lblVerbasDigitais.Size = New System.Drawing.Size(12, 12)
        Me.lblVerbasDigitais.TabIndex = 24
        Me.lblVerbasDigitais.Text = "0"
        '
        'btnAtualizaEmailDigital
        '
        Me.btnAtualizaEmailDigital.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizaEmailDigital.Location = New System.Drawing.Point(648, 36)
        Me.btnAtualizaEmailDigital.Name = "btnAtualizaEmailDigital"
        Me.btnAtualizaEmailDigital.Size = New System.Drawing.Size(115, 27)
        Me.btnAtualizaEmailDigital.TabIndex = 28
        Me.btnAtualizaEmailDigital.Text = "Atualizar E-mail"
        Me.btnAtualizaEmailDigital.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizaEmailDigital.UseVisualStyleBackColor = True
        Me.btnAtualizaEmailDigital.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(327, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(175, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Confirme o e-mail do cliente:"
        '
        'txtEmailClienteConf
        '
        Me.txtEmailClienteConf.AutoSize = False
        Me.txtEmailClienteConf.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtEmailClienteConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailClienteConf.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmailClienteConf.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailClienteConf.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtEmailClienteConf.Location = New System.Drawing.Point(327, 36)
        Me.txtEmailClienteConf.Name = "txtEmailClienteConf"
        Me.txtEmailClienteConf.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtEmailClienteConf.Size = New System.Drawing.Size(315, 27)
        Me.txtEmailClienteConf.TabIndex = 27
        Me.txtEmailClienteConf.Tag = Nothing
        Me.txtEmailClienteConf.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(3, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(224, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "E-mail do cliente para verbas digitais:"
        '
        'txtEmailCliente
        '
        Me.txtEmailCliente.AutoSize = False
        Me.txtEmailCliente.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtEmailCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmailCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailCliente.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtEmailCliente.Location = New System.Drawing.Point(6, 36)
        Me.txtEmailCliente.Name = "txtEmailCliente"
        Me.txtEmailCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtEmailCliente.Size = New System.Drawing.Size(315, 27)
        Me.txtEmailCliente.TabIndex = 26
        Me.txtEmailCliente.Tag = Nothing
        Me.txtEmailCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'frmVerbas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(812, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.gpbVerbasDigitais)
        Me.Controls.Add(Me.barraStatus)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVerbas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitação de Verba"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.txtNomeSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodsup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriodoFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriodoIni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorcentagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorVerba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorVenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtCPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeRep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNegociacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAlterarEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAlterBanc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLimpar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbVerbasDigitais.ResumeLayout(False)
        Me.gpbVerbasDigitais.PerformLayout()
        CType(Me.btnAtualizaEmailDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailClienteConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
