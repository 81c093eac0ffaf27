<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGerentesModal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGerentesModal))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnEditar = New C1.Win.C1Input.C1Button()
        Me.btnGravar = New C1.Win.C1Input.C1Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtDtPagamento = New C1.Win.C1Input.C1TextBox()
        Me.txtDtAcaoInternos = New C1.Win.C1Input.C1TextBox()
        Me.txtDtAcaoSup = New C1.Win.C1Input.C1TextBox()
        Me.txtDtAbertura = New C1.Win.C1Input.C1TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbIndustrias = New C1.Win.C1List.C1Combo()
        Me.lblMotivo = New System.Windows.Forms.Label()
        Me.txtMotivo = New C1.Win.C1Input.C1TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPedidos = New C1.Win.C1Input.C1TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtProdutos = New C1.Win.C1Input.C1TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtNegociacao = New C1.Win.C1Input.C1TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnZerar = New System.Windows.Forms.Button()
        Me.cmbTipoVerba = New C1.Win.C1List.C1Combo()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnSituacao = New System.Windows.Forms.Panel()
        Me.txtPorcentagem = New C1.Win.C1Input.C1TextBox()
        Me.txtSituacao = New C1.Win.C1Input.C1TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPeriodo = New C1.Win.C1Input.C1TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtValorVerba = New C1.Win.C1Input.C1NumericEdit()
        Me.txtValorVenda = New C1.Win.C1Input.C1NumericEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox()
        Me.cmbBanco = New C1.Win.C1Input.C1ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtConta = New C1.Win.C1Input.C1TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAgencia = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCNPJ = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRazaoSocial = New C1.Win.C1Input.C1TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdVerba = New C1.Win.C1Input.C1TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtDtPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtAcaoInternos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtAcaoSup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNegociacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSituacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnSair)
        Me.Panel1.Controls.Add(Me.btnEditar)
        Me.Panel1.Controls.Add(Me.btnGravar)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(138, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 471)
        Me.Panel1.TabIndex = 1
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete
        Me.btnSair.Location = New System.Drawing.Point(749, 433)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(83, 30)
        Me.btnSair.TabIndex = 26
        Me.btnSair.Text = "&Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnEditar
        '
        Me.btnEditar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditar.Image = My.Resources.Resources.edit
        Me.btnEditar.Location = New System.Drawing.Point(96, 433)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(133, 30)
        Me.btnEditar.TabIndex = 25
        Me.btnEditar.Text = "Editar Verba"
        Me.btnEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditar.UseVisualStyleBackColor = True
        Me.btnEditar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.save_16
        Me.btnGravar.Location = New System.Drawing.Point(8, 433)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(82, 30)
        Me.btnGravar.TabIndex = 24
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtDtPagamento)
        Me.GroupBox4.Controls.Add(Me.txtDtAcaoInternos)
        Me.GroupBox4.Controls.Add(Me.txtDtAcaoSup)
        Me.GroupBox4.Controls.Add(Me.txtDtAbertura)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(147, 330)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(562, 75)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Acompanhe o andamento das verbas"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(416, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 13)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Pagamento:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(284, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 13)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Ação dos Internos:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(152, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Ação do Sup.:"
        '
        'txtDtPagamento
        '
        Me.txtDtPagamento.AutoSize = False
        Me.txtDtPagamento.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDtPagamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDtPagamento.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtPagamento.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtDtPagamento.Location = New System.Drawing.Point(419, 39)
        Me.txtDtPagamento.Name = "txtDtPagamento"
        Me.txtDtPagamento.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtDtPagamento.Size = New System.Drawing.Size(121, 24)
        Me.txtDtPagamento.TabIndex = 25
        Me.txtDtPagamento.Tag = Nothing
        Me.txtDtPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDtPagamento.Value = "00/00/0000 00:00"
        Me.txtDtPagamento.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtDtAcaoInternos
        '
        Me.txtDtAcaoInternos.AutoSize = False
        Me.txtDtAcaoInternos.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDtAcaoInternos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDtAcaoInternos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtAcaoInternos.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtDtAcaoInternos.Location = New System.Drawing.Point(287, 39)
        Me.txtDtAcaoInternos.Name = "txtDtAcaoInternos"
        Me.txtDtAcaoInternos.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtDtAcaoInternos.Size = New System.Drawing.Size(121, 24)
        Me.txtDtAcaoInternos.TabIndex = 24
        Me.txtDtAcaoInternos.Tag = Nothing
        Me.txtDtAcaoInternos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDtAcaoInternos.Value = "00/00/0000 00:00"
        Me.txtDtAcaoInternos.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtDtAcaoSup
        '
        Me.txtDtAcaoSup.AutoSize = False
        Me.txtDtAcaoSup.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDtAcaoSup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDtAcaoSup.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtAcaoSup.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtDtAcaoSup.Location = New System.Drawing.Point(155, 39)
        Me.txtDtAcaoSup.Name = "txtDtAcaoSup"
        Me.txtDtAcaoSup.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtDtAcaoSup.Size = New System.Drawing.Size(121, 24)
        Me.txtDtAcaoSup.TabIndex = 23
        Me.txtDtAcaoSup.Tag = Nothing
        Me.txtDtAcaoSup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDtAcaoSup.Value = "00/00/0000 00:00"
        Me.txtDtAcaoSup.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtDtAbertura
        '
        Me.txtDtAbertura.AutoSize = False
        Me.txtDtAbertura.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDtAbertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDtAbertura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtAbertura.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtDtAbertura.Location = New System.Drawing.Point(23, 39)
        Me.txtDtAbertura.Name = "txtDtAbertura"
        Me.txtDtAbertura.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtDtAbertura.Size = New System.Drawing.Size(121, 24)
        Me.txtDtAbertura.TabIndex = 22
        Me.txtDtAbertura.Tag = Nothing
        Me.txtDtAbertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDtAbertura.Value = "00/00/0000 00:00"
        Me.txtDtAbertura.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Abertura:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbIndustrias)
        Me.GroupBox3.Controls.Add(Me.lblMotivo)
        Me.GroupBox3.Controls.Add(Me.txtMotivo)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtPedidos)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtProdutos)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtNegociacao)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.GroupBox3.Location = New System.Drawing.Point(561, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 302)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Negociação"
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
        Me.cmbIndustrias.Location = New System.Drawing.Point(6, 44)
        Me.cmbIndustrias.MatchEntryTimeout = CType(2000, Long)
        Me.cmbIndustrias.MaxDropDownItems = CType(5, Short)
        Me.cmbIndustrias.MaxLength = 32767
        Me.cmbIndustrias.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbIndustrias.Name = "cmbIndustrias"
        Me.cmbIndustrias.PropBag = resources.GetString("cmbIndustrias.PropBag")
        Me.cmbIndustrias.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbIndustrias.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbIndustrias.Size = New System.Drawing.Size(238, 26)
        Me.cmbIndustrias.TabIndex = 33
        Me.cmbIndustrias.Text = "ESCOLHA"
        Me.cmbIndustrias.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'lblMotivo
        '
        Me.lblMotivo.AutoSize = True
        Me.lblMotivo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotivo.ForeColor = System.Drawing.Color.Black
        Me.lblMotivo.Location = New System.Drawing.Point(6, 222)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(121, 13)
        Me.lblMotivo.TabIndex = 32
        Me.lblMotivo.Text = "Motivo Reprovação:"
        Me.lblMotivo.Visible = False
        '
        'txtMotivo
        '
        Me.txtMotivo.AutoSize = False
        Me.txtMotivo.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtMotivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotivo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtMotivo.Location = New System.Drawing.Point(7, 239)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtMotivo.Size = New System.Drawing.Size(236, 24)
        Me.txtMotivo.TabIndex = 31
        Me.txtMotivo.Tag = Nothing
        Me.txtMotivo.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtMotivo.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(6, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 13)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Industria:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 175)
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
        Me.txtPedidos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedidos.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtPedidos.Location = New System.Drawing.Point(6, 192)
        Me.txtPedidos.Name = "txtPedidos"
        Me.txtPedidos.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPedidos.Size = New System.Drawing.Size(237, 24)
        Me.txtPedidos.TabIndex = 15
        Me.txtPedidos.Tag = Nothing
        Me.txtPedidos.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(3, 128)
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
        Me.txtProdutos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProdutos.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtProdutos.Location = New System.Drawing.Point(7, 144)
        Me.txtProdutos.Name = "txtProdutos"
        Me.txtProdutos.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtProdutos.Size = New System.Drawing.Size(237, 24)
        Me.txtProdutos.TabIndex = 14
        Me.txtProdutos.Tag = Nothing
        Me.txtProdutos.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(3, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Negociação:"
        '
        'txtNegociacao
        '
        Me.txtNegociacao.AutoSize = False
        Me.txtNegociacao.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtNegociacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNegociacao.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNegociacao.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtNegociacao.Location = New System.Drawing.Point(7, 95)
        Me.txtNegociacao.Name = "txtNegociacao"
        Me.txtNegociacao.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtNegociacao.Size = New System.Drawing.Size(237, 24)
        Me.txtNegociacao.TabIndex = 13
        Me.txtNegociacao.Tag = Nothing
        Me.txtNegociacao.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnZerar)
        Me.GroupBox2.Controls.Add(Me.cmbTipoVerba)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.pnSituacao)
        Me.GroupBox2.Controls.Add(Me.txtPorcentagem)
        Me.GroupBox2.Controls.Add(Me.txtSituacao)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtPeriodo)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtValorVerba)
        Me.GroupBox2.Controls.Add(Me.txtValorVenda)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.GroupBox2.Location = New System.Drawing.Point(294, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(249, 302)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Verba"
        '
        'btnZerar
        '
        Me.btnZerar.BackColor = System.Drawing.Color.MediumPurple
        Me.btnZerar.FlatAppearance.BorderSize = 0
        Me.btnZerar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnZerar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZerar.ForeColor = System.Drawing.Color.White
        Me.btnZerar.Location = New System.Drawing.Point(134, 272)
        Me.btnZerar.Name = "btnZerar"
        Me.btnZerar.Size = New System.Drawing.Size(109, 24)
        Me.btnZerar.TabIndex = 36
        Me.btnZerar.Text = "Zerar Cálculos"
        Me.btnZerar.UseVisualStyleBackColor = False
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
        Me.cmbTipoVerba.Location = New System.Drawing.Point(6, 95)
        Me.cmbTipoVerba.MatchEntryTimeout = CType(2000, Long)
        Me.cmbTipoVerba.MaxDropDownItems = CType(5, Short)
        Me.cmbTipoVerba.MaxLength = 32767
        Me.cmbTipoVerba.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbTipoVerba.Name = "cmbTipoVerba"
        Me.cmbTipoVerba.PropBag = resources.GetString("cmbTipoVerba.PropBag")
        Me.cmbTipoVerba.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbTipoVerba.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbTipoVerba.Size = New System.Drawing.Size(237, 25)
        Me.cmbTipoVerba.TabIndex = 35
        Me.cmbTipoVerba.Text = "SELECIONE O TIPO"
        Me.cmbTipoVerba.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(5, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Situação da Verba"
        '
        'pnSituacao
        '
        Me.pnSituacao.BackColor = System.Drawing.Color.Gainsboro
        Me.pnSituacao.Location = New System.Drawing.Point(6, 265)
        Me.pnSituacao.Name = "pnSituacao"
        Me.pnSituacao.Size = New System.Drawing.Size(237, 4)
        Me.pnSituacao.TabIndex = 13
        '
        'txtPorcentagem
        '
        Me.txtPorcentagem.AutoSize = False
        Me.txtPorcentagem.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPorcentagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPorcentagem.EditFormat.Inherit = CType(476, C1.Win.C1Input.FormatInfoInheritFlags)
        Me.txtPorcentagem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentagem.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtPorcentagem.Location = New System.Drawing.Point(6, 192)
        Me.txtPorcentagem.MaxLength = 3
        Me.txtPorcentagem.Name = "txtPorcentagem"
        Me.txtPorcentagem.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPorcentagem.Size = New System.Drawing.Size(42, 24)
        Me.txtPorcentagem.TabIndex = 10
        Me.txtPorcentagem.Tag = Nothing
        Me.txtPorcentagem.Value = "0"
        Me.txtPorcentagem.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtSituacao
        '
        Me.txtSituacao.AutoSize = False
        Me.txtSituacao.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtSituacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSituacao.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSituacao.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtSituacao.Location = New System.Drawing.Point(6, 239)
        Me.txtSituacao.Name = "txtSituacao"
        Me.txtSituacao.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtSituacao.Size = New System.Drawing.Size(237, 24)
        Me.txtSituacao.TabIndex = 33
        Me.txtSituacao.Tag = Nothing
        Me.txtSituacao.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(5, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Período:"
        '
        'txtPeriodo
        '
        Me.txtPeriodo.AutoSize = False
        Me.txtPeriodo.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPeriodo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPeriodo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodo.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtPeriodo.Location = New System.Drawing.Point(6, 46)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPeriodo.Size = New System.Drawing.Size(237, 24)
        Me.txtPeriodo.TabIndex = 26
        Me.txtPeriodo.Tag = Nothing
        Me.txtPeriodo.Value = ""
        Me.txtPeriodo.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(83, 175)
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
        Me.Label12.Location = New System.Drawing.Point(48, 194)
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
        Me.txtValorVerba.Location = New System.Drawing.Point(86, 192)
        Me.txtValorVerba.Name = "txtValorVerba"
        Me.txtValorVerba.Size = New System.Drawing.Size(157, 24)
        Me.txtValorVerba.TabIndex = 11
        Me.txtValorVerba.Tag = Nothing
        Me.txtValorVerba.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValorVerba.Value = New Decimal(New Integer() {0, 0, 0, 0})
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
        Me.txtValorVenda.Location = New System.Drawing.Point(6, 144)
        Me.txtValorVenda.Name = "txtValorVenda"
        Me.txtValorVenda.Size = New System.Drawing.Size(237, 24)
        Me.txtValorVenda.TabIndex = 9
        Me.txtValorVenda.Tag = Nothing
        Me.txtValorVenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValorVenda.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtValorVenda.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Porc.:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(5, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Valor da Venda:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Tipo de Verba:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCodCliente)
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
        Me.GroupBox1.Controls.Add(Me.txtIdVerba)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.GroupBox1.Location = New System.Drawing.Point(27, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 302)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cliente"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(132, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Cód. Cliente:"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.AutoSize = False
        Me.txtCodCliente.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCodCliente.Location = New System.Drawing.Point(135, 46)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 24)
        Me.txtCodCliente.TabIndex = 26
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'cmbBanco
        '
        Me.cmbBanco.AllowSpinLoop = False
        Me.cmbBanco.AutoSize = False
        Me.cmbBanco.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbBanco.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBanco.GapHeight = 0
        Me.cmbBanco.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.cmbBanco.ItemsDisplayMember = ""
        Me.cmbBanco.ItemsValueMember = ""
        Me.cmbBanco.Location = New System.Drawing.Point(7, 192)
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.Size = New System.Drawing.Size(237, 24)
        Me.cmbBanco.TabIndex = 25
        Me.cmbBanco.Tag = Nothing
        Me.cmbBanco.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(117, 222)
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
        Me.txtConta.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConta.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtConta.Location = New System.Drawing.Point(120, 239)
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtConta.Size = New System.Drawing.Size(124, 24)
        Me.txtConta.TabIndex = 5
        Me.txtConta.Tag = Nothing
        Me.txtConta.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 222)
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
        Me.txtAgencia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtAgencia.Location = New System.Drawing.Point(7, 239)
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtAgencia.Size = New System.Drawing.Size(107, 24)
        Me.txtAgencia.TabIndex = 4
        Me.txtAgencia.Tag = Nothing
        Me.txtAgencia.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 175)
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
        Me.Label3.Location = New System.Drawing.Point(4, 128)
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
        Me.txtCNPJ.EditMask = "00.000.000/0000-00"
        Me.txtCNPJ.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtCNPJ.Location = New System.Drawing.Point(7, 144)
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCNPJ.Size = New System.Drawing.Size(237, 24)
        Me.txtCNPJ.TabIndex = 2
        Me.txtCNPJ.Tag = Nothing
        Me.txtCNPJ.Value = ""
        Me.txtCNPJ.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 78)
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
        Me.txtRazaoSocial.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtRazaoSocial.Location = New System.Drawing.Point(7, 95)
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRazaoSocial.Size = New System.Drawing.Size(237, 24)
        Me.txtRazaoSocial.TabIndex = 1
        Me.txtRazaoSocial.Tag = Nothing
        Me.txtRazaoSocial.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Verba:"
        '
        'txtIdVerba
        '
        Me.txtIdVerba.AutoSize = False
        Me.txtIdVerba.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtIdVerba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdVerba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdVerba.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtIdVerba.Location = New System.Drawing.Point(6, 46)
        Me.txtIdVerba.Name = "txtIdVerba"
        Me.txtIdVerba.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtIdVerba.Size = New System.Drawing.Size(108, 24)
        Me.txtIdVerba.TabIndex = 0
        Me.txtIdVerba.Tag = Nothing
        Me.txtIdVerba.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'frmGerentesModal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1117, 507)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGerentesModal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmGerentesModal"
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.txtDtPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtAcaoInternos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtAcaoSup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNegociacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorcentagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSituacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorVerba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorVenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdVerba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnEditar As C1.Win.C1Input.C1Button
    Friend WithEvents btnGravar As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtDtPagamento As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDtAcaoInternos As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDtAcaoSup As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDtAbertura As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbIndustrias As C1.Win.C1List.C1Combo
    Friend WithEvents lblMotivo As System.Windows.Forms.Label
    Friend WithEvents txtMotivo As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPedidos As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtProdutos As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNegociacao As C1.Win.C1Input.C1TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnZerar As System.Windows.Forms.Button
    Friend WithEvents cmbTipoVerba As C1.Win.C1List.C1Combo
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnSituacao As System.Windows.Forms.Panel
    Friend WithEvents txtPorcentagem As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtSituacao As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPeriodo As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtValorVerba As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents txtValorVenda As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmbBanco As C1.Win.C1Input.C1ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConta As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAgencia As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRazaoSocial As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdVerba As C1.Win.C1Input.C1TextBox
End Class
