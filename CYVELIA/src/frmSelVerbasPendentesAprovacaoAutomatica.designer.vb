Imports System.ComponentModel
Imports C1.Win.C1Input
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Command

Partial Class frmSelVerbasPendentesAprovacaoAutomatica
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelVerbasPendentesAprovacaoAutomatica))
        Me.lblAguarde = New System.Windows.Forms.Label()
        Me.lstVerbas = New C1.Win.C1List.C1List()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ColunasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnCarregando = New System.Windows.Forms.Panel()
        Me.picRelogio = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnImprimir = New C1.Win.C1Input.C1Button()
        Me.btnSincronizar = New C1.Win.C1Input.C1Button()
        Me.btnLimparLista = New C1.Win.C1Input.C1Button()
        Me.btnAprovar = New C1.Win.C1Input.C1Button()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label()
        Me.lblSomaVerbas = New C1.Win.C1Input.C1Label()
        Me.C1Label2 = New C1.Win.C1Input.C1Label()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSomaSim = New C1.Win.C1Input.C1Label()
        Me.lblSomaVerbasSim = New C1.Win.C1Input.C1Label()
        Me.C1Label5 = New C1.Win.C1Input.C1Label()
        Me.C1Label6 = New C1.Win.C1Input.C1Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSomaNao = New C1.Win.C1Input.C1Label()
        Me.lblSomaVerbasNao = New C1.Win.C1Input.C1Label()
        Me.C1Label9 = New C1.Win.C1Input.C1Label()
        Me.C1Label10 = New C1.Win.C1Input.C1Label()
        Me.pnColunas = New System.Windows.Forms.Panel()
        Me.lstColunas = New C1.Win.C1List.C1List()
        Me.btnSairConfigColunas = New C1.Win.C1Input.C1Button()
        Me.lstImprimeVerbas = New System.Windows.Forms.ListBox()
        Me.chSelecionarTodos = New System.Windows.Forms.CheckBox()
        Me.txtCodRCA = New C1.Win.C1Input.C1TextBox()
        Me.cmbCodSupervisor = New C1.Win.C1List.C1Combo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdSelecaoSimples = New System.Windows.Forms.RadioButton()
        Me.RdSelecaoMultipla = New System.Windows.Forms.RadioButton()
        Me.cmbTipoVerba = New C1.Win.C1List.C1Combo()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rdReprovados = New System.Windows.Forms.RadioButton()
        Me.rdPendentes = New System.Windows.Forms.RadioButton()
        Me.rdAprovados = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDataFim = New C1.Win.C1Input.C1DateEdit()
        Me.txtDataIni = New C1.Win.C1Input.C1DateEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gpSelecionadas = New System.Windows.Forms.GroupBox()
        Me.lblSomaVerbasSel = New C1.Win.C1Input.C1Label()
        Me.C1Label3 = New C1.Win.C1Input.C1Label()
        Me.lblSomaQtdSel = New C1.Win.C1Input.C1Label()
        Me.C1Label4 = New C1.Win.C1Input.C1Label()
        Me.cmbCodIndustria = New C1.Win.C1List.C1Combo()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pnCarregando.SuspendLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSincronizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAprovar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.lblSomaSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbasSim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.lblSomaNao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbasNao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnColunas.SuspendLayout()
        CType(Me.lstColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSairConfigColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodRCA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCodSupervisor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataIni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpSelecionadas.SuspendLayout()
        CType(Me.lblSomaVerbasSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaQtdSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCodIndustria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAguarde
        '
        Me.lblAguarde.AutoSize = True
        Me.lblAguarde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.Location = New System.Drawing.Point(46, 17)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(376, 13)
        Me.lblAguarde.TabIndex = 28
        Me.lblAguarde.Text = "Um momento! Estamos buscando as verbas que você solicitou..."
        '
        'lstVerbas
        '
        Me.lstVerbas.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstVerbas.AllowColMove = False
        Me.lstVerbas.AllowColSelect = False
        Me.lstVerbas.AlternatingRows = True
        Me.lstVerbas.BackColor = System.Drawing.Color.Silver
        Me.lstVerbas.Caption = ""
        Me.lstVerbas.ColumnCaptionHeight = 17
        Me.lstVerbas.ColumnFooterHeight = 17
        Me.lstVerbas.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstVerbas.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstVerbas.FetchRowStyles = True
        Me.lstVerbas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVerbas.Images.Add(CType(resources.GetObject("lstVerbas.Images"), System.Drawing.Image))
        Me.lstVerbas.ItemHeight = 16
        Me.lstVerbas.Location = New System.Drawing.Point(-4, 90)
        Me.lstVerbas.MatchEntryTimeout = CType(2000, Long)
        Me.lstVerbas.Name = "lstVerbas"
        Me.lstVerbas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstVerbas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstVerbas.PreviewInfo.ZoomFactor = 75.0R
        Me.lstVerbas.PrintInfo.PageSettings = CType(resources.GetObject("lstVerbas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstVerbas.PropBag = resources.GetString("lstVerbas.PropBag")
        Me.lstVerbas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstVerbas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstVerbas.ShowHeaderCheckBox = False
        Me.lstVerbas.Size = New System.Drawing.Size(1297, 456)
        Me.lstVerbas.TabIndex = 190
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColunasToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 26)
        '
        'ColunasToolStripMenuItem
        '
        Me.ColunasToolStripMenuItem.Name = "ColunasToolStripMenuItem"
        Me.ColunasToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.ColunasToolStripMenuItem.Text = "Colunas"
        '
        'pnCarregando
        '
        Me.pnCarregando.Controls.Add(Me.lblAguarde)
        Me.pnCarregando.Controls.Add(Me.picRelogio)
        Me.pnCarregando.Location = New System.Drawing.Point(431, 238)
        Me.pnCarregando.Name = "pnCarregando"
        Me.pnCarregando.Size = New System.Drawing.Size(433, 47)
        Me.pnCarregando.TabIndex = 189
        Me.pnCarregando.Visible = False
        '
        'picRelogio
        '
        Me.picRelogio.Image = Global.CYVELIA.My.Resources.Resources.clock
        Me.picRelogio.Location = New System.Drawing.Point(12, 7)
        Me.picRelogio.Name = "picRelogio"
        Me.picRelogio.Size = New System.Drawing.Size(32, 32)
        Me.picRelogio.TabIndex = 27
        Me.picRelogio.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnImprimir)
        Me.Panel2.Controls.Add(Me.btnSincronizar)
        Me.Panel2.Controls.Add(Me.btnLimparLista)
        Me.Panel2.Controls.Add(Me.btnAprovar)
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnAtualizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 607)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1294, 44)
        Me.Panel2.TabIndex = 191
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = Global.CYVELIA.My.Resources.Resources.printer
        Me.btnImprimir.Location = New System.Drawing.Point(816, 7)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(118, 31)
        Me.btnImprimir.TabIndex = 155
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimir.UseVisualStyleBackColor = True
        Me.btnImprimir.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnImprimir.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnSincronizar
        '
        Me.btnSincronizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSincronizar.Image = Global.CYVELIA.My.Resources.Resources.refresh
        Me.btnSincronizar.Location = New System.Drawing.Point(114, 8)
        Me.btnSincronizar.Name = "btnSincronizar"
        Me.btnSincronizar.Size = New System.Drawing.Size(171, 31)
        Me.btnSincronizar.TabIndex = 22
        Me.btnSincronizar.Text = "Sincronizar Verbas"
        Me.btnSincronizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSincronizar.UseVisualStyleBackColor = True
        Me.btnSincronizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnSincronizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnLimparLista
        '
        Me.btnLimparLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparLista.Image = Global.CYVELIA.My.Resources.Resources.eraser
        Me.btnLimparLista.Location = New System.Drawing.Point(709, 7)
        Me.btnLimparLista.Name = "btnLimparLista"
        Me.btnLimparLista.Size = New System.Drawing.Size(104, 31)
        Me.btnLimparLista.TabIndex = 21
        Me.btnLimparLista.Text = "Limpar Lista"
        Me.btnLimparLista.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimparLista.UseVisualStyleBackColor = True
        Me.btnLimparLista.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnLimparLista.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnAprovar
        '
        Me.btnAprovar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAprovar.Image = Global.CYVELIA.My.Resources.Resources.bloggif_586a684337576
        Me.btnAprovar.Location = New System.Drawing.Point(354, 8)
        Me.btnAprovar.Name = "btnAprovar"
        Me.btnAprovar.Size = New System.Drawing.Size(120, 31)
        Me.btnAprovar.TabIndex = 19
        Me.btnAprovar.Text = "Aprovar"
        Me.btnAprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAprovar.UseVisualStyleBackColor = True
        Me.btnAprovar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAprovar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = Global.CYVELIA.My.Resources.Resources.logout1
        Me.btnSair.Location = New System.Drawing.Point(1194, 7)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(93, 31)
        Me.btnSair.TabIndex = 18
        Me.btnSair.Text = "&Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = Global.CYVELIA.My.Resources.Resources.repeat
        Me.btnAtualizar.Location = New System.Drawing.Point(7, 7)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(104, 31)
        Me.btnAtualizar.TabIndex = 16
        Me.btnAtualizar.Text = "Atualizar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblSomaQtd)
        Me.GroupBox4.Controls.Add(Me.lblSomaVerbas)
        Me.GroupBox4.Controls.Add(Me.C1Label2)
        Me.GroupBox4.Controls.Add(Me.C1Label1)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(984, 552)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(303, 49)
        Me.GroupBox4.TabIndex = 195
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Todas as Verbas"
        '
        'lblSomaQtd
        '
        Me.lblSomaQtd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(82, 20)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(38, 22)
        Me.lblSomaQtd.TabIndex = 152
        Me.lblSomaQtd.Tag = Nothing
        Me.lblSomaQtd.Text = "0"
        Me.lblSomaQtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtd.TextDetached = True
        Me.lblSomaQtd.Value = "0"
        Me.lblSomaQtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaVerbas
        '
        Me.lblSomaVerbas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaVerbas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaVerbas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaVerbas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbas.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbas.Location = New System.Drawing.Point(194, 20)
        Me.lblSomaVerbas.Name = "lblSomaVerbas"
        Me.lblSomaVerbas.Size = New System.Drawing.Size(103, 22)
        Me.lblSomaVerbas.TabIndex = 151
        Me.lblSomaVerbas.Tag = Nothing
        Me.lblSomaVerbas.Text = "0,00"
        Me.lblSomaVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbas.TextDetached = True
        Me.lblSomaVerbas.Value = "0"
        Me.lblSomaVerbas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label2
        '
        Me.C1Label2.AutoSize = True
        Me.C1Label2.BackColor = System.Drawing.Color.Transparent
        Me.C1Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label2.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label2.ForeColor = System.Drawing.Color.Black
        Me.C1Label2.Location = New System.Drawing.Point(125, 24)
        Me.C1Label2.Name = "C1Label2"
        Me.C1Label2.Size = New System.Drawing.Size(69, 12)
        Me.C1Label2.TabIndex = 154
        Me.C1Label2.Tag = Nothing
        Me.C1Label2.Text = "Valor Total:"
        Me.C1Label2.TextDetached = True
        Me.C1Label2.Value = "Valor Total"
        '
        'C1Label1
        '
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
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSomaSim)
        Me.GroupBox1.Controls.Add(Me.lblSomaVerbasSim)
        Me.GroupBox1.Controls.Add(Me.C1Label5)
        Me.GroupBox1.Controls.Add(Me.C1Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 552)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 49)
        Me.GroupBox1.TabIndex = 198
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Verbas Objetivo Alcançado"
        '
        'lblSomaSim
        '
        Me.lblSomaSim.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaSim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaSim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaSim.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaSim.ForeColor = System.Drawing.Color.Black
        Me.lblSomaSim.Location = New System.Drawing.Point(82, 20)
        Me.lblSomaSim.Name = "lblSomaSim"
        Me.lblSomaSim.Size = New System.Drawing.Size(48, 22)
        Me.lblSomaSim.TabIndex = 152
        Me.lblSomaSim.Tag = Nothing
        Me.lblSomaSim.Text = "0"
        Me.lblSomaSim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaSim.TextDetached = True
        Me.lblSomaSim.Value = "0"
        Me.lblSomaSim.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaVerbasSim
        '
        Me.lblSomaVerbasSim.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaVerbasSim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaVerbasSim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaVerbasSim.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbasSim.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbasSim.Location = New System.Drawing.Point(204, 20)
        Me.lblSomaVerbasSim.Name = "lblSomaVerbasSim"
        Me.lblSomaVerbasSim.Size = New System.Drawing.Size(114, 22)
        Me.lblSomaVerbasSim.TabIndex = 151
        Me.lblSomaVerbasSim.Tag = Nothing
        Me.lblSomaVerbasSim.Text = "0,00"
        Me.lblSomaVerbasSim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbasSim.TextDetached = True
        Me.lblSomaVerbasSim.Value = "0"
        Me.lblSomaVerbasSim.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label5
        '
        Me.C1Label5.AutoSize = True
        Me.C1Label5.BackColor = System.Drawing.Color.Transparent
        Me.C1Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label5.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label5.ForeColor = System.Drawing.Color.Black
        Me.C1Label5.Location = New System.Drawing.Point(135, 24)
        Me.C1Label5.Name = "C1Label5"
        Me.C1Label5.Size = New System.Drawing.Size(69, 12)
        Me.C1Label5.TabIndex = 154
        Me.C1Label5.Tag = Nothing
        Me.C1Label5.Text = "Valor Total:"
        Me.C1Label5.TextDetached = True
        Me.C1Label5.Value = "Valor Total"
        '
        'C1Label6
        '
        Me.C1Label6.AutoSize = True
        Me.C1Label6.BackColor = System.Drawing.Color.Transparent
        Me.C1Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label6.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label6.ForeColor = System.Drawing.Color.Black
        Me.C1Label6.Location = New System.Drawing.Point(6, 24)
        Me.C1Label6.Name = "C1Label6"
        Me.C1Label6.Size = New System.Drawing.Size(76, 12)
        Me.C1Label6.TabIndex = 153
        Me.C1Label6.Tag = Nothing
        Me.C1Label6.Text = "Qtd. Verbas:"
        Me.C1Label6.TextDetached = True
        Me.C1Label6.Value = "Qtd. Verbas:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSomaNao)
        Me.GroupBox2.Controls.Add(Me.lblSomaVerbasNao)
        Me.GroupBox2.Controls.Add(Me.C1Label9)
        Me.GroupBox2.Controls.Add(Me.C1Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(335, 552)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(308, 49)
        Me.GroupBox2.TabIndex = 199
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Verbas Objetivo Não Alcançado"
        '
        'lblSomaNao
        '
        Me.lblSomaNao.BackColor = System.Drawing.Color.LightCoral
        Me.lblSomaNao.BorderColor = System.Drawing.Color.LightCoral
        Me.lblSomaNao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaNao.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaNao.ForeColor = System.Drawing.Color.Black
        Me.lblSomaNao.Location = New System.Drawing.Point(82, 20)
        Me.lblSomaNao.Name = "lblSomaNao"
        Me.lblSomaNao.Size = New System.Drawing.Size(47, 22)
        Me.lblSomaNao.TabIndex = 152
        Me.lblSomaNao.Tag = Nothing
        Me.lblSomaNao.Text = "0"
        Me.lblSomaNao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaNao.TextDetached = True
        Me.lblSomaNao.Value = "0"
        Me.lblSomaNao.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaVerbasNao
        '
        Me.lblSomaVerbasNao.BackColor = System.Drawing.Color.LightCoral
        Me.lblSomaVerbasNao.BorderColor = System.Drawing.Color.LightCoral
        Me.lblSomaVerbasNao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaVerbasNao.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbasNao.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbasNao.Location = New System.Drawing.Point(202, 20)
        Me.lblSomaVerbasNao.Name = "lblSomaVerbasNao"
        Me.lblSomaVerbasNao.Size = New System.Drawing.Size(100, 22)
        Me.lblSomaVerbasNao.TabIndex = 151
        Me.lblSomaVerbasNao.Tag = Nothing
        Me.lblSomaVerbasNao.Text = "0,00"
        Me.lblSomaVerbasNao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbasNao.TextDetached = True
        Me.lblSomaVerbasNao.Value = "0"
        Me.lblSomaVerbasNao.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label9
        '
        Me.C1Label9.AutoSize = True
        Me.C1Label9.BackColor = System.Drawing.Color.Transparent
        Me.C1Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label9.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label9.ForeColor = System.Drawing.Color.Black
        Me.C1Label9.Location = New System.Drawing.Point(133, 24)
        Me.C1Label9.Name = "C1Label9"
        Me.C1Label9.Size = New System.Drawing.Size(69, 12)
        Me.C1Label9.TabIndex = 154
        Me.C1Label9.Tag = Nothing
        Me.C1Label9.Text = "Valor Total:"
        Me.C1Label9.TextDetached = True
        Me.C1Label9.Value = "Valor Total"
        '
        'C1Label10
        '
        Me.C1Label10.AutoSize = True
        Me.C1Label10.BackColor = System.Drawing.Color.Transparent
        Me.C1Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label10.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label10.ForeColor = System.Drawing.Color.Black
        Me.C1Label10.Location = New System.Drawing.Point(6, 24)
        Me.C1Label10.Name = "C1Label10"
        Me.C1Label10.Size = New System.Drawing.Size(76, 12)
        Me.C1Label10.TabIndex = 153
        Me.C1Label10.Tag = Nothing
        Me.C1Label10.Text = "Qtd. Verbas:"
        Me.C1Label10.TextDetached = True
        Me.C1Label10.Value = "Qtd. Verbas:"
        '
        'pnColunas
        '
        Me.pnColunas.Controls.Add(Me.lstColunas)
        Me.pnColunas.Controls.Add(Me.btnSairConfigColunas)
        Me.pnColunas.Location = New System.Drawing.Point(0, 90)
        Me.pnColunas.Name = "pnColunas"
        Me.pnColunas.Size = New System.Drawing.Size(287, 406)
        Me.pnColunas.TabIndex = 201
        Me.pnColunas.Visible = False
        '
        'lstColunas
        '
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
        Me.lstColunas.PreviewInfo.ZoomFactor = 75.0R
        Me.lstColunas.PrintInfo.PageSettings = CType(resources.GetObject("lstColunas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstColunas.PropBag = resources.GetString("lstColunas.PropBag")
        Me.lstColunas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstColunas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstColunas.ShowHeaderCheckBox = False
        Me.lstColunas.Size = New System.Drawing.Size(273, 353)
        Me.lstColunas.TabIndex = 191
        '
        'btnSairConfigColunas
        '
        Me.btnSairConfigColunas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSairConfigColunas.Image = Global.CYVELIA.My.Resources.Resources.logout1
        Me.btnSairConfigColunas.Location = New System.Drawing.Point(166, 368)
        Me.btnSairConfigColunas.Name = "btnSairConfigColunas"
        Me.btnSairConfigColunas.Size = New System.Drawing.Size(114, 31)
        Me.btnSairConfigColunas.TabIndex = 19
        Me.btnSairConfigColunas.Text = "&Sair"
        Me.btnSairConfigColunas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSairConfigColunas.UseVisualStyleBackColor = True
        Me.btnSairConfigColunas.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSairConfigColunas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lstImprimeVerbas
        '
        Me.lstImprimeVerbas.FormattingEnabled = True
        Me.lstImprimeVerbas.Items.AddRange(New Object() {"Imprimir de A a Z (Internos)", "Protocolo em Excel (Supervisores)", "Cancelar"})
        Me.lstImprimeVerbas.Location = New System.Drawing.Point(816, 565)
        Me.lstImprimeVerbas.Name = "lstImprimeVerbas"
        Me.lstImprimeVerbas.Size = New System.Drawing.Size(178, 43)
        Me.lstImprimeVerbas.TabIndex = 202
        Me.lstImprimeVerbas.Visible = False
        '
        'chSelecionarTodos
        '
        Me.chSelecionarTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSelecionarTodos.ForeColor = System.Drawing.Color.Black
        Me.chSelecionarTodos.Location = New System.Drawing.Point(559, 63)
        Me.chSelecionarTodos.Name = "chSelecionarTodos"
        Me.chSelecionarTodos.Size = New System.Drawing.Size(128, 18)
        Me.chSelecionarTodos.TabIndex = 216
        Me.chSelecionarTodos.Text = "Selecionar Todos"
        Me.chSelecionarTodos.UseVisualStyleBackColor = True
        '
        'txtCodRCA
        '
        Me.txtCodRCA.AutoSize = False
        Me.txtCodRCA.BackColor = System.Drawing.Color.White
        Me.txtCodRCA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodRCA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodRCA.Location = New System.Drawing.Point(305, 18)
        Me.txtCodRCA.Name = "txtCodRCA"
        Me.txtCodRCA.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodRCA.Size = New System.Drawing.Size(61, 22)
        Me.txtCodRCA.TabIndex = 217
        Me.txtCodRCA.Tag = Nothing
        Me.txtCodRCA.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtCodRCA.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'cmbCodSupervisor
        '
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
        Me.cmbCodSupervisor.Location = New System.Drawing.Point(8, 18)
        Me.cmbCodSupervisor.MatchEntryTimeout = CType(2000, Long)
        Me.cmbCodSupervisor.MaxDropDownItems = CType(5, Short)
        Me.cmbCodSupervisor.MaxLength = 32767
        Me.cmbCodSupervisor.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbCodSupervisor.Name = "cmbCodSupervisor"
        Me.cmbCodSupervisor.PropBag = resources.GetString("cmbCodSupervisor.PropBag")
        Me.cmbCodSupervisor.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbCodSupervisor.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbCodSupervisor.Size = New System.Drawing.Size(182, 22)
        Me.cmbCodSupervisor.TabIndex = 215
        Me.cmbCodSupervisor.Text = "TODOS"
        Me.cmbCodSupervisor.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Supervisor:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdSelecaoSimples)
        Me.GroupBox3.Controls.Add(Me.RdSelecaoMultipla)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox3.Location = New System.Drawing.Point(956, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(148, 40)
        Me.GroupBox3.TabIndex = 212
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Seleção"
        '
        'rdSelecaoSimples
        '
        Me.rdSelecaoSimples.AutoSize = True
        Me.rdSelecaoSimples.Checked = True
        Me.rdSelecaoSimples.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSelecaoSimples.ForeColor = System.Drawing.Color.Black
        Me.rdSelecaoSimples.Location = New System.Drawing.Point(6, 15)
        Me.rdSelecaoSimples.Name = "rdSelecaoSimples"
        Me.rdSelecaoSimples.Size = New System.Drawing.Size(70, 17)
        Me.rdSelecaoSimples.TabIndex = 32
        Me.rdSelecaoSimples.TabStop = True
        Me.rdSelecaoSimples.Text = "Simples"
        Me.rdSelecaoSimples.UseVisualStyleBackColor = True
        '
        'RdSelecaoMultipla
        '
        Me.RdSelecaoMultipla.AutoSize = True
        Me.RdSelecaoMultipla.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelecaoMultipla.ForeColor = System.Drawing.Color.Black
        Me.RdSelecaoMultipla.Location = New System.Drawing.Point(77, 15)
        Me.RdSelecaoMultipla.Name = "RdSelecaoMultipla"
        Me.RdSelecaoMultipla.Size = New System.Drawing.Size(68, 17)
        Me.RdSelecaoMultipla.TabIndex = 33
        Me.RdSelecaoMultipla.Text = "Múltipla"
        Me.RdSelecaoMultipla.UseVisualStyleBackColor = True
        '
        'cmbTipoVerba
        '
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
        Me.cmbTipoVerba.Location = New System.Drawing.Point(193, 18)
        Me.cmbTipoVerba.MatchEntryTimeout = CType(2000, Long)
        Me.cmbTipoVerba.MaxDropDownItems = CType(5, Short)
        Me.cmbTipoVerba.MaxLength = 32767
        Me.cmbTipoVerba.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbTipoVerba.Name = "cmbTipoVerba"
        Me.cmbTipoVerba.PropBag = resources.GetString("cmbTipoVerba.PropBag")
        Me.cmbTipoVerba.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbTipoVerba.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbTipoVerba.Size = New System.Drawing.Size(109, 22)
        Me.cmbTipoVerba.TabIndex = 213
        Me.cmbTipoVerba.Text = "TODOS"
        Me.cmbTipoVerba.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rdReprovados)
        Me.GroupBox5.Controls.Add(Me.rdPendentes)
        Me.GroupBox5.Controls.Add(Me.rdAprovados)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox5.Location = New System.Drawing.Point(669, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(281, 40)
        Me.GroupBox5.TabIndex = 211
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Status das Verbas"
        '
        'rdReprovados
        '
        Me.rdReprovados.AutoSize = True
        Me.rdReprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdReprovados.ForeColor = System.Drawing.Color.Black
        Me.rdReprovados.Location = New System.Drawing.Point(184, 15)
        Me.rdReprovados.Name = "rdReprovados"
        Me.rdReprovados.Size = New System.Drawing.Size(93, 17)
        Me.rdReprovados.TabIndex = 34
        Me.rdReprovados.Text = "Reprovados"
        Me.rdReprovados.UseVisualStyleBackColor = True
        '
        'rdPendentes
        '
        Me.rdPendentes.AutoSize = True
        Me.rdPendentes.Checked = True
        Me.rdPendentes.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPendentes.ForeColor = System.Drawing.Color.Black
        Me.rdPendentes.Location = New System.Drawing.Point(6, 15)
        Me.rdPendentes.Name = "rdPendentes"
        Me.rdPendentes.Size = New System.Drawing.Size(84, 17)
        Me.rdPendentes.TabIndex = 32
        Me.rdPendentes.TabStop = True
        Me.rdPendentes.Text = "Pendentes"
        Me.rdPendentes.UseVisualStyleBackColor = True
        '
        'rdAprovados
        '
        Me.rdAprovados.AutoSize = True
        Me.rdAprovados.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAprovados.ForeColor = System.Drawing.Color.Black
        Me.rdAprovados.Location = New System.Drawing.Point(96, 15)
        Me.rdAprovados.Name = "rdAprovados"
        Me.rdAprovados.Size = New System.Drawing.Size(86, 17)
        Me.rdAprovados.TabIndex = 33
        Me.rdAprovados.Text = "Aprovados"
        Me.rdAprovados.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(368, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 210
        Me.Label4.Text = "Cliente:"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.AutoSize = False
        Me.txtCodCliente.BackColor = System.Drawing.Color.White
        Me.txtCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.Location = New System.Drawing.Point(369, 18)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(61, 22)
        Me.txtCodCliente.TabIndex = 203
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtCodCliente.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(543, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "à"
        '
        'txtDataFim
        '
        Me.txtDataFim.AllowSpinLoop = False
        Me.txtDataFim.AutoSize = False
        Me.txtDataFim.BackColor = System.Drawing.Color.White
        Me.txtDataFim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataFim.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtDataFim.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDataFim.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataFim.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataFim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFim.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.txtDataFim.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtDataFim.Location = New System.Drawing.Point(559, 18)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Size = New System.Drawing.Size(106, 22)
        Me.txtDataFim.TabIndex = 206
        Me.txtDataFim.Tag = Nothing
        Me.txtDataFim.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtDataFim.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtDataFim.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtDataIni
        '
        Me.txtDataIni.AllowSpinLoop = False
        Me.txtDataIni.AutoSize = False
        Me.txtDataIni.BackColor = System.Drawing.Color.White
        Me.txtDataIni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataIni.Calendar.CurrentCulture = New System.Globalization.CultureInfo("pt-BR")
        Me.txtDataIni.Calendar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDataIni.Calendar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataIni.Calendar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtDataIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataIni.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.txtDataIni.ImagePadding = New System.Windows.Forms.Padding(0)
        Me.txtDataIni.Location = New System.Drawing.Point(435, 18)
        Me.txtDataIni.Name = "txtDataIni"
        Me.txtDataIni.Size = New System.Drawing.Size(106, 22)
        Me.txtDataIni.TabIndex = 205
        Me.txtDataIni.Tag = Nothing
        Me.txtDataIni.Value = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.txtDataIni.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtDataIni.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(434, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "Período:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(303, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 207
        Me.Label9.Text = "RCA:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(190, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 204
        Me.Label5.Text = "Tipo de Verba:"
        '
        'gpSelecionadas
        '
        Me.gpSelecionadas.Controls.Add(Me.lblSomaVerbasSel)
        Me.gpSelecionadas.Controls.Add(Me.C1Label3)
        Me.gpSelecionadas.Controls.Add(Me.lblSomaQtdSel)
        Me.gpSelecionadas.Controls.Add(Me.C1Label4)
        Me.gpSelecionadas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpSelecionadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gpSelecionadas.Location = New System.Drawing.Point(653, 552)
        Me.gpSelecionadas.Name = "gpSelecionadas"
        Me.gpSelecionadas.Size = New System.Drawing.Size(316, 49)
        Me.gpSelecionadas.TabIndex = 218
        Me.gpSelecionadas.TabStop = False
        Me.gpSelecionadas.Text = "Selecionadas"
        Me.gpSelecionadas.Visible = False
        '
        'lblSomaVerbasSel
        '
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
        '
        'C1Label3
        '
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
        '
        'lblSomaQtdSel
        '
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
        '
        'C1Label4
        '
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
        '
        'cmbCodIndustria
        '
        Me.cmbCodIndustria.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbCodIndustria.AllowColSelect = True
        Me.cmbCodIndustria.AlternatingRows = True
        Me.cmbCodIndustria.AutoSize = False
        Me.cmbCodIndustria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbCodIndustria.Caption = ""
        Me.cmbCodIndustria.CaptionHeight = 17
        Me.cmbCodIndustria.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbCodIndustria.ColumnCaptionHeight = 17
        Me.cmbCodIndustria.ColumnFooterHeight = 17
        Me.cmbCodIndustria.ColumnHeaders = False
        Me.cmbCodIndustria.ColumnWidth = 100
        Me.cmbCodIndustria.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbCodIndustria.ContentHeight = 18
        Me.cmbCodIndustria.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbCodIndustria.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbCodIndustria.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbCodIndustria.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodIndustria.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCodIndustria.Images.Add(CType(resources.GetObject("cmbCodIndustria.Images"), System.Drawing.Image))
        Me.cmbCodIndustria.ItemHeight = 15
        Me.cmbCodIndustria.Location = New System.Drawing.Point(8, 59)
        Me.cmbCodIndustria.MatchEntryTimeout = CType(2000, Long)
        Me.cmbCodIndustria.MaxDropDownItems = CType(5, Short)
        Me.cmbCodIndustria.MaxLength = 32767
        Me.cmbCodIndustria.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbCodIndustria.Name = "cmbCodIndustria"
        Me.cmbCodIndustria.PropBag = resources.GetString("cmbCodIndustria.PropBag")
        Me.cmbCodIndustria.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbCodIndustria.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbCodIndustria.Size = New System.Drawing.Size(533, 22)
        Me.cmbCodIndustria.TabIndex = 220
        Me.cmbCodIndustria.Text = "TODOS"
        Me.cmbCodIndustria.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 219
        Me.Label3.Text = "Industria"
        '
        'frmSelVerbasPendentesAprovacaoAutomatica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1294, 651)
        Me.Controls.Add(Me.cmbCodIndustria)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstImprimeVerbas)
        Me.Controls.Add(Me.gpSelecionadas)
        Me.Controls.Add(Me.chSelecionarTodos)
        Me.Controls.Add(Me.txtCodRCA)
        Me.Controls.Add(Me.cmbCodSupervisor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmbTipoVerba)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDataFim)
        Me.Controls.Add(Me.txtDataIni)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnColunas)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnCarregando)
        Me.Controls.Add(Me.lstVerbas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelVerbasPendentesAprovacaoAutomatica"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Verbas"
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pnCarregando.ResumeLayout(False)
        Me.pnCarregando.PerformLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnImprimir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSincronizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAprovar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.lblSomaSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbasSim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.lblSomaNao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbasNao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnColunas.ResumeLayout(False)
        CType(Me.lstColunas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSairConfigColunas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodRCA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCodSupervisor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.cmbTipoVerba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataIni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpSelecionadas.ResumeLayout(False)
        Me.gpSelecionadas.PerformLayout()
        CType(Me.lblSomaVerbasSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaQtdSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCodIndustria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
