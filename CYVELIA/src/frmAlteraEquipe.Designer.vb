<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlteraEquipe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlteraEquipe))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblrepresentanteatual = New System.Windows.Forms.Label()
        Me.lstSupAtual = New C1.Win.C1List.C1List()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSupAtual = New C1.Win.C1List.C1Combo()
        Me.btnSair = New C1.Win.C1Input.C1Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblNovaLista = New System.Windows.Forms.Label()
        Me.lstEquipeNova = New C1.Win.C1List.C1List()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSupAlteracao = New C1.Win.C1List.C1Combo()
        Me.btnMoveAtual = New C1.Win.C1Input.C1Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.lstSupAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSupAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.lstEquipeNova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSupAlteracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMoveAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblrepresentanteatual)
        Me.GroupBox1.Controls.Add(Me.lstSupAtual)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbSupAtual)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 433)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Supervisor Atual"
        '
        'lblrepresentanteatual
        '
        Me.lblrepresentanteatual.AutoSize = True
        Me.lblrepresentanteatual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrepresentanteatual.Location = New System.Drawing.Point(241, 407)
        Me.lblrepresentanteatual.Name = "lblrepresentanteatual"
        Me.lblrepresentanteatual.Size = New System.Drawing.Size(129, 13)
        Me.lblrepresentanteatual.TabIndex = 194
        Me.lblrepresentanteatual.Text = "Nome do Supervisor:"
        '
        'lstSupAtual
        '
        Me.lstSupAtual.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstSupAtual.AlternatingRows = True
        Me.lstSupAtual.BackColor = System.Drawing.Color.Silver
        Me.lstSupAtual.ColumnCaptionHeight = 17
        Me.lstSupAtual.ColumnFooterHeight = 17
        Me.lstSupAtual.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstSupAtual.Images.Add(CType(resources.GetObject("lstSupAtual.Images"), System.Drawing.Image))
        Me.lstSupAtual.ItemHeight = 16
        Me.lstSupAtual.Location = New System.Drawing.Point(7, 78)
        Me.lstSupAtual.MatchEntryTimeout = CType(2000, Long)
        Me.lstSupAtual.Name = "lstSupAtual"
        Me.lstSupAtual.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstSupAtual.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstSupAtual.PreviewInfo.ZoomFactor = 75.0R
        Me.lstSupAtual.PrintInfo.PageSettings = CType(resources.GetObject("lstSupAtual.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstSupAtual.PropBag = resources.GetString("lstSupAtual.PropBag")
        Me.lstSupAtual.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstSupAtual.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstSupAtual.ShowHeaderCheckBox = False
        Me.lstSupAtual.Size = New System.Drawing.Size(363, 325)
        Me.lstSupAtual.TabIndex = 193
        Me.lstSupAtual.Text = "C1List1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Nome do Supervisor:"
        '
        'cmbSupAtual
        '
        Me.cmbSupAtual.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbSupAtual.AllowColSelect = True
        Me.cmbSupAtual.AlternatingRows = True
        Me.cmbSupAtual.AutoSize = False
        Me.cmbSupAtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbSupAtual.Caption = ""
        Me.cmbSupAtual.CaptionHeight = 17
        Me.cmbSupAtual.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbSupAtual.ColumnCaptionHeight = 17
        Me.cmbSupAtual.ColumnFooterHeight = 17
        Me.cmbSupAtual.ColumnHeaders = False
        Me.cmbSupAtual.ColumnWidth = 100
        Me.cmbSupAtual.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbSupAtual.ContentHeight = 20
        Me.cmbSupAtual.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbSupAtual.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbSupAtual.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbSupAtual.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupAtual.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSupAtual.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupAtual.Images.Add(CType(resources.GetObject("cmbSupAtual.Images"), System.Drawing.Image))
        Me.cmbSupAtual.ItemHeight = 15
        Me.cmbSupAtual.Location = New System.Drawing.Point(7, 47)
        Me.cmbSupAtual.MatchEntryTimeout = CType(2000, Long)
        Me.cmbSupAtual.MaxDropDownItems = CType(5, Short)
        Me.cmbSupAtual.MaxLength = 32767
        Me.cmbSupAtual.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbSupAtual.Name = "cmbSupAtual"
        Me.cmbSupAtual.PropBag = resources.GetString("cmbSupAtual.PropBag")
        Me.cmbSupAtual.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbSupAtual.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbSupAtual.Size = New System.Drawing.Size(363, 24)
        Me.cmbSupAtual.TabIndex = 11
        Me.cmbSupAtual.Text = "TODOS OS SUPERVISORES"
        Me.cmbSupAtual.VisualStyle = C1.Win.C1List.VisualStyle.Office2010Blue
        '
        'btnSair
        '
        Me.btnSair.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.Image = My.Resources.Resources.logout1
        Me.btnSair.Location = New System.Drawing.Point(785, 451)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(66, 31)
        Me.btnSair.TabIndex = 19
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        Me.btnSair.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnSair.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblNovaLista)
        Me.GroupBox2.Controls.Add(Me.lstEquipeNova)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbSupAlteracao)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(473, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(378, 433)
        Me.GroupBox2.TabIndex = 195
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Transferir Representante para:"
        '
        'lblNovaLista
        '
        Me.lblNovaLista.AutoSize = True
        Me.lblNovaLista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNovaLista.Location = New System.Drawing.Point(241, 407)
        Me.lblNovaLista.Name = "lblNovaLista"
        Me.lblNovaLista.Size = New System.Drawing.Size(129, 13)
        Me.lblNovaLista.TabIndex = 194
        Me.lblNovaLista.Text = "Nome do Supervisor:"
        '
        'lstEquipeNova
        '
        Me.lstEquipeNova.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.lstEquipeNova.AlternatingRows = True
        Me.lstEquipeNova.BackColor = System.Drawing.Color.Silver
        Me.lstEquipeNova.ColumnCaptionHeight = 17
        Me.lstEquipeNova.ColumnFooterHeight = 17
        Me.lstEquipeNova.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstEquipeNova.Images.Add(CType(resources.GetObject("lstEquipeNova.Images"), System.Drawing.Image))
        Me.lstEquipeNova.ItemHeight = 16
        Me.lstEquipeNova.Location = New System.Drawing.Point(7, 78)
        Me.lstEquipeNova.MatchEntryTimeout = CType(2000, Long)
        Me.lstEquipeNova.Name = "lstEquipeNova"
        Me.lstEquipeNova.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstEquipeNova.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstEquipeNova.PreviewInfo.ZoomFactor = 75.0R
        Me.lstEquipeNova.PrintInfo.PageSettings = CType(resources.GetObject("lstEquipeNova.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstEquipeNova.PropBag = resources.GetString("lstEquipeNova.PropBag")
        Me.lstEquipeNova.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstEquipeNova.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstEquipeNova.ShowHeaderCheckBox = False
        Me.lstEquipeNova.Size = New System.Drawing.Size(363, 325)
        Me.lstEquipeNova.TabIndex = 193
        Me.lstEquipeNova.Text = "C1List1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Nome do Supervisor:"
        '
        'cmbSupAlteracao
        '
        Me.cmbSupAlteracao.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cmbSupAlteracao.AllowColSelect = True
        Me.cmbSupAlteracao.AlternatingRows = True
        Me.cmbSupAlteracao.AutoSize = False
        Me.cmbSupAlteracao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbSupAlteracao.Caption = ""
        Me.cmbSupAlteracao.CaptionHeight = 17
        Me.cmbSupAlteracao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbSupAlteracao.ColumnCaptionHeight = 17
        Me.cmbSupAlteracao.ColumnFooterHeight = 17
        Me.cmbSupAlteracao.ColumnHeaders = False
        Me.cmbSupAlteracao.ColumnWidth = 100
        Me.cmbSupAlteracao.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.cmbSupAlteracao.ContentHeight = 20
        Me.cmbSupAlteracao.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cmbSupAlteracao.DeadAreaBackColor = System.Drawing.Color.White
        Me.cmbSupAlteracao.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cmbSupAlteracao.EditorFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupAlteracao.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSupAlteracao.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSupAlteracao.Images.Add(CType(resources.GetObject("cmbSupAlteracao.Images"), System.Drawing.Image))
        Me.cmbSupAlteracao.ItemHeight = 15
        Me.cmbSupAlteracao.Location = New System.Drawing.Point(7, 47)
        Me.cmbSupAlteracao.MatchEntryTimeout = CType(2000, Long)
        Me.cmbSupAlteracao.MaxDropDownItems = CType(5, Short)
        Me.cmbSupAlteracao.MaxLength = 32767
        Me.cmbSupAlteracao.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cmbSupAlteracao.Name = "cmbSupAlteracao"
        Me.cmbSupAlteracao.PropBag = resources.GetString("cmbSupAlteracao.PropBag")
        Me.cmbSupAlteracao.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cmbSupAlteracao.RowSubDividerColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmbSupAlteracao.Size = New System.Drawing.Size(363, 24)
        Me.cmbSupAlteracao.TabIndex = 11
        Me.cmbSupAlteracao.Text = "TODOS OS SUPERVISORES"
        Me.cmbSupAlteracao.VisualStyle = C1.Win.C1List.VisualStyle.Office2010Blue
        '
        'btnMoveAtual
        '
        Me.btnMoveAtual.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoveAtual.Image = My.Resources.Resources.backright
        Me.btnMoveAtual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMoveAtual.Location = New System.Drawing.Point(391, 191)
        Me.btnMoveAtual.Name = "btnMoveAtual"
        Me.btnMoveAtual.Size = New System.Drawing.Size(78, 47)
        Me.btnMoveAtual.TabIndex = 196
        Me.btnMoveAtual.Text = "Mover"
        Me.btnMoveAtual.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnMoveAtual.UseVisualStyleBackColor = True
        Me.btnMoveAtual.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnMoveAtual.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(12, 451)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(512, 13)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "** A alteração de representante de equipe, sempre será feira da esquerda para diri" & _
    "ra."
        '
        'frmAlteraEquipe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 488)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnMoveAtual)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlteraEquipe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar Equipe "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.lstSupAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSupAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.lstEquipeNova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSupAlteracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMoveAtual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSupAtual As C1.Win.C1List.C1Combo
    Friend WithEvents lblrepresentanteatual As System.Windows.Forms.Label
    Friend WithEvents lstSupAtual As C1.Win.C1List.C1List
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNovaLista As System.Windows.Forms.Label
    Friend WithEvents lstEquipeNova As C1.Win.C1List.C1List
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSupAlteracao As C1.Win.C1List.C1Combo
    Friend WithEvents btnMoveAtual As C1.Win.C1Input.C1Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
