<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerbasNaoIdentificadas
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVerbasNaoIdentificadas))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label()
        Me.lblSomaVerbas = New C1.Win.C1Input.C1Label()
        Me.C1Label2 = New C1.Win.C1Input.C1Label()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnVisualizarPDF = New System.Windows.Forms.Button()
        Me.lstNaoIdentificados = New System.Windows.Forms.DataGridView()
        Me.BtnSelecionarComprovantes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtClienteNaoIdentificados = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCNPJ = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.BtnIdentificarVerbas = New System.Windows.Forms.Button()
        Me.BtnFechar = New System.Windows.Forms.Button()
        Me.BtnSelecionarVerbas = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdAzul = New System.Windows.Forms.RadioButton()
        Me.rdVerde = New System.Windows.Forms.RadioButton()
        Me.rdTodos = New System.Windows.Forms.RadioButton()
        Me.lblSomaQtdFiltro = New C1.Win.C1Input.C1Label()
        Me.lblSomaVerbasFiltro = New C1.Win.C1Input.C1Label()
        Me.txtDias = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.C1Label8 = New C1.Win.C1Input.C1Label()
        Me.txtValorVerba = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.C1Label9 = New C1.Win.C1Input.C1Label()
        Me.txtCliente = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstVerbas = New System.Windows.Forms.DataGridView()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.lstNaoIdentificados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.lblSomaQtdFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaVerbasFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSomaQtd
        '
        Me.lblSomaQtd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.Maroon
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(261, 451)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(60, 22)
        Me.lblSomaQtd.TabIndex = 152
        Me.lblSomaQtd.Tag = Nothing
        Me.lblSomaQtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtd.Value = "0"
        Me.lblSomaQtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaVerbas
        '
        Me.lblSomaVerbas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaVerbas.BorderColor = System.Drawing.Color.Maroon
        Me.lblSomaVerbas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSomaVerbas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbas.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbas.Location = New System.Drawing.Point(324, 451)
        Me.lblSomaVerbas.Name = "lblSomaVerbas"
        Me.lblSomaVerbas.Size = New System.Drawing.Size(126, 22)
        Me.lblSomaVerbas.TabIndex = 151
        Me.lblSomaVerbas.Tag = Nothing
        Me.lblSomaVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.C1Label2.Location = New System.Drawing.Point(324, 435)
        Me.C1Label2.Name = "C1Label2"
        Me.C1Label2.Size = New System.Drawing.Size(64, 12)
        Me.C1Label2.TabIndex = 154
        Me.C1Label2.Tag = Nothing
        Me.C1Label2.Text = "Valor Total"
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
        Me.C1Label1.Location = New System.Drawing.Point(261, 435)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(29, 12)
        Me.C1Label1.TabIndex = 153
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Qtd."
        Me.C1Label1.TextDetached = True
        Me.C1Label1.Value = "Qtd. Verbas:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 13)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "Valor da Verba"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSomaQtd)
        Me.GroupBox1.Controls.Add(Me.lblSomaVerbas)
        Me.GroupBox1.Controls.Add(Me.C1Label2)
        Me.GroupBox1.Controls.Add(Me.C1Label1)
        Me.GroupBox1.Controls.Add(Me.BtnVisualizarPDF)
        Me.GroupBox1.Controls.Add(Me.lstNaoIdentificados)
        Me.GroupBox1.Controls.Add(Me.BtnSelecionarComprovantes)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtClienteNaoIdentificados)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 518)
        Me.GroupBox1.TabIndex = 209
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comprovantes Sem Identificação de Verba"
        '
        'BtnVisualizarPDF
        '
        Me.BtnVisualizarPDF.Image = Global.CYVELIA.My.Resources.Resources.note_book1
        Me.BtnVisualizarPDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVisualizarPDF.Location = New System.Drawing.Point(318, 476)
        Me.BtnVisualizarPDF.Name = "BtnVisualizarPDF"
        Me.BtnVisualizarPDF.Size = New System.Drawing.Size(132, 36)
        Me.BtnVisualizarPDF.TabIndex = 2
        Me.BtnVisualizarPDF.Text = "Visualizar PDF"
        Me.BtnVisualizarPDF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnVisualizarPDF.UseVisualStyleBackColor = True
        '
        'lstNaoIdentificados
        '
        Me.lstNaoIdentificados.BackgroundColor = System.Drawing.Color.White
        Me.lstNaoIdentificados.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstNaoIdentificados.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.lstNaoIdentificados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstNaoIdentificados.EnableHeadersVisualStyles = False
        Me.lstNaoIdentificados.GridColor = System.Drawing.Color.White
        Me.lstNaoIdentificados.Location = New System.Drawing.Point(6, 61)
        Me.lstNaoIdentificados.Name = "lstNaoIdentificados"
        Me.lstNaoIdentificados.RowHeadersVisible = False
        Me.lstNaoIdentificados.Size = New System.Drawing.Size(444, 369)
        Me.lstNaoIdentificados.TabIndex = 219
        '
        'BtnSelecionarComprovantes
        '
        Me.BtnSelecionarComprovantes.Image = Global.CYVELIA.My.Resources.Resources.search
        Me.BtnSelecionarComprovantes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSelecionarComprovantes.Location = New System.Drawing.Point(6, 476)
        Me.BtnSelecionarComprovantes.Name = "BtnSelecionarComprovantes"
        Me.BtnSelecionarComprovantes.Size = New System.Drawing.Size(107, 36)
        Me.BtnSelecionarComprovantes.TabIndex = 1
        Me.BtnSelecionarComprovantes.Text = "Selecionar"
        Me.BtnSelecionarComprovantes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSelecionarComprovantes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Razão Social"
        '
        'txtClienteNaoIdentificados
        '
        Me.txtClienteNaoIdentificados.BackColor = System.Drawing.SystemColors.Window
        Me.txtClienteNaoIdentificados.Backcolor = System.Drawing.SystemColors.Window
        Me.txtClienteNaoIdentificados.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtClienteNaoIdentificados.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtClienteNaoIdentificados.Invalido = False
        Me.txtClienteNaoIdentificados.Location = New System.Drawing.Point(6, 38)
        Me.txtClienteNaoIdentificados.LostFocusColor = System.Drawing.Color.White
        Me.txtClienteNaoIdentificados.Name = "txtClienteNaoIdentificados"
        Me.txtClienteNaoIdentificados.Size = New System.Drawing.Size(444, 20)
        Me.txtClienteNaoIdentificados.TabIndex = 0
        Me.txtClienteNaoIdentificados.TipoValidacao = "Default"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtCNPJ)
        Me.GroupBox2.Controls.Add(Me.BtnIdentificarVerbas)
        Me.GroupBox2.Controls.Add(Me.BtnFechar)
        Me.GroupBox2.Controls.Add(Me.BtnSelecionarVerbas)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.lblSomaQtdFiltro)
        Me.GroupBox2.Controls.Add(Me.lblSomaVerbasFiltro)
        Me.GroupBox2.Controls.Add(Me.txtDias)
        Me.GroupBox2.Controls.Add(Me.C1Label8)
        Me.GroupBox2.Controls.Add(Me.txtValorVerba)
        Me.GroupBox2.Controls.Add(Me.C1Label9)
        Me.GroupBox2.Controls.Add(Me.txtCliente)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lstVerbas)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(469, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(614, 517)
        Me.GroupBox2.TabIndex = 213
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Verbas sem Comprovante"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(456, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 230
        Me.Label3.Text = "CNPJ"
        '
        'TxtCNPJ
        '
        Me.TxtCNPJ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCNPJ.Backcolor = System.Drawing.SystemColors.Window
        Me.TxtCNPJ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCNPJ.GotFocusColor = System.Drawing.Color.LightYellow
        Me.TxtCNPJ.Invalido = False
        Me.TxtCNPJ.Location = New System.Drawing.Point(457, 37)
        Me.TxtCNPJ.LostFocusColor = System.Drawing.Color.White
        Me.TxtCNPJ.Name = "TxtCNPJ"
        Me.TxtCNPJ.Size = New System.Drawing.Size(152, 20)
        Me.TxtCNPJ.TabIndex = 1
        Me.TxtCNPJ.TipoValidacao = "CNPJ"
        '
        'BtnIdentificarVerbas
        '
        Me.BtnIdentificarVerbas.Image = Global.CYVELIA.My.Resources.Resources.star_full
        Me.BtnIdentificarVerbas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIdentificarVerbas.Location = New System.Drawing.Point(182, 474)
        Me.BtnIdentificarVerbas.Name = "BtnIdentificarVerbas"
        Me.BtnIdentificarVerbas.Size = New System.Drawing.Size(215, 36)
        Me.BtnIdentificarVerbas.TabIndex = 5
        Me.BtnIdentificarVerbas.Text = "Identificar Verba Selecionada"
        Me.BtnIdentificarVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnIdentificarVerbas.UseVisualStyleBackColor = True
        Me.BtnIdentificarVerbas.Visible = False
        '
        'BtnFechar
        '
        Me.BtnFechar.Image = Global.CYVELIA.My.Resources.Resources.shut_down
        Me.BtnFechar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFechar.Location = New System.Drawing.Point(523, 474)
        Me.BtnFechar.Name = "BtnFechar"
        Me.BtnFechar.Size = New System.Drawing.Size(82, 36)
        Me.BtnFechar.TabIndex = 6
        Me.BtnFechar.Text = "Fechar"
        Me.BtnFechar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFechar.UseVisualStyleBackColor = True
        '
        'BtnSelecionarVerbas
        '
        Me.BtnSelecionarVerbas.Image = Global.CYVELIA.My.Resources.Resources.search
        Me.BtnSelecionarVerbas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSelecionarVerbas.Location = New System.Drawing.Point(6, 474)
        Me.BtnSelecionarVerbas.Name = "BtnSelecionarVerbas"
        Me.BtnSelecionarVerbas.Size = New System.Drawing.Size(115, 36)
        Me.BtnSelecionarVerbas.TabIndex = 4
        Me.BtnSelecionarVerbas.Text = "Selecionar"
        Me.BtnSelecionarVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSelecionarVerbas.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 225
        Me.Label7.Text = "Razão Social"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdAzul)
        Me.GroupBox3.Controls.Add(Me.rdVerde)
        Me.GroupBox3.Controls.Add(Me.rdTodos)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(7, 103)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(602, 43)
        Me.GroupBox3.TabIndex = 216
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtro Status"
        '
        'rdAzul
        '
        Me.rdAzul.Image = CType(resources.GetObject("rdAzul.Image"), System.Drawing.Image)
        Me.rdAzul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdAzul.Location = New System.Drawing.Point(244, 15)
        Me.rdAzul.Name = "rdAzul"
        Me.rdAzul.Size = New System.Drawing.Size(165, 25)
        Me.rdAzul.TabIndex = 3
        Me.rdAzul.Text = "Aprovado Marketing"
        Me.rdAzul.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.rdAzul.UseVisualStyleBackColor = True
        '
        'rdVerde
        '
        Me.rdVerde.Image = CType(resources.GetObject("rdVerde.Image"), System.Drawing.Image)
        Me.rdVerde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdVerde.Location = New System.Drawing.Point(74, 15)
        Me.rdVerde.Name = "rdVerde"
        Me.rdVerde.Size = New System.Drawing.Size(165, 25)
        Me.rdVerde.TabIndex = 2
        Me.rdVerde.Text = "Aprovado Supervisor"
        Me.rdVerde.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.rdVerde.UseVisualStyleBackColor = True
        '
        'rdTodos
        '
        Me.rdTodos.Checked = True
        Me.rdTodos.Location = New System.Drawing.Point(8, 15)
        Me.rdTodos.Name = "rdTodos"
        Me.rdTodos.Size = New System.Drawing.Size(68, 25)
        Me.rdTodos.TabIndex = 0
        Me.rdTodos.TabStop = True
        Me.rdTodos.Text = "Todos"
        Me.rdTodos.UseVisualStyleBackColor = True
        '
        'lblSomaQtdFiltro
        '
        Me.lblSomaQtdFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaQtdFiltro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtdFiltro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSomaQtdFiltro.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtdFiltro.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtdFiltro.Location = New System.Drawing.Point(419, 448)
        Me.lblSomaQtdFiltro.Name = "lblSomaQtdFiltro"
        Me.lblSomaQtdFiltro.Size = New System.Drawing.Size(60, 22)
        Me.lblSomaQtdFiltro.TabIndex = 152
        Me.lblSomaQtdFiltro.Tag = Nothing
        Me.lblSomaQtdFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtdFiltro.Value = "0"
        Me.lblSomaQtdFiltro.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaVerbasFiltro
        '
        Me.lblSomaVerbasFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSomaVerbasFiltro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaVerbasFiltro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSomaVerbasFiltro.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaVerbasFiltro.ForeColor = System.Drawing.Color.Black
        Me.lblSomaVerbasFiltro.Location = New System.Drawing.Point(482, 448)
        Me.lblSomaVerbasFiltro.Name = "lblSomaVerbasFiltro"
        Me.lblSomaVerbasFiltro.Size = New System.Drawing.Size(126, 22)
        Me.lblSomaVerbasFiltro.TabIndex = 151
        Me.lblSomaVerbasFiltro.Tag = Nothing
        Me.lblSomaVerbasFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaVerbasFiltro.Value = "0"
        Me.lblSomaVerbasFiltro.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtDias
        '
        Me.txtDias.BackColor = System.Drawing.SystemColors.Window
        Me.txtDias.Backcolor = System.Drawing.SystemColors.Window
        Me.txtDias.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDias.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtDias.Invalido = False
        Me.txtDias.Location = New System.Drawing.Point(160, 78)
        Me.txtDias.LostFocusColor = System.Drawing.Color.White
        Me.txtDias.MaxLength = 3
        Me.txtDias.Name = "txtDias"
        Me.txtDias.Size = New System.Drawing.Size(60, 20)
        Me.txtDias.TabIndex = 3
        Me.txtDias.TipoValidacao = "Numeros"
        '
        'C1Label8
        '
        Me.C1Label8.AutoSize = True
        Me.C1Label8.BackColor = System.Drawing.Color.Transparent
        Me.C1Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label8.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label8.ForeColor = System.Drawing.Color.Black
        Me.C1Label8.Location = New System.Drawing.Point(479, 432)
        Me.C1Label8.Name = "C1Label8"
        Me.C1Label8.Size = New System.Drawing.Size(64, 12)
        Me.C1Label8.TabIndex = 154
        Me.C1Label8.Tag = Nothing
        Me.C1Label8.Text = "Valor Total"
        Me.C1Label8.TextDetached = True
        Me.C1Label8.Value = "Valor Total"
        '
        'txtValorVerba
        '
        Me.txtValorVerba.BackColor = System.Drawing.SystemColors.Window
        Me.txtValorVerba.Backcolor = System.Drawing.SystemColors.Window
        Me.txtValorVerba.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtValorVerba.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtValorVerba.Invalido = False
        Me.txtValorVerba.Location = New System.Drawing.Point(7, 78)
        Me.txtValorVerba.LostFocusColor = System.Drawing.Color.White
        Me.txtValorVerba.Name = "txtValorVerba"
        Me.txtValorVerba.Size = New System.Drawing.Size(151, 20)
        Me.txtValorVerba.TabIndex = 2
        Me.txtValorVerba.TipoValidacao = "Moeda"
        '
        'C1Label9
        '
        Me.C1Label9.AutoSize = True
        Me.C1Label9.BackColor = System.Drawing.Color.Transparent
        Me.C1Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label9.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label9.ForeColor = System.Drawing.Color.Black
        Me.C1Label9.Location = New System.Drawing.Point(419, 432)
        Me.C1Label9.Name = "C1Label9"
        Me.C1Label9.Size = New System.Drawing.Size(29, 12)
        Me.C1Label9.TabIndex = 153
        Me.C1Label9.Tag = Nothing
        Me.C1Label9.Text = "Qtd."
        Me.C1Label9.TextDetached = True
        Me.C1Label9.Value = "Qtd. Verbas:"
        '
        'txtCliente
        '
        Me.txtCliente.BackColor = System.Drawing.SystemColors.Window
        Me.txtCliente.Backcolor = System.Drawing.SystemColors.Window
        Me.txtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCliente.GotFocusColor = System.Drawing.Color.LightYellow
        Me.txtCliente.Invalido = False
        Me.txtCliente.Location = New System.Drawing.Point(7, 37)
        Me.txtCliente.LostFocusColor = System.Drawing.Color.White
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(447, 20)
        Me.txtCliente.TabIndex = 0
        Me.txtCliente.TipoValidacao = "Default"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(157, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 215
        Me.Label1.Text = "Dias"
        '
        'lstVerbas
        '
        Me.lstVerbas.BackgroundColor = System.Drawing.Color.White
        Me.lstVerbas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.lstVerbas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.lstVerbas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstVerbas.EnableHeadersVisualStyles = False
        Me.lstVerbas.GridColor = System.Drawing.Color.White
        Me.lstVerbas.Location = New System.Drawing.Point(7, 152)
        Me.lstVerbas.Name = "lstVerbas"
        Me.lstVerbas.RowHeadersVisible = False
        Me.lstVerbas.Size = New System.Drawing.Size(602, 277)
        Me.lstVerbas.TabIndex = 224
        '
        'FrmVerbasNaoIdentificadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1088, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmVerbasNaoIdentificadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verbas Não Identificadas"
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.lstNaoIdentificados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.lblSomaQtdFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaVerbasFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblSomaQtd As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaVerbas As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label2 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
    Friend WithEvents Label13 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents lblSomaQtdFiltro As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaVerbasFiltro As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label8 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label9 As C1.Win.C1Input.C1Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents rdAzul As RadioButton
    Friend WithEvents rdVerde As RadioButton
    Friend WithEvents rdTodos As RadioButton
    Friend WithEvents lstNaoIdentificados As DataGridView
    Friend WithEvents txtClienteNaoIdentificados As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents txtCliente As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents txtValorVerba As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents txtDias As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents lstVerbas As DataGridView
    Friend WithEvents BtnSelecionarComprovantes As Button
    Friend WithEvents BtnVisualizarPDF As Button
    Friend WithEvents BtnFechar As Button
    Friend WithEvents BtnSelecionarVerbas As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnIdentificarVerbas As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtCNPJ As LanviVio.TalreNix.TextBoxTalreNix
End Class
