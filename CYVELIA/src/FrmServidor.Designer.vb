<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmServidor
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pbClientes = New System.Windows.Forms.ProgressBar()
        Me.tmClientes = New System.Windows.Forms.Timer(Me.components)
        Me.txtUltimaAtualizacao = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCadastro = New C1.Win.C1Input.C1Button()
        Me.lblStatusClientes = New C1.Win.C1Input.C1Label()
        Me.BkwEmail = New System.ComponentModel.BackgroundWorker()
        Me.TmEmail = New System.Windows.Forms.Timer(Me.components)
        Me.bkwClientes = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bkwVerbas = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnVerbas = New C1.Win.C1Input.C1Button()
        Me.pbVerbas = New System.Windows.Forms.ProgressBar()
        Me.lblStatusVerbas = New C1.Win.C1Input.C1Label()
        Me.tmVerbas = New System.Windows.Forms.Timer(Me.components)
        CType(Me.txtUltimaAtualizacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatusClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BtnVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatusVerbas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbClientes
        '
        Me.pbClientes.Location = New System.Drawing.Point(11, 76)
        Me.pbClientes.Name = "pbClientes"
        Me.pbClientes.Size = New System.Drawing.Size(934, 14)
        Me.pbClientes.TabIndex = 8
        '
        'tmClientes
        '
        Me.tmClientes.Enabled = True
        Me.tmClientes.Interval = 300000
        Me.tmClientes.Tag = "0"
        '
        'txtUltimaAtualizacao
        '
        Me.txtUltimaAtualizacao.Location = New System.Drawing.Point(11, 26)
        Me.txtUltimaAtualizacao.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.txtUltimaAtualizacao.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtUltimaAtualizacao.Name = "txtUltimaAtualizacao"
        Me.txtUltimaAtualizacao.Size = New System.Drawing.Size(56, 20)
        Me.txtUltimaAtualizacao.TabIndex = 10
        Me.txtUltimaAtualizacao.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Dias da Última Atualização"
        '
        'btnCadastro
        '
        Me.btnCadastro.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCadastro.Image = My.Resources.Resources.repeat
        Me.btnCadastro.Location = New System.Drawing.Point(11, 96)
        Me.btnCadastro.Name = "btnCadastro"
        Me.btnCadastro.Size = New System.Drawing.Size(121, 32)
        Me.btnCadastro.TabIndex = 17
        Me.btnCadastro.Text = "&Atualizar"
        Me.btnCadastro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCadastro.UseVisualStyleBackColor = True
        Me.btnCadastro.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnCadastro.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'lblStatusClientes
        '
        Me.lblStatusClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatusClientes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatusClientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatusClientes.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusClientes.ForeColor = System.Drawing.Color.Black
        Me.lblStatusClientes.Location = New System.Drawing.Point(11, 51)
        Me.lblStatusClientes.Name = "lblStatusClientes"
        Me.lblStatusClientes.Size = New System.Drawing.Size(934, 22)
        Me.lblStatusClientes.TabIndex = 190
        Me.lblStatusClientes.Tag = Nothing
        Me.lblStatusClientes.Text = "Aguardando próxima sincronização"
        Me.lblStatusClientes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusClientes.TextDetached = True
        Me.lblStatusClientes.Value = "0"
        Me.lblStatusClientes.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'BkwEmail
        '
        '
        'TmEmail
        '
        Me.TmEmail.Interval = 60000
        Me.TmEmail.Tag = "0"
        '
        'bkwClientes
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtUltimaAtualizacao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnCadastro)
        Me.GroupBox1.Controls.Add(Me.pbClientes)
        Me.GroupBox1.Controls.Add(Me.lblStatusClientes)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(956, 140)
        Me.GroupBox1.TabIndex = 195
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Atualizar Cadastro de Entidades e Indústrias"
        '
        'bkwVerbas
        '
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnVerbas)
        Me.GroupBox3.Controls.Add(Me.pbVerbas)
        Me.GroupBox3.Controls.Add(Me.lblStatusVerbas)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 150)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(956, 109)
        Me.GroupBox3.TabIndex = 197
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Atualizar Verbas"
        '
        'BtnVerbas
        '
        Me.BtnVerbas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerbas.Image = My.Resources.Resources.repeat
        Me.BtnVerbas.Location = New System.Drawing.Point(11, 65)
        Me.BtnVerbas.Name = "BtnVerbas"
        Me.BtnVerbas.Size = New System.Drawing.Size(121, 32)
        Me.BtnVerbas.TabIndex = 17
        Me.BtnVerbas.Text = "&Enviar"
        Me.BtnVerbas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnVerbas.UseVisualStyleBackColor = True
        Me.BtnVerbas.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.BtnVerbas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'pbVerbas
        '
        Me.pbVerbas.Location = New System.Drawing.Point(11, 45)
        Me.pbVerbas.Name = "pbVerbas"
        Me.pbVerbas.Size = New System.Drawing.Size(934, 14)
        Me.pbVerbas.TabIndex = 8
        '
        'lblStatusVerbas
        '
        Me.lblStatusVerbas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatusVerbas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblStatusVerbas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatusVerbas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusVerbas.ForeColor = System.Drawing.Color.Black
        Me.lblStatusVerbas.Location = New System.Drawing.Point(11, 20)
        Me.lblStatusVerbas.Name = "lblStatusVerbas"
        Me.lblStatusVerbas.Size = New System.Drawing.Size(934, 22)
        Me.lblStatusVerbas.TabIndex = 190
        Me.lblStatusVerbas.Tag = Nothing
        Me.lblStatusVerbas.Text = "Aguardando próxima sincronização"
        Me.lblStatusVerbas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusVerbas.TextDetached = True
        Me.lblStatusVerbas.Value = "0"
        Me.lblStatusVerbas.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'tmVerbas
        '
        Me.tmVerbas.Enabled = True
        Me.tmVerbas.Interval = 60000
        Me.tmVerbas.Tag = "0"
        '
        'FrmServidor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(962, 263)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmServidor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sincronização de Clientes"
        CType(Me.txtUltimaAtualizacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatusClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.BtnVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatusVerbas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbClientes As Windows.Forms.ProgressBar
    Friend WithEvents tmClientes As Windows.Forms.Timer
    Friend WithEvents txtUltimaAtualizacao As Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents btnCadastro As C1.Win.C1Input.C1Button
    Friend WithEvents lblStatusClientes As C1.Win.C1Input.C1Label
    Friend WithEvents BkwEmail As ComponentModel.BackgroundWorker
    Friend WithEvents TmEmail As Windows.Forms.Timer
    Friend WithEvents bkwClientes As ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents bkwVerbas As ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents BtnVerbas As C1.Win.C1Input.C1Button
    Friend WithEvents pbVerbas As Windows.Forms.ProgressBar
    Friend WithEvents lblStatusVerbas As C1.Win.C1Input.C1Label
    Friend WithEvents tmVerbas As Windows.Forms.Timer
End Class
