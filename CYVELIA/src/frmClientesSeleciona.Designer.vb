<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientesSeleciona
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientesSeleciona))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnLimparLista = New C1.Win.C1Input.C1Button()
        Me.btnAdicionar = New C1.Win.C1Input.C1Button()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRazaoSocial = New C1.Win.C1Input.C1TextBox()
        Me.btnPesquisar = New C1.Win.C1Input.C1Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnCarregando = New System.Windows.Forms.Panel()
        Me.lblAguarde = New System.Windows.Forms.Label()
        Me.picRelogio = New System.Windows.Forms.PictureBox()
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.lstClientes = New C1.Win.C1List.C1List()
        Me.Panel2.SuspendLayout()
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAdicionar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCarregando.SuspendLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnLimparLista)
        Me.Panel2.Controls.Add(Me.btnAdicionar)
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnAtualizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 418)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(795, 44)
        Me.Panel2.TabIndex = 15
        '
        'btnLimparLista
        '
        Me.btnLimparLista.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparLista.Image = My.Resources.Resources.eraser
        Me.btnLimparLista.Location = New System.Drawing.Point(208, 7)
        Me.btnLimparLista.Name = "btnLimparLista"
        Me.btnLimparLista.Size = New System.Drawing.Size(118, 31)
        Me.btnLimparLista.TabIndex = 173
        Me.btnLimparLista.Text = "Limpar Lista"
        Me.btnLimparLista.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimparLista.UseVisualStyleBackColor = True
        Me.btnLimparLista.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnLimparLista.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdicionar.Image = My.Resources.Resources.icon_add
        Me.btnAdicionar.Location = New System.Drawing.Point(119, 7)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(83, 31)
        Me.btnAdicionar.TabIndex = 19
        Me.btnAdicionar.Text = "Incluir"
        Me.btnAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdicionar.UseVisualStyleBackColor = True
        Me.btnAdicionar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAdicionar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete
        Me.btnSair.Location = New System.Drawing.Point(700, 7)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(83, 31)
        Me.btnSair.TabIndex = 18
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.repeat
        Me.btnAtualizar.Location = New System.Drawing.Point(12, 7)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(101, 31)
        Me.btnAtualizar.TabIndex = 16
        Me.btnAtualizar.Text = "Selecionar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Cód. Cliente:"
        '
        'txtCodCliente
        '
        Me.txtCodCliente.AutoSize = False
        Me.txtCodCliente.BackColor = System.Drawing.Color.White
        Me.txtCodCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodCliente.Location = New System.Drawing.Point(12, 25)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(112, 23)
        Me.txtCodCliente.TabIndex = 16
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtCodCliente.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(131, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Razão Social:"
        '
        'txtRazaoSocial
        '
        Me.txtRazaoSocial.AutoSize = False
        Me.txtRazaoSocial.BackColor = System.Drawing.Color.White
        Me.txtRazaoSocial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRazaoSocial.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.Location = New System.Drawing.Point(134, 25)
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRazaoSocial.Size = New System.Drawing.Size(364, 23)
        Me.txtRazaoSocial.TabIndex = 18
        Me.txtRazaoSocial.Tag = Nothing
        Me.txtRazaoSocial.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Middle
        Me.txtRazaoSocial.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnPesquisar
        '
        Me.btnPesquisar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPesquisar.Location = New System.Drawing.Point(504, 25)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.Size = New System.Drawing.Size(74, 23)
        Me.btnPesquisar.TabIndex = 20
        Me.btnPesquisar.Text = "Pesquisar"
        Me.btnPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPesquisar.UseVisualStyleBackColor = True
        Me.btnPesquisar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnPesquisar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 403)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(598, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Atenção: Essa lista trás os últimos 100 clientes cadastrados. Digite o Código ou " &
    "Razão social para buscar!"
        '
        'pnCarregando
        '
        Me.pnCarregando.Controls.Add(Me.lblAguarde)
        Me.pnCarregando.Controls.Add(Me.picRelogio)
        Me.pnCarregando.Location = New System.Drawing.Point(182, 179)
        Me.pnCarregando.Name = "pnCarregando"
        Me.pnCarregando.Size = New System.Drawing.Size(431, 62)
        Me.pnCarregando.TabIndex = 165
        Me.pnCarregando.Visible = False
        '
        'lblAguarde
        '
        Me.lblAguarde.AutoSize = True
        Me.lblAguarde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.Location = New System.Drawing.Point(90, 25)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(284, 13)
        Me.lblAguarde.TabIndex = 28
        Me.lblAguarde.Text = "Aguarde... São muito clientes para listar aqui =)"
        '
        'picRelogio
        '
        Me.picRelogio.Image = My.Resources.Resources.clock
        Me.picRelogio.Location = New System.Drawing.Point(56, 16)
        Me.picRelogio.Name = "picRelogio"
        Me.picRelogio.Size = New System.Drawing.Size(32, 32)
        Me.picRelogio.TabIndex = 27
        Me.picRelogio.TabStop = False
        '
        'lblSomaQtd
        '
        Me.lblSomaQtd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(714, 390)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(69, 22)
        Me.lblSomaQtd.TabIndex = 166
        Me.lblSomaQtd.Tag = Nothing
        Me.lblSomaQtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtd.Value = "0"
        Me.lblSomaQtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1Label1
        '
        Me.C1Label1.AutoSize = True
        Me.C1Label1.BackColor = System.Drawing.Color.Transparent
        Me.C1Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label1.ForeColor = System.Drawing.Color.Black
        Me.C1Label1.Location = New System.Drawing.Point(633, 394)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(83, 12)
        Me.C1Label1.TabIndex = 167
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Qtd. Clientes:"
        Me.C1Label1.TextDetached = True
        Me.C1Label1.Value = "Qtd. Clientes:"
        '
        'lstClientes
        '
        Me.lstClientes.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstClientes.AlternatingRows = True
        Me.lstClientes.BackColor = System.Drawing.Color.Silver
        Me.lstClientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstClientes.ColumnCaptionHeight = 17
        Me.lstClientes.ColumnFooterHeight = 17
        Me.lstClientes.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstClientes.Images.Add(CType(resources.GetObject("lstClientes.Images"), System.Drawing.Image))
        Me.lstClientes.ItemHeight = 16
        Me.lstClientes.Location = New System.Drawing.Point(0, 58)
        Me.lstClientes.MatchEntryTimeout = CType(2000, Long)
        Me.lstClientes.Name = "lstClientes"
        '
        '
        '
        Me.lstClientes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstClientes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstClientes.PreviewInfo.ZoomFactor = 75.0R
        Me.lstClientes.PrintInfo.PageSettings = CType(resources.GetObject("lstClientes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstClientes.PropBag = resources.GetString("lstClientes.PropBag")
        Me.lstClientes.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstClientes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstClientes.ShowHeaderCheckBox = False
        Me.lstClientes.Size = New System.Drawing.Size(795, 326)
        Me.lstClientes.TabIndex = 172
        Me.lstClientes.Text = "C1List1"
        '
        'frmClientesSeleciona
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(795, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSomaQtd)
        Me.Controls.Add(Me.C1Label1)
        Me.Controls.Add(Me.pnCarregando)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnPesquisar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRazaoSocial)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCodCliente)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstClientes)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmClientesSeleciona"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleciona Clientes"
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnLimparLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAdicionar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCarregando.ResumeLayout(False)
        Me.pnCarregando.PerformLayout()
        CType(Me.picRelogio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnAdicionar As C1.Win.C1Input.C1Button
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCodCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtRazaoSocial As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnPesquisar As C1.Win.C1Input.C1Button
    Friend WithEvents Label3 As Label
    Friend WithEvents pnCarregando As Panel
    Friend WithEvents lblAguarde As Label
    Friend WithEvents picRelogio As PictureBox
    Friend WithEvents lblSomaQtd As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
    Friend WithEvents lstClientes As C1.Win.C1List.C1List
    Friend WithEvents btnLimparLista As C1.Win.C1Input.C1Button
End Class
