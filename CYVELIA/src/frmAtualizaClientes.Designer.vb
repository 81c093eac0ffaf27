<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAtualizaClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAtualizaClientes))
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtIE = New C1.Win.C1Input.C1TextBox()
        Me.cmbBanco = New C1.Win.C1List.C1Combo()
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
        Me.btnAtualizaEmailDigital = New C1.Win.C1Input.C1Button()
        Me.txtEmailClienteConf = New C1.Win.C1Input.C1TextBox()
        Me.txtEmailCliente = New C1.Win.C1Input.C1TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblVerbasDigitais = New System.Windows.Forms.Label()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        CType(Me.txtIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizaEmailDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailClienteConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(9, 151)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 27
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
        Me.txtIE.Location = New System.Drawing.Point(12, 166)
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtIE.Size = New System.Drawing.Size(237, 27)
        Me.txtIE.TabIndex = 19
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
        Me.cmbBanco.Location = New System.Drawing.Point(12, 214)
        Me.cmbBanco.MatchEntryTimeout = CType(2000, Long)
        Me.cmbBanco.MaxDropDownItems = CType(5, Short)
        Me.cmbBanco.MaxLength = 32767
        Me.cmbBanco.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.PropBag = resources.GetString("cmbBanco.PropBag")
        Me.cmbBanco.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbBanco.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbBanco.Size = New System.Drawing.Size(237, 25)
        Me.cmbBanco.TabIndex = 21
        Me.cmbBanco.Text = "SELECIONE O BANCO"
        Me.cmbBanco.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(122, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 26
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
        Me.txtConta.Location = New System.Drawing.Point(125, 261)
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtConta.Size = New System.Drawing.Size(124, 27)
        Me.txtConta.TabIndex = 24
        Me.txtConta.Tag = Nothing
        Me.txtConta.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(11, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 25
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
        Me.txtAgencia.Location = New System.Drawing.Point(12, 261)
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtAgencia.Size = New System.Drawing.Size(107, 27)
        Me.txtAgencia.TabIndex = 22
        Me.txtAgencia.Tag = Nothing
        Me.txtAgencia.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Banco:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 20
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
        Me.txtCNPJ.Location = New System.Drawing.Point(12, 116)
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCNPJ.Size = New System.Drawing.Size(237, 27)
        Me.txtCNPJ.TabIndex = 18
        Me.txtCNPJ.Tag = Nothing
        Me.txtCNPJ.Value = ""
        Me.txtCNPJ.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 16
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
        Me.txtRazaoSocial.Location = New System.Drawing.Point(12, 69)
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtRazaoSocial.Size = New System.Drawing.Size(237, 27)
        Me.txtRazaoSocial.TabIndex = 17
        Me.txtRazaoSocial.Tag = Nothing
        Me.txtRazaoSocial.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 14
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
        Me.txtCodCliente.Location = New System.Drawing.Point(11, 21)
        Me.txtCodCliente.Name = "txtCodCliente"
        Me.txtCodCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtCodCliente.Size = New System.Drawing.Size(108, 27)
        Me.txtCodCliente.TabIndex = 15
        Me.txtCodCliente.Tag = Nothing
        Me.txtCodCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'btnAtualizaEmailDigital
        '
        Me.btnAtualizaEmailDigital.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizaEmailDigital.Image = My.Resources.Resources.repeat
        Me.btnAtualizaEmailDigital.Location = New System.Drawing.Point(6, 435)
        Me.btnAtualizaEmailDigital.Name = "btnAtualizaEmailDigital"
        Me.btnAtualizaEmailDigital.Size = New System.Drawing.Size(91, 33)
        Me.btnAtualizaEmailDigital.TabIndex = 31
        Me.btnAtualizaEmailDigital.Text = "Atualizar"
        Me.btnAtualizaEmailDigital.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizaEmailDigital.UseVisualStyleBackColor = True
        Me.btnAtualizaEmailDigital.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtEmailClienteConf
        '
        Me.txtEmailClienteConf.AutoSize = False
        Me.txtEmailClienteConf.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtEmailClienteConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailClienteConf.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmailClienteConf.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailClienteConf.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtEmailClienteConf.Location = New System.Drawing.Point(11, 375)
        Me.txtEmailClienteConf.Name = "txtEmailClienteConf"
        Me.txtEmailClienteConf.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtEmailClienteConf.Size = New System.Drawing.Size(238, 27)
        Me.txtEmailClienteConf.TabIndex = 30
        Me.txtEmailClienteConf.Tag = Nothing
        Me.txtEmailClienteConf.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'txtEmailCliente
        '
        Me.txtEmailCliente.AutoSize = False
        Me.txtEmailCliente.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtEmailCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmailCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailCliente.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtEmailCliente.Location = New System.Drawing.Point(11, 324)
        Me.txtEmailCliente.Name = "txtEmailCliente"
        Me.txtEmailCliente.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtEmailCliente.Size = New System.Drawing.Size(238, 27)
        Me.txtEmailCliente.TabIndex = 29
        Me.txtEmailCliente.Tag = Nothing
        Me.txtEmailCliente.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "E-mail:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 359)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Confirmar E-mail:"
        '
        'lblVerbasDigitais
        '
        Me.lblVerbasDigitais.AutoSize = True
        Me.lblVerbasDigitais.BackColor = System.Drawing.Color.Transparent
        Me.lblVerbasDigitais.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerbasDigitais.ForeColor = System.Drawing.Color.Black
        Me.lblVerbasDigitais.Location = New System.Drawing.Point(12, 410)
        Me.lblVerbasDigitais.Name = "lblVerbasDigitais"
        Me.lblVerbasDigitais.Size = New System.Drawing.Size(12, 12)
        Me.lblVerbasDigitais.TabIndex = 34
        Me.lblVerbasDigitais.Text = "0"
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.sair30x30
        Me.btnSair.Location = New System.Drawing.Point(205, 435)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(68, 33)
        Me.btnSair.TabIndex = 36
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'frmAtualizaClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 474)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.lblVerbasDigitais)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnAtualizaEmailDigital)
        Me.Controls.Add(Me.txtEmailClienteConf)
        Me.Controls.Add(Me.txtEmailCliente)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtIE)
        Me.Controls.Add(Me.cmbBanco)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtConta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAgencia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCNPJ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRazaoSocial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCodCliente)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAtualizaClientes"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atualizar Dados (Verbas Digitais)"
        CType(Me.txtIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoSocial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizaEmailDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailClienteConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label25 As Label
    Friend WithEvents txtIE As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmbBanco As C1.Win.C1List.C1Combo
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
    Friend WithEvents btnAtualizaEmailDigital As C1.Win.C1Input.C1Button
    Friend WithEvents txtEmailClienteConf As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtEmailCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblVerbasDigitais As Label
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
End Class
