Partial Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelVerbasPendentes))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdSelecaoSimples = New System.Windows.Forms.RadioButton
        Me.RdSelecaoMultipla = New System.Windows.Forms.RadioButton
        Me.cmbTipoVerba = New C1.Win.C1List.C1Combo
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdReprovados = New System.Windows.Forms.RadioButton
        Me.rdPendentes = New System.Windows.Forms.RadioButton
        Me.rdAprovados = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDataFim = New C1.Win.C1Input.C1DateEdit
        Me.txtDataIni = New C1.Win.C1Input.C1DateEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbCodSupervisor = New C1.Win.C1List.C1Combo
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAguarde = New System.Windows.Forms.Label
        Me.lstVerbas = New C1.Win.C1List.C1List
        Me.pnCarregando = New System.Windows.Forms.Panel
        Me.picRelogio = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnVerificaçãoAutomatica = New C1.Win.C1Input.C1Button
        Me.btnDevolver = New C1.Win.C1Input.C1Button
        Me.btnEditar = New C1.Win.C1Input.C1Button
        Me.btnComprovantePgto = New C1.Win.C1Input.C1Button
        Me.btnImprimir = New C1.Win.C1Input.C1Button
        Me.btnLimparLista = New C1.Win.C1Input.C1Button
        Me.btnReprovar = New C1.Win.C1Input.C1Button
        Me.btnAprovar = New C1.Win.C1Input.C1Button
        Me.btnSair = New C1.Win.C1Input.C1Button
        Me.btnAtualizar = New C1.Win.C1Input.C1Button
        Me.btnPedidoCompleto = New C1.Win.C1Input.C1Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label
        Me.lblSomaVerbas = New C1.Win.C1Input.C1Label
        Me.C1Label2 = New C1.Win.C1Input.C1Label
        Me.C1Label1 = New C1.Win.C1Input.C1Label
        Me.gpSelecionadas = New System.Windows.Forms.GroupBox
        Me.lblSomaVerbasSel = New C1.Win.C1Input.C1Label
        Me.C1Label3 = New C1.Win.C1Input.C1Label
        Me.lblSomaQtdSel = New C1.Win.C1Input.C1Label
        Me.C1Label4 = New C1.Win.C1Input.C1Label
        Me.lblNome = New System.Windows.Forms.Label
        Me.chSelecionarTodos = New System.Windows.Forms.CheckBox
        Me.txtCodRCA = New C1.Win.C1Input.C1TextBox
        Me.lstImprimeVerbas = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ColunasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnColunas = New System.Windows.Forms.Panel
        Me.lstColunas = New C1.Win.C1List.C1List
        Me.btnSairConfigColunas = New C1.Win.C1Input.C1Button
        Me.gbOrdenar = New System.Windows.Forms.GroupBox
        Me.rbValorVerba = New System.Windows.Forms.RadioButton
        Me.rbRazaoSocial = New System.Windows.Forms.RadioButton
        Me.rbDataAbertura = New System.Windows.Forms.RadioButton
        Me.rbCodCliente = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblDtAbertura = New System.Windows.Forms.Label
        Me.lblDtAcaoSup = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblDtAcaoInternos = New System.Windows.Forms.Label
        Me.btnPesquisar = New C1.Win.C1Input.C1Button
        Me.cmbIndustrias = New C1.Win.C1List.C1Combo
        Me.Label11 = New System.Windows.Forms.Label
        Me.lstAprovaVerbas = New System.Windows.Forms.ListBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataIni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCodSupervisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCarregando.SuspendLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.btnVerificaçãoAutomatica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDevolver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnComprovantePgto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReprovar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAprovar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPedidoCompleto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpSelecionadas.SuspendLayout()
        CType(Me.lblSomaVerbasSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaQtdSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodRCA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pnColunas.SuspendLayout()
        CType(Me.lstColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSairConfigColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOrdenar.SuspendLayout()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.rdSelecaoSimples)
        Me.GroupBox2.Controls.Add(Me.RdSelecaoMultipla)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox2.Location = New System.Drawing.Point(477, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 33)
        Me.GroupBox2.TabIndex = 184
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seleção"
        'rdSelecaoSimples
        Me.rdSelecaoSimples.AutoSize = True
        Me.rdSelecaoSimples.Checked = True
        Me.rdSelecaoSimples.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSelecaoSimples.ForeColor = System.Drawing.Color.Black
        Me.rdSelecaoSimples.Location = New System.Drawing.Point(6, 13)
        Me.rdSelecaoSimples.Name = "rdSelecaoSimples"
        Me.rdSelecaoSimples.Size = New System.Drawing.Size(70, 17)
        Me.rdSelecaoSimples.TabIndex = 32
        Me.rdSelecaoSimples.TabStop = True
        Me.rdSelecaoSimples.Text = "Simples"
        Me.rdSelecaoSimples.UseVisualStyleBackColor = True
        'RdSelecaoMultipla
        Me.RdSelecaoMultipla.AutoSize = True
        Me.RdSelecaoMultipla.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelecaoMultipla.ForeColor = System.Drawing.Color.Black
        Me.RdSelecaoMultipla.Location = New System.Drawing.Point(77, 13)
        Me.RdSelecaoMultipla.Name = "RdSelecaoMultipla"
        Me.RdSelecaoMultipla.Size = New System.Drawing.Size(68, 17)
        Me.RdSelecaoMultipla.TabIndex = 33
        Me.RdSelecaoMultipla.Text = "Múltipla"
        Me.RdSelecaoMultipla.UseVisualStyleBackColor = True
        'cmbTipoVerba
        Me.cmbTipoVerba.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbTipoVerba.AlternatingRows = True
        Me.cmbTipoVerba.AutoSize = False
        Me.cmbTipoVerba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbTipoVerba.Caption = ""
        Me.cmbTipoVerba.CaptionHeight = 17
        Me.cmbTipoVerba.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbTipoVerba.ColumnCaptionHeight = 17
        Me.cmbTipoVerba.ColumnFooterHeight = 17
        Me.cmbTipoVerba.ColumnHeaders = False
        Me.cmbTipoVerba.ColumnWidth = 100
        Me.cmbTipoVerba.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbTipoVerba.ContentHeight = 18
        Me.cmbTipoVerba.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbTipoVerba.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbTipoVerba.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbTipoVerba.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoVerba.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTipoVerba.Images.Add(CType(resources.GetObject("cmbTipoVerba.Images"), System.Drawing.Image))
        Me.cmbTipoVerba.ItemHeight = 15
        Me.cmbTipoVerba.Location = New System.Drawing.Point(190, 18)
        Me.cmbTipoVerba.MatchEntryTimeout = CType(2000, Long)
        Me.cmbTipoVerba.MaxDropDownItems = CType(5, Short)
        Me.cmbTipoVerba.MaxLength = 32767
        Me.cmbTipoVerba.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbTipoVerba.Name = "cmbTipoVerba"
        Me.cmbTipoVerba.PropBag = resources.GetString("cmbTipoVerba.PropBag")
        Me.cmbTipoVerba.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbTipoVerba.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbTipoVerba.Size = New System.Drawing.Size(109, 22)
        Me.cmbTipoVerba.TabIndex = 186
        Me.cmbTipoVerba.Text = "TODOS"
        Me.cmbTipoVerba.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.rdReprovados)
        Me.GroupBox1.Controls.Add(Me.rdPendentes)
        Me.GroupBox1.Controls.Add(Me.rdAprovados)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Location = New System.Drawing.Point(190, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 34)
        Me.GroupBox1.TabIndex = 183
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status das Verbas"
        'rdReprovados
        Me.rdReprovados.AutoSize = True
        Me.rdReprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdReprovados.ForeColor = System.Drawing.Color.Black
        Me.rdReprovados.Location = New System.Drawing.Point(184, 13)
        Me.rdReprovados.Name = "rdReprovados"
        Me.rdReprovados.Size = New System.Drawing.Size(93, 17)
        Me.rdReprovados.TabIndex = 34
        Me.rdReprovados.Text = "Reprovados"
        Me.rdReprovados.UseVisualStyleBackColor = True
        'rdPendentes
        Me.rdPendentes.AutoSize = True
        Me.rdPendentes.Checked = True
        Me.rdPendentes.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPendentes.ForeColor = System.Drawing.Color.Black
        Me.rdPendentes.Location = New System.Drawing.Point(6, 13)
        Me.rdPendentes.Name = "rdPendentes"
        Me.rdPendentes.Size = New System.Drawing.Size(84, 17)
        Me.rdPendentes.TabIndex = 32
        Me.rdPendentes.TabStop = True
        Me.rdPendentes.Text = "Pendentes"
        Me.rdPendentes.UseVisualStyleBackColor = True
        'rdAprovados
        Me.rdAprovados.AutoSize = True
        Me.rdAprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAprovados.ForeColor = System.Drawing.Color.Black
        Me.rdAprovados.Location = New System.Drawing.Point(96, 13)
        Me.rdAprovados.Name = "rdAprovados"
        Me.rdAprovados.Size = New System.Drawing.Size(86, 17)
        Me.rdAprovados.TabIndex = 33
        Me.rdAprovados.Text = "Aprovados"
        Me.rdAprovados.UseVisualStyleBackColor = True
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(365, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "Cliente:"
        'txtCodCliente
        Me.txtCodCliente.AutoSize = False
        Me.txtCodCliente.BackColor = System.Drawing.Color.White
        Me.txtCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.Location = New System.Drawing.Point(366, 18)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(61, 22)
        Me.txtCodCliente.TabIndex = 174
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
        Me.txtCodCliente.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(540, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "à"
        'txtDataFim
        Me.txtDataFim.AllowSpinLoop = False
        Me.txtDataFim.AutoSize = False
        Me.txtDataFim.BackColor = System.Drawing.Color.White
        Me.txtDataFim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataFim.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtDataFim.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDataFim.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataFim.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataFim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDateMask
        Me.txtDataFim.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtDataFim.Location = New System.Drawing.Point(556, 18)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Size = New System.Drawing.Size(106, 22)
        Me.txtDataFim.TabIndex = 177
        Me.txtDataFim.Tag = Nothing
        Me.txtDataFim.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtDataFim.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
        Me.txtDataFim.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'txtDataIni
        Me.txtDataIni.AllowSpinLoop = False
        Me.txtDataIni.AutoSize = False
        Me.txtDataIni.BackColor = System.Drawing.Color.White
        Me.txtDataIni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataIni.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtDataIni.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDataIni.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataIni.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataIni.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDateMask
        Me.txtDataIni.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtDataIni.Location = New System.Drawing.Point(432, 18)
        Me.txtDataIni.Name = "txtDataIni"
        Me.txtDataIni.Size = New System.Drawing.Size(106, 22)
        Me.txtDataIni.TabIndex = 176
        Me.txtDataIni.Tag = Nothing
        Me.txtDataIni.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtDataIni.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
        Me.txtDataIni.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(431, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 180
        Me.Label8.Text = "Período:"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(300, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "RCA:"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(187, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "Tipo de Verba:"
        'cmbCodSupervisor
        Me.cmbCodSupervisor.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbCodSupervisor.AllowColSelect = True
        Me.cmbCodSupervisor.AlternatingRows = True
        Me.cmbCodSupervisor.AutoSize = False
        Me.cmbCodSupervisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbCodSupervisor.Caption = ""
        Me.cmbCodSupervisor.CaptionHeight = 17
        Me.cmbCodSupervisor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbCodSupervisor.ColumnCaptionHeight = 17
        Me.cmbCodSupervisor.ColumnFooterHeight = 17
        Me.cmbCodSupervisor.ColumnHeaders = False
        Me.cmbCodSupervisor.ColumnWidth = 100
        Me.cmbCodSupervisor.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbCodSupervisor.ContentHeight = 18
        Me.cmbCodSupervisor.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbCodSupervisor.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbCodSupervisor.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbCodSupervisor.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodSupervisor.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCodSupervisor.Images.Add(CType(resources.GetObject("cmbCodSupervisor.Images"), System.Drawing.Image))
        Me.cmbCodSupervisor.ItemHeight = 15
        Me.cmbCodSupervisor.Location = New System.Drawing.Point(5, 18)
        Me.cmbCodSupervisor.MatchEntryTimeout = CType(2000, Long)
        Me.cmbCodSupervisor.MaxDropDownItems = CType(5, Short)
        Me.cmbCodSupervisor.MaxLength = 32767
        Me.cmbCodSupervisor.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbCodSupervisor.Name = "cmbCodSupervisor"
        Me.cmbCodSupervisor.PropBag = resources.GetString("cmbCodSupervisor.PropBag")
        Me.cmbCodSupervisor.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbCodSupervisor.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbCodSupervisor.Size = New System.Drawing.Size(182, 22)
        Me.cmbCodSupervisor.TabIndex = 188
        Me.cmbCodSupervisor.Text = "TODOS"
        Me.cmbCodSupervisor.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Supervisor:"
        'lblAguarde
        Me.lblAguarde.AutoSize = True
        Me.lblAguarde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.Location = New System.Drawing.Point(46, 17)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(376, 13)
        Me.lblAguarde.TabIndex = 28
        Me.lblAguarde.Text = "Um momento! Estamos buscando as verbas que você solicitou..."
        'lstVerbas
        Me.lstVerbas.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstVerbas.AllowSort = False
        Me.lstVerbas.AlternatingRows = True
        Me.lstVerbas.BackColor = System.Drawing.Color.Silver
        Me.lstVerbas.Caption = ""
        Me.lstVerbas.ColumnCaptionHeight = 17
        Me.lstVerbas.ColumnFooterHeight = 17
        Me.lstVerbas.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstVerbas.FetchRowStyles = True
        Me.lstVerbas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVerbas.Images.Add(CType(resources.GetObject("lstVerbas.Images"), System.Drawing.Image))
        Me.lstVerbas.ItemHeight = 16
        Me.lstVerbas.Location = New System.Drawing.Point(-4, 87)
        Me.lstVerbas.MatchEntryTimeout = CType(2000, Long)
        Me.lstVerbas.Name = "lstVerbas"
        Me.lstVerbas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstVerbas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstVerbas.PreviewInfo.ZoomFactor = 75
        Me.lstVerbas.PrintInfo.PageSettings = CType(resources.GetObject("lstVerbas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstVerbas.PropBag = resources.GetString("lstVerbas.PropBag")
        Me.lstVerbas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstVerbas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.ExtendedMulti
        Me.lstVerbas.ShowHeaderCheckBox = False
        Me.lstVerbas.Size = New System.Drawing.Size(1297, 456)
        Me.lstVerbas.TabIndex = 190
        'pnCarregando
        Me.pnCarregando.Controls.Add(Me.lblAguarde)
        Me.pnCarregando.Controls.Add(Me.picRelogio)
        Me.pnCarregando.Location = New System.Drawing.Point(431, 238)
        Me.pnCarregando.Name = "pnCarregando"
        Me.pnCarregando.Size = New System.Drawing.Size(433, 47)
        Me.pnCarregando.TabIndex = 189
        Me.pnCarregando.Visible = False
        'picRelogio
        Me.picRelogio.Image = My.Resources.Resources.clock
        Me.picRelogio.Location = New System.Drawing.Point(12, 7)
        Me.picRelogio.Name = "picRelogio"
        Me.picRelogio.Size = New System.Drawing.Size(32, 32)
        Me.picRelogio.TabIndex = 27
        Me.picRelogio.TabStop = False
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnVerificaçãoAutomatica)
        Me.Panel2.Controls.Add(Me.btnDevolver)
        Me.Panel2.Controls.Add(Me.btnEditar)
        Me.Panel2.Controls.Add(Me.btnComprovantePgto)
        Me.Panel2.Controls.Add(Me.btnImprimir)
        Me.Panel2.Controls.Add(Me.btnLimparLista)
        Me.Panel2.Controls.Add(Me.btnReprovar)
        Me.Panel2.Controls.Add(Me.btnAprovar)
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnAtualizar)
        Me.Panel2.Controls.Add(Me.btnPedidoCompleto)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 607)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1294, 44)
        Me.Panel2.TabIndex = 191
        'btnVerificaçãoAutomatica
        Me.btnVerificaçãoAutomatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerificaçãoAutomatica.Image = My.Resources.Resources.verificar_32_32
        Me.btnVerificaçãoAutomatica.Location = New System.Drawing.Point(521, 7)
        Me.btnVerificaçãoAutomatica.Name = "btnVerificaçãoAutomatica"
        Me.btnVerificaçãoAutomatica.Size = New System.Drawing.Size(133, 31)
        Me.btnVerificaçãoAutomatica.TabIndex = 209
        Me.btnVerificaçãoAutomatica.Text = "Verificação Automática"
        Me.btnVerificaçãoAutomatica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVerificaçãoAutomatica.UseVisualStyleBackColor = True
        Me.btnVerificaçãoAutomatica.Visible = False
        Me.btnVerificaçãoAutomatica.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnVerificaçãoAutomatica.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnDevolver
        Me.btnDevolver.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDevolver.Image = My.Resources.Resources.left_arrow
        Me.btnDevolver.Location = New System.Drawing.Point(657, 7)
        Me.btnDevolver.Name = "btnDevolver"
        Me.btnDevolver.Size = New System.Drawing.Size(97, 31)
        Me.btnDevolver.TabIndex = 208
        Me.btnDevolver.Text = "DEVOLVER"
        Me.btnDevolver.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDevolver.UseVisualStyleBackColor = True
        Me.btnDevolver.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnDevolver.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnEditar
        Me.btnEditar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditar.Image = My.Resources.Resources.pen
        Me.btnEditar.Location = New System.Drawing.Point(194, 7)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(72, 31)
        Me.btnEditar.TabIndex = 207
        Me.btnEditar.Text = "EDITAR"
        Me.btnEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditar.UseVisualStyleBackColor = True
        Me.btnEditar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnEditar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnComprovantePgto
        Me.btnComprovantePgto.Enabled = False
        Me.btnComprovantePgto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComprovantePgto.Image = My.Resources.Resources.money_bag1
        Me.btnComprovantePgto.Location = New System.Drawing.Point(1068, 7)
        Me.btnComprovantePgto.Name = "btnComprovantePgto"
        Me.btnComprovantePgto.Size = New System.Drawing.Size(120, 31)
        Me.btnComprovantePgto.TabIndex = 206
        Me.btnComprovantePgto.Text = "COMPROVANTE"
        Me.btnComprovantePgto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnComprovantePgto.UseVisualStyleBackColor = True
        Me.btnComprovantePgto.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnImprimir
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.Resources.printer__1_
        Me.btnImprimir.Location = New System.Drawing.Point(962, 7)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(100, 31)
        Me.btnImprimir.TabIndex = 154
        Me.btnImprimir.Text = "IMPRIMIR"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimir.UseVisualStyleBackColor = True
        Me.btnImprimir.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnImprimir.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnLimparLista
        Me.btnLimparLista.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparLista.Image = My.Resources.Resources.broom
        Me.btnLimparLista.Location = New System.Drawing.Point(757, 7)
        Me.btnLimparLista.Name = "btnLimparLista"
        Me.btnLimparLista.Size = New System.Drawing.Size(82, 31)
        Me.btnLimparLista.TabIndex = 21
        Me.btnLimparLista.Text = "LIMPAR"
        Me.btnLimparLista.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimparLista.UseVisualStyleBackColor = True
        Me.btnLimparLista.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnLimparLista.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnReprovar
        Me.btnReprovar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReprovar.Image = My.Resources.Resources.reprovar_32x32
        Me.btnReprovar.Location = New System.Drawing.Point(410, 7)
        Me.btnReprovar.Name = "btnReprovar"
        Me.btnReprovar.Size = New System.Drawing.Size(108, 31)
        Me.btnReprovar.TabIndex = 20
        Me.btnReprovar.Text = "REPROVAR"
        Me.btnReprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnReprovar.UseVisualStyleBackColor = True
        Me.btnReprovar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnReprovar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnAprovar
        Me.btnAprovar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAprovar.Image = My.Resources.Resources.aprovar_32x32
        Me.btnAprovar.Location = New System.Drawing.Point(308, 7)
        Me.btnAprovar.Name = "btnAprovar"
        Me.btnAprovar.Size = New System.Drawing.Size(99, 31)
        Me.btnAprovar.TabIndex = 19
        Me.btnAprovar.Text = "APROVAR"
        Me.btnAprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAprovar.UseVisualStyleBackColor = True
        Me.btnAprovar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAprovar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnSair
        Me.btnSair.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.sair30x30
        Me.btnSair.Location = New System.Drawing.Point(1218, 7)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(69, 31)
        Me.btnSair.TabIndex = 18
        Me.btnSair.Text = "SAIR"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'btnAtualizar
        Me.btnAtualizar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.refresh1
        Me.btnAtualizar.Location = New System.Drawing.Point(7, 7)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(96, 31)
        Me.btnAtualizar.TabIndex = 16
        Me.btnAtualizar.Text = "ATUALIZAR"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'btnPedidoCompleto
        Me.btnPedidoCompleto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPedidoCompleto.Image = My.Resources.Resources.google_docs
        Me.btnPedidoCompleto.Location = New System.Drawing.Point(106, 7)
        Me.btnPedidoCompleto.Name = "btnPedidoCompleto"
        Me.btnPedidoCompleto.Size = New System.Drawing.Size(85, 31)
        Me.btnPedidoCompleto.TabIndex = 15
        Me.btnPedidoCompleto.Text = "ETIQUETA"
        Me.btnPedidoCompleto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPedidoCompleto.UseVisualStyleBackColor = True
        Me.btnPedidoCompleto.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnPedidoCompleto.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.lblSomaQtd)
        Me.GroupBox4.Controls.Add(Me.lblSomaVerbas)
        Me.GroupBox4.Controls.Add(Me.C1Label2)
        Me.GroupBox4.Controls.Add(Me.C1Label1)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(949, 552)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(338, 49)
        Me.GroupBox4.TabIndex = 195
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Todas as Verbas"
        'lblSomaQtd
        Me.lblSomaQtd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(82, 20)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(60, 22)
        Me.lblSomaQtd.TabIndex = 152
        Me.lblSomaQtd.Tag = Nothing
        Me.lblSomaQtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtd.Value = "0"
        Me.lblSomaQtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'lblSomaVerbas
        Me.lblSomaVerbas.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaVerbas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaVerbas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaVerbas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbas.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbas.Location = New System.Drawing.Point(217, 20)
        Me.lblSomaVerbas.Name = "lblSomaVerbas"
        Me.lblSomaVerbas.Size = New System.Drawing.Size(114, 22)
        Me.lblSomaVerbas.TabIndex = 151
        Me.lblSomaVerbas.Tag = Nothing
        Me.lblSomaVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbas.Value = "0"
        Me.lblSomaVerbas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'C1Label2
        Me.C1Label2.AutoSize = True
        Me.C1Label2.BackColor = System.Drawing.Color.Transparent
        Me.C1Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label2.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label2.ForeColor = System.Drawing.Color.Black
        Me.C1Label2.Location = New System.Drawing.Point(148, 24)
        Me.C1Label2.Name = "C1Label2"
        Me.C1Label2.Size = New System.Drawing.Size(69, 12)
        Me.C1Label2.TabIndex = 154
        Me.C1Label2.Tag = Nothing
        Me.C1Label2.Text = "Valor Total:"
        Me.C1Label2.TextDetached = True
        Me.C1Label2.Value = "Valor Total"
        'C1Label1
        Me.C1Label1.AutoSize = True
        Me.C1Label1.BackColor = System.Drawing.Color.Transparent
        Me.C1Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label1.ForeColor = System.Drawing.Color.Black
        Me.C1Label1.Location = New System.Drawing.Point(6, 24)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(76, 12)
        Me.C1Label1.TabIndex = 153
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Qtd. Verbas:"
        Me.C1Label1.TextDetached = True
        Me.C1Label1.Value = "Qtd. Verbas:"
        'gpSelecionadas
        Me.gpSelecionadas.Controls.Add(Me.lblSomaVerbasSel)
        Me.gpSelecionadas.Controls.Add(Me.C1Label3)
        Me.gpSelecionadas.Controls.Add(Me.lblSomaQtdSel)
        Me.gpSelecionadas.Controls.Add(Me.C1Label4)
        Me.gpSelecionadas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpSelecionadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gpSelecionadas.Location = New System.Drawing.Point(627, 552)
        Me.gpSelecionadas.Name = "gpSelecionadas"
        Me.gpSelecionadas.Size = New System.Drawing.Size(316, 49)
        Me.gpSelecionadas.TabIndex = 194
        Me.gpSelecionadas.TabStop = False
        Me.gpSelecionadas.Text = "Selecionadas"
        Me.gpSelecionadas.Visible = False
        'lblSomaVerbasSel
        Me.lblSomaVerbasSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaVerbasSel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaVerbasSel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaVerbasSel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbasSel.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbasSel.Location = New System.Drawing.Point(192, 20)
        Me.lblSomaVerbasSel.Name = "lblSomaVerbasSel"
        Me.lblSomaVerbasSel.Size = New System.Drawing.Size(114, 22)
        Me.lblSomaVerbasSel.TabIndex = 152
        Me.lblSomaVerbasSel.Tag = Nothing
        Me.lblSomaVerbasSel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbasSel.Value = "0"
        Me.lblSomaVerbasSel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'C1Label3
        Me.C1Label3.AutoSize = True
        Me.C1Label3.BackColor = System.Drawing.Color.Transparent
        Me.C1Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label3.ForeColor = System.Drawing.Color.Black
        Me.C1Label3.Location = New System.Drawing.Point(131, 24)
        Me.C1Label3.Name = "C1Label3"
        Me.C1Label3.Size = New System.Drawing.Size(63, 12)
        Me.C1Label3.TabIndex = 151
        Me.C1Label3.Tag = Nothing
        Me.C1Label3.Text = "Valor Sel.:"
        Me.C1Label3.TextDetached = True
        Me.C1Label3.Value = "Valor Sel.:"
        'lblSomaQtdSel
        Me.lblSomaQtdSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaQtdSel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtdSel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtdSel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtdSel.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtdSel.Location = New System.Drawing.Point(64, 20)
        Me.lblSomaQtdSel.Name = "lblSomaQtdSel"
        Me.lblSomaQtdSel.Size = New System.Drawing.Size(60, 22)
        Me.lblSomaQtdSel.TabIndex = 150
        Me.lblSomaQtdSel.Tag = Nothing
        Me.lblSomaQtdSel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtdSel.Value = "0"
        Me.lblSomaQtdSel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'C1Label4
        Me.C1Label4.AutoSize = True
        Me.C1Label4.BackColor = System.Drawing.Color.Transparent
        Me.C1Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label4.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label4.ForeColor = System.Drawing.Color.Black
        Me.C1Label4.Location = New System.Drawing.Point(5, 24)
        Me.C1Label4.Name = "C1Label4"
        Me.C1Label4.Size = New System.Drawing.Size(59, 12)
        Me.C1Label4.TabIndex = 149
        Me.C1Label4.Tag = Nothing
        Me.C1Label4.Text = "Qtd. Sel.:"
        Me.C1Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.C1Label4.TextDetached = True
        Me.C1Label4.Value = "Qtd. Sel.:"
        'lblNome
        Me.lblNome.AutoSize = True
        Me.lblNome.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblNome.Location = New System.Drawing.Point(668, 63)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(12, 12)
        Me.lblNome.TabIndex = 193
        Me.lblNome.Text = "0"
        'chSelecionarTodos
        Me.chSelecionarTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSelecionarTodos.ForeColor = System.Drawing.Color.Black
        Me.chSelecionarTodos.Location = New System.Drawing.Point(7, 57)
        Me.chSelecionarTodos.Name = "chSelecionarTodos"
        Me.chSelecionarTodos.Size = New System.Drawing.Size(128, 18)
        Me.chSelecionarTodos.TabIndex = 196
        Me.chSelecionarTodos.Text = "Selecionar Todos"
        Me.chSelecionarTodos.UseVisualStyleBackColor = True
        Me.chSelecionarTodos.Visible = False
        'txtCodRCA
        Me.txtCodRCA.AutoSize = False
        Me.txtCodRCA.BackColor = System.Drawing.Color.White
        Me.txtCodRCA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodRCA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodRCA.Location = New System.Drawing.Point(302, 18)
        Me.txtCodRCA.Name = "txtCodRCA"
        Me.txtCodRCA.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodRCA.Size = New System.Drawing.Size(61, 22)
        Me.txtCodRCA.TabIndex = 197
        Me.txtCodRCA.Tag = Nothing
        Me.txtCodRCA.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Top
        Me.txtCodRCA.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'lstImprimeVerbas
        Me.lstImprimeVerbas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstImprimeVerbas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstImprimeVerbas.FormattingEnabled = True
        Me.lstImprimeVerbas.Items.AddRange(New Object() {"Imprimir de A a Z (Internos)", "Protocolo em Excel (Supervisores)", "Cancelar"})
        Me.lstImprimeVerbas.Location = New System.Drawing.Point(959, 563)
        Me.lstImprimeVerbas.Name = "lstImprimeVerbas"
        Me.lstImprimeVerbas.Size = New System.Drawing.Size(184, 43)
        Me.lstImprimeVerbas.TabIndex = 201
        Me.lstImprimeVerbas.Visible = False
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColunasToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 26)
        'ColunasToolStripMenuItem
        Me.ColunasToolStripMenuItem.Name = "ColunasToolStripMenuItem"
        Me.ColunasToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ColunasToolStripMenuItem.Text = "Colunas"
        'pnColunas
        Me.pnColunas.Controls.Add(Me.lstColunas)
        Me.pnColunas.Controls.Add(Me.btnSairConfigColunas)
        Me.pnColunas.Location = New System.Drawing.Point(30, 111)
        Me.pnColunas.Name = "pnColunas"
        Me.pnColunas.Size = New System.Drawing.Size(287, 406)
        Me.pnColunas.TabIndex = 203
        Me.pnColunas.Visible = False
        'lstColunas
        Me.lstColunas.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstColunas.AllowColMove = False
        Me.lstColunas.AllowColSelect = False
        Me.lstColunas.AlternatingRows = True
        Me.lstColunas.BackColor = System.Drawing.Color.Silver
        Me.lstColunas.Caption = ""
        Me.lstColunas.ColumnCaptionHeight = 17
        Me.lstColunas.ColumnFooterHeight = 17
        Me.lstColunas.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstColunas.FetchRowStyles = True
        Me.lstColunas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstColunas.Images.Add(CType(resources.GetObject("lstColunas.Images"), System.Drawing.Image))
        Me.lstColunas.ItemHeight = 16
        Me.lstColunas.Location = New System.Drawing.Point(7, 9)
        Me.lstColunas.MatchEntryTimeout = CType(2000, Long)
        Me.lstColunas.Name = "lstColunas"
        Me.lstColunas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstColunas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstColunas.PreviewInfo.ZoomFactor = 75
        Me.lstColunas.PrintInfo.PageSettings = CType(resources.GetObject("lstColunas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstColunas.PropBag = resources.GetString("lstColunas.PropBag")
        Me.lstColunas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstColunas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstColunas.ShowHeaderCheckBox = False
        Me.lstColunas.Size = New System.Drawing.Size(273, 353)
        Me.lstColunas.TabIndex = 191
        'btnSairConfigColunas
        Me.btnSairConfigColunas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSairConfigColunas.Image = My.Resources.Resources.sair30x30
        Me.btnSairConfigColunas.Location = New System.Drawing.Point(204, 368)
        Me.btnSairConfigColunas.Name = "btnSairConfigColunas"
        Me.btnSairConfigColunas.Size = New System.Drawing.Size(76, 31)
        Me.btnSairConfigColunas.TabIndex = 19
        Me.btnSairConfigColunas.Text = "Sair"
        Me.btnSairConfigColunas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSairConfigColunas.UseVisualStyleBackColor = True
        Me.btnSairConfigColunas.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSairConfigColunas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'gbOrdenar
        Me.gbOrdenar.Controls.Add(Me.rbValorVerba)
        Me.gbOrdenar.Controls.Add(Me.rbRazaoSocial)
        Me.gbOrdenar.Controls.Add(Me.rbDataAbertura)
        Me.gbOrdenar.Controls.Add(Me.rbCodCliente)
        Me.gbOrdenar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOrdenar.ForeColor = System.Drawing.Color.SteelBlue
        Me.gbOrdenar.Location = New System.Drawing.Point(855, 2)
        Me.gbOrdenar.Name = "gbOrdenar"
        Me.gbOrdenar.Size = New System.Drawing.Size(393, 38)
        Me.gbOrdenar.TabIndex = 205
        Me.gbOrdenar.TabStop = False
        Me.gbOrdenar.Text = "Ordenar por:"
        'rbValorVerba
        Me.rbValorVerba.AutoSize = True
        Me.rbValorVerba.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbValorVerba.ForeColor = System.Drawing.Color.Black
        Me.rbValorVerba.Location = New System.Drawing.Point(314, 15)
        Me.rbValorVerba.Name = "rbValorVerba"
        Me.rbValorVerba.Size = New System.Drawing.Size(77, 17)
        Me.rbValorVerba.TabIndex = 35
        Me.rbValorVerba.Text = "Vl. Verba"
        Me.rbValorVerba.UseVisualStyleBackColor = True
        'rbRazaoSocial
        Me.rbRazaoSocial.AutoSize = True
        Me.rbRazaoSocial.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRazaoSocial.ForeColor = System.Drawing.Color.Black
        Me.rbRazaoSocial.Location = New System.Drawing.Point(210, 15)
        Me.rbRazaoSocial.Name = "rbRazaoSocial"
        Me.rbRazaoSocial.Size = New System.Drawing.Size(98, 17)
        Me.rbRazaoSocial.TabIndex = 34
        Me.rbRazaoSocial.Text = "Razão Social"
        Me.rbRazaoSocial.UseVisualStyleBackColor = True
        'rbDataAbertura
        Me.rbDataAbertura.AutoSize = True
        Me.rbDataAbertura.Checked = True
        Me.rbDataAbertura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDataAbertura.ForeColor = System.Drawing.Color.Black
        Me.rbDataAbertura.Location = New System.Drawing.Point(6, 15)
        Me.rbDataAbertura.Name = "rbDataAbertura"
        Me.rbDataAbertura.Size = New System.Drawing.Size(96, 17)
        Me.rbDataAbertura.TabIndex = 32
        Me.rbDataAbertura.TabStop = True
        Me.rbDataAbertura.Text = "Dt. Abertura"
        Me.rbDataAbertura.UseVisualStyleBackColor = True
        'rbCodCliente
        Me.rbCodCliente.AutoSize = True
        Me.rbCodCliente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCodCliente.ForeColor = System.Drawing.Color.Black
        Me.rbCodCliente.Location = New System.Drawing.Point(108, 15)
        Me.rbCodCliente.Name = "rbCodCliente"
        Me.rbCodCliente.Size = New System.Drawing.Size(96, 17)
        Me.rbCodCliente.TabIndex = 33
        Me.rbCodCliente.Text = "Cód. Cliente"
        Me.rbCodCliente.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 561)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 12)
        Me.Label6.TabIndex = 206
        Me.Label6.Text = "Lançamento:"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(144, 561)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 12)
        Me.Label7.TabIndex = 207
        Me.Label7.Text = "Ação Supervisor"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(294, 561)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 12)
        Me.Label10.TabIndex = 208
        Me.Label10.Text = "Ação Interna:"
        'lblDtAbertura
        Me.lblDtAbertura.AutoSize = True
        Me.lblDtAbertura.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblDtAbertura.Location = New System.Drawing.Point(7, 576)
        Me.lblDtAbertura.Name = "lblDtAbertura"
        Me.lblDtAbertura.Size = New System.Drawing.Size(12, 12)
        Me.lblDtAbertura.TabIndex = 209
        Me.lblDtAbertura.Text = "0"
        'lblDtAcaoSup
        Me.lblDtAcaoSup.AutoSize = True
        Me.lblDtAcaoSup.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblDtAcaoSup.Location = New System.Drawing.Point(144, 576)
        Me.lblDtAcaoSup.Name = "lblDtAcaoSup"
        Me.lblDtAcaoSup.Size = New System.Drawing.Size(12, 12)
        Me.lblDtAcaoSup.TabIndex = 210
        Me.lblDtAcaoSup.Text = "0"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(670, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 12)
        Me.Label3.TabIndex = 192
        Me.Label3.Text = "Nome:"
        'lblDtAcaoInternos
        Me.lblDtAcaoInternos.AutoSize = True
        Me.lblDtAcaoInternos.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblDtAcaoInternos.Location = New System.Drawing.Point(294, 576)
        Me.lblDtAcaoInternos.Name = "lblDtAcaoInternos"
        Me.lblDtAcaoInternos.Size = New System.Drawing.Size(12, 12)
        Me.lblDtAcaoInternos.TabIndex = 211
        Me.lblDtAcaoInternos.Text = "0"
        'btnPesquisar
        Me.btnPesquisar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPesquisar.Image = My.Resources.Resources.search2
        Me.btnPesquisar.Location = New System.Drawing.Point(1255, 9)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.Size = New System.Drawing.Size(34, 28)
        Me.btnPesquisar.TabIndex = 212
        Me.btnPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPesquisar.UseVisualStyleBackColor = True
        Me.btnPesquisar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnPesquisar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'cmbIndustrias
        Me.cmbIndustrias.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbIndustrias.AlternatingRows = True
        Me.cmbIndustrias.AutoSize = False
        Me.cmbIndustrias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbIndustrias.Caption = ""
        Me.cmbIndustrias.CaptionHeight = 17
        Me.cmbIndustrias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbIndustrias.ColumnCaptionHeight = 17
        Me.cmbIndustrias.ColumnFooterHeight = 17
        Me.cmbIndustrias.ColumnHeaders = False
        Me.cmbIndustrias.ColumnWidth = 100
        Me.cmbIndustrias.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbIndustrias.ContentHeight = 18
        Me.cmbIndustrias.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbIndustrias.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbIndustrias.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbIndustrias.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIndustrias.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIndustrias.Images.Add(CType(resources.GetObject("cmbIndustrias.Images"), System.Drawing.Image))
        Me.cmbIndustrias.ItemHeight = 15
        Me.cmbIndustrias.Location = New System.Drawing.Point(668, 18)
        Me.cmbIndustrias.MatchEntryTimeout = CType(2000, Long)
        Me.cmbIndustrias.MaxDropDownItems = CType(5, Short)
        Me.cmbIndustrias.MaxLength = 32767
        Me.cmbIndustrias.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbIndustrias.Name = "cmbIndustrias"
        Me.cmbIndustrias.PropBag = resources.GetString("cmbIndustrias.PropBag")
        Me.cmbIndustrias.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbIndustrias.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbIndustrias.Size = New System.Drawing.Size(181, 22)
        Me.cmbIndustrias.TabIndex = 213
        Me.cmbIndustrias.Text = "SELECIONE"
        Me.cmbIndustrias.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(667, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 214
        Me.Label11.Text = "Industria:"
        'lstAprovaVerbas
        Me.lstAprovaVerbas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstAprovaVerbas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAprovaVerbas.FormattingEnabled = True
        Me.lstAprovaVerbas.Items.AddRange(New Object() {"APROVAR -> COMPRAS", "APROVAR -> GGV", "APROVAR -> P & G", "CANCELAR"})
        Me.lstAprovaVerbas.Location = New System.Drawing.Point(308, 550)
        Me.lstAprovaVerbas.Name = "lstAprovaVerbas"
        Me.lstAprovaVerbas.Size = New System.Drawing.Size(134, 56)
        Me.lstAprovaVerbas.TabIndex = 215
        Me.lstAprovaVerbas.Visible = False
        'frmSelVerbasPendentes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1294, 651)
        Me.Controls.Add(Me.lstAprovaVerbas)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbIndustrias)
        Me.Controls.Add(Me.btnPesquisar)
        Me.Controls.Add(Me.lblDtAcaoInternos)
        Me.Controls.Add(Me.lblDtAcaoSup)
        Me.Controls.Add(Me.lblDtAbertura)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.gbOrdenar)
        Me.Controls.Add(Me.pnColunas)
        Me.Controls.Add(Me.lstImprimeVerbas)
        Me.Controls.Add(Me.chSelecionarTodos)
        Me.Controls.Add(Me.txtCodRCA)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gpSelecionadas)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnCarregando)
        Me.Controls.Add(Me.cmbCodSupervisor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmbTipoVerba)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDataFim)
        Me.Controls.Add(Me.txtDataIni)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstVerbas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelVerbasPendentes"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Verbas"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataIni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCodSupervisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCarregando.ResumeLayout(False)
        Me.pnCarregando.PerformLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnVerificaçãoAutomatica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDevolver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnComprovantePgto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReprovar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAprovar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPedidoCompleto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpSelecionadas.ResumeLayout(False)
        Me.gpSelecionadas.PerformLayout()
        CType(Me.lblSomaVerbasSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaQtdSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodRCA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pnColunas.ResumeLayout(False)
        CType(Me.lstColunas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSairConfigColunas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOrdenar.ResumeLayout(False)
        Me.gbOrdenar.PerformLayout()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIndustrias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
