<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBancosSeleciona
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBancosSeleciona))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAdicionar = New C1.Win.C1Input.C1Button()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        Me.lstBancos = New C1.Win.C1List.C1List()
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.Panel2.SuspendLayout()
        CType(Me.btnAdicionar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnAdicionar)
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnAtualizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 248)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(332, 35)
        Me.Panel2.TabIndex = 173
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdicionar.Image = My.Resources.Resources.add_home
        Me.btnAdicionar.Location = New System.Drawing.Point(105, 5)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(79, 25)
        Me.btnAdicionar.TabIndex = 19
        Me.btnAdicionar.Text = "Incluir"
        Me.btnAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdicionar.UseVisualStyleBackColor = True
        Me.btnAdicionar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnAdicionar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete1
        Me.btnSair.Location = New System.Drawing.Point(271, 5)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(55, 25)
        Me.btnSair.TabIndex = 18
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.refresh
        Me.btnAtualizar.Location = New System.Drawing.Point(5, 5)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(94, 25)
        Me.btnAtualizar.TabIndex = 16
        Me.btnAtualizar.Text = "Atualizar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lstBancos
        '
        Me.lstBancos.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstBancos.AlternatingRows = True
        Me.lstBancos.BackColor = System.Drawing.Color.Silver
        Me.lstBancos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstBancos.ColumnCaptionHeight = 17
        Me.lstBancos.ColumnFooterHeight = 17
        Me.lstBancos.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstBancos.Images.Add(CType(resources.GetObject("lstBancos.Images"), System.Drawing.Image))
        Me.lstBancos.ItemHeight = 16
        Me.lstBancos.Location = New System.Drawing.Point(0, 0)
        Me.lstBancos.MatchEntryTimeout = CType(2000, Long)
        Me.lstBancos.Name = "lstBancos"
        Me.lstBancos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstBancos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstBancos.PreviewInfo.ZoomFactor = 75.0R
        Me.lstBancos.PrintInfo.PageSettings = CType(resources.GetObject("lstBancos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstBancos.PropBag = resources.GetString("lstBancos.PropBag")
        Me.lstBancos.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstBancos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstBancos.ShowHeaderCheckBox = False
        Me.lstBancos.Size = New System.Drawing.Size(332, 203)
        Me.lstBancos.TabIndex = 174
        Me.lstBancos.Text = "C1List1"
        '
        'lblSomaQtd
        '
        Me.lblSomaQtd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(257, 218)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(69, 18)
        Me.lblSomaQtd.TabIndex = 175
        Me.lblSomaQtd.Tag = Nothing
        Me.lblSomaQtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSomaQtd.Value = "0"
        Me.lblSomaQtd.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'C1Label1
        '
        Me.C1Label1.AutoSize = True
        Me.C1Label1.BackColor = System.Drawing.Color.Transparent
        Me.C1Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Label1.ForeColor = System.Drawing.Color.Black
        Me.C1Label1.Location = New System.Drawing.Point(177, 220)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(77, 12)
        Me.C1Label1.TabIndex = 176
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Qtd. Bancos:"
        Me.C1Label1.TextDetached = True
        Me.C1Label1.Value = "Qtd. Bancos:"
        '
        'frmBancosSeleciona
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(332, 283)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSomaQtd)
        Me.Controls.Add(Me.C1Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstBancos)
        Me.Name = "frmBancosSeleciona"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção Bancos"
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnAdicionar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstBancos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnAdicionar As C1.Win.C1Input.C1Button
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
    Friend WithEvents lstBancos As C1.Win.C1List.C1List
    Friend WithEvents lblSomaQtd As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
End Class
