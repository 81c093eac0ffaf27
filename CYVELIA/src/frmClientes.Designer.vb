<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnGravar = New C1.Win.C1Input.C1Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbBanco = New C1.Win.C1List.C1Combo()
        Me.picAdicionaCliente = New System.Windows.Forms.PictureBox()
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
        Me.txtCodCliente = New C1.Win.C1Input.C1TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdicionaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnGravar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 315)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(278, 49)
        Me.Panel2.TabIndex = 22
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.logout1
        Me.btnSair.Location = New System.Drawing.Point(195, 10)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(71, 30)
        Me.btnSair.TabIndex = 8
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnGravar
        '
        Me.btnGravar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Image = My.Resources.Resources.save_16
        Me.btnGravar.Location = New System.Drawing.Point(8, 10)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(82, 30)
        Me.btnGravar.TabIndex = 7
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGravar.UseVisualStyleBackColor = True
        Me.btnGravar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnGravar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbBanco)
        Me.GroupBox1.Controls.Add(Me.picAdicionaCliente)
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
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.GroupBox1.Location = New System.Drawing.Point(12, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(254, 292)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados do Cliente"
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
        Me.cmbBanco.Images.Add(CType(resources.GetObject("cmbBanco.Images"), System.Drawing.Image))
        Me.cmbBanco.ItemHeight = 15
        Me.cmbBanco.Location = New System.Drawing.Point(7, 201)
        Me.cmbBanco.MatchEntryTimeout = CType(2000, Long)
        Me.cmbBanco.MaxDropDownItems = CType(5, Short)
        Me.cmbBanco.MaxLength = 32767
        Me.cmbBanco.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.PropBag = resources.GetString("cmbBanco.PropBag")
        Me.cmbBanco.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbBanco.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbBanco.Size = New System.Drawing.Size(204, 25)
        Me.cmbBanco.TabIndex = 4
        Me.cmbBanco.Text = "ESCOLHA"
        Me.cmbBanco.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'picAdicionaCliente
        '
        Me.picAdicionaCliente.Image = My.Resources.Resources._678092_sign_add_128
        Me.picAdicionaCliente.Location = New System.Drawing.Point(217, 201)
        Me.picAdicionaCliente.Name = "picAdicionaCliente"
        Me.picAdicionaCliente.Size = New System.Drawing.Size(27, 27)
        Me.picAdicionaCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAdicionaCliente.TabIndex = 26
        Me.picAdicionaCliente.TabStop = False
        Me.picAdicionaCliente.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(117, 236)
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
        Me.txtConta.Location = New System.Drawing.Point(120, 253)
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtConta.Size = New System.Drawing.Size(124, 25)
        Me.txtConta.TabIndex = 6
        Me.txtConta.Tag = Nothing
        Me.txtConta.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 236)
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
        Me.txtAgencia.Location = New System.Drawing.Point(7, 253)
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtAgencia.Size = New System.Drawing.Size(107, 25)
        Me.txtAgencia.TabIndex = 5
        Me.txtAgencia.Tag = Nothing
        Me.txtAgencia.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 185)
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
        Me.Label3.Location = New System.Drawing.Point(4, 136)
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
        Me.txtCNPJ.Location = New System.Drawing.Point(7, 151)
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCNPJ.Size = New System.Drawing.Size(237, 25)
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
        Me.Label2.Location = New System.Drawing.Point(4, 82)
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
        Me.txtRazaoSocial.Location = New System.Drawing.Point(7, 98)
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRazaoSocial.Size = New System.Drawing.Size(237, 25)
        Me.txtRazaoSocial.TabIndex = 2
        Me.txtRazaoSocial.Tag = Nothing
        Me.txtRazaoSocial.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 29)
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
        Me.txtCodCliente.Location = New System.Drawing.Point(7, 46)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 25)
        Me.txtCodCliente.TabIndex = 1
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Crimson
        Me.Label13.Location = New System.Drawing.Point(33, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(211, 12)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "* Todos os campos são obrigatórios "
        '
        'frmClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(278, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cadastrar Clientes"
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdicionaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnGravar As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtConta As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtAgencia As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCNPJ As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtRazaoSocial As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCodCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents picAdicionaCliente As PictureBox
    Friend WithEvents cmbBanco As C1.Win.C1List.C1Combo
End Class
