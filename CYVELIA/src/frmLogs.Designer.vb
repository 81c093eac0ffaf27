<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogs))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        Me.lstLogs = New C1.Win.C1List.C1List()
        Me.btnPesquisar = New C1.Win.C1Input.C1Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIdVerba = New C1.Win.C1Input.C1TextBox()
        Me.lblSomaQtd = New C1.Win.C1Input.C1Label()
        Me.C1Label1 = New C1.Win.C1Input.C1Label()
        Me.Panel2.SuspendLayout()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdVerba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnSair)
        Me.Panel2.Controls.Add(Me.btnAtualizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 376)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(839, 44)
        Me.Panel2.TabIndex = 183
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.delete
        Me.btnSair.Location = New System.Drawing.Point(748, 7)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(83, 31)
        Me.btnSair.TabIndex = 18
        Me.btnSair.Text = "&Sair"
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
        Me.btnAtualizar.Text = "&Atualizar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'lstLogs
        '
        Me.lstLogs.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstLogs.AlternatingRows = True
        Me.lstLogs.BackColor = System.Drawing.Color.Silver
        Me.lstLogs.ColumnCaptionHeight = 17
        Me.lstLogs.ColumnFooterHeight = 17
        Me.lstLogs.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstLogs.Images.Add(CType(resources.GetObject("lstLogs.Images"), System.Drawing.Image))
        Me.lstLogs.ItemHeight = 16
        Me.lstLogs.Location = New System.Drawing.Point(0, 52)
        Me.lstLogs.MatchEntryTimeout = CType(2000, Long)
        Me.lstLogs.Name = "lstLogs"
        '
        '
        '
        Me.lstLogs.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstLogs.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstLogs.PreviewInfo.ZoomFactor = 75.0R
        Me.lstLogs.PrintInfo.PageSettings = CType(resources.GetObject("lstLogs.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstLogs.PropBag = resources.GetString("lstLogs.PropBag")
        Me.lstLogs.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstLogs.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstLogs.SelectionMode = C1.Win.C1List.SelectionModeEnum.One
        Me.lstLogs.ShowHeaderCheckBox = False
        Me.lstLogs.Size = New System.Drawing.Size(843, 292)
        Me.lstLogs.TabIndex = 193
        Me.lstLogs.Text = "C1List1"
        '
        'btnPesquisar
        '
        Me.btnPesquisar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPesquisar.Location = New System.Drawing.Point(127, 23)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.Size = New System.Drawing.Size(74, 23)
        Me.btnPesquisar.TabIndex = 196
        Me.btnPesquisar.Text = "Pesquisar"
        Me.btnPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPesquisar.UseVisualStyleBackColor = True
        Me.btnPesquisar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.btnPesquisar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 195
        Me.Label2.Text = "Cód. Verba:"
        '
        'txtIdVerba
        '
        Me.txtIdVerba.AutoSize = False
        Me.txtIdVerba.BackColor = System.Drawing.Color.White
        Me.txtIdVerba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdVerba.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdVerba.Location = New System.Drawing.Point(9, 23)
        Me.txtIdVerba.Name = "txtIdVerba"
        Me.txtIdVerba.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtIdVerba.Size = New System.Drawing.Size(112, 23)
        Me.txtIdVerba.TabIndex = 194
        Me.txtIdVerba.Tag = Nothing
        Me.txtIdVerba.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.txtIdVerba.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblSomaQtd
        '
        Me.lblSomaQtd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblSomaQtd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblSomaQtd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSomaQtd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSomaQtd.ForeColor = System.Drawing.Color.Black
        Me.lblSomaQtd.Location = New System.Drawing.Point(764, 351)
        Me.lblSomaQtd.Name = "lblSomaQtd"
        Me.lblSomaQtd.Size = New System.Drawing.Size(69, 22)
        Me.lblSomaQtd.TabIndex = 197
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
        Me.C1Label1.Location = New System.Drawing.Point(683, 355)
        Me.C1Label1.Name = "C1Label1"
        Me.C1Label1.Size = New System.Drawing.Size(83, 12)
        Me.C1Label1.TabIndex = 198
        Me.C1Label1.Tag = Nothing
        Me.C1Label1.Text = "Qtd. Clientes:"
        Me.C1Label1.TextDetached = True
        Me.C1Label1.Value = "Qtd. Clientes:"
        '
        'frmLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSomaQtd)
        Me.Controls.Add(Me.C1Label1)
        Me.Controls.Add(Me.btnPesquisar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtIdVerba)
        Me.Controls.Add(Me.lstLogs)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLogs"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ações Realizadas no Sistema"
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstLogs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPesquisar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdVerba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSomaQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
    Friend WithEvents lstLogs As C1.Win.C1List.C1List
    Friend WithEvents btnPesquisar As C1.Win.C1Input.C1Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtIdVerba As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblSomaQtd As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
End Class
