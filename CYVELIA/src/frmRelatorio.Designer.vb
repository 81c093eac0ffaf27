<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorio
    Inherits C1.Win.C1Ribbon.C1RibbonForm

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
        Me.lblRelatorio = New System.Windows.Forms.Label()
        Me.grpOpcoes = New System.Windows.Forms.GroupBox()
        Me.chImprimir = New System.Windows.Forms.CheckBox()
        Me.lblCopias = New System.Windows.Forms.Label()
        Me.nudCopias = New System.Windows.Forms.NumericUpDown()
        Me.chSalvar = New System.Windows.Forms.CheckBox()
        Me.chAbrirDocumento = New System.Windows.Forms.CheckBox()
        Me.lblProgresso = New System.Windows.Forms.Label()
        Me.pbProgresso = New System.Windows.Forms.ProgressBar()
        Me.btnOk = New C1.Win.C1Input.C1Button()
        Me.btnCancelar = New C1.Win.C1Input.C1Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.grpOpcoes.SuspendLayout()
        CType(Me.nudCopias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRelatorio
        '
        Me.lblRelatorio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelatorio.Location = New System.Drawing.Point(8, 8)
        Me.lblRelatorio.Name = "lblRelatorio"
        Me.lblRelatorio.Size = New System.Drawing.Size(404, 20)
        Me.lblRelatorio.TabIndex = 0
        Me.lblRelatorio.Text = "Relatório"
        '
        'grpOpcoes
        '
        Me.grpOpcoes.Controls.Add(Me.chImprimir)
        Me.grpOpcoes.Controls.Add(Me.lblCopias)
        Me.grpOpcoes.Controls.Add(Me.nudCopias)
        Me.grpOpcoes.Controls.Add(Me.chSalvar)
        Me.grpOpcoes.Controls.Add(Me.chAbrirDocumento)
        Me.grpOpcoes.Location = New System.Drawing.Point(8, 32)
        Me.grpOpcoes.Name = "grpOpcoes"
        Me.grpOpcoes.Size = New System.Drawing.Size(404, 96)
        Me.grpOpcoes.TabIndex = 1
        Me.grpOpcoes.TabStop = False
        Me.grpOpcoes.Text = "Opções"
        '
        'chImprimir
        '
        Me.chImprimir.AutoSize = True
        Me.chImprimir.Checked = True
        Me.chImprimir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chImprimir.Location = New System.Drawing.Point(12, 22)
        Me.chImprimir.Name = "chImprimir"
        Me.chImprimir.Size = New System.Drawing.Size(75, 17)
        Me.chImprimir.TabIndex = 0
        Me.chImprimir.Text = "Imprimir"
        Me.chImprimir.UseVisualStyleBackColor = True
        '
        'lblCopias
        '
        Me.lblCopias.AutoSize = True
        Me.lblCopias.Location = New System.Drawing.Point(220, 23)
        Me.lblCopias.Name = "lblCopias"
        Me.lblCopias.Size = New System.Drawing.Size(52, 13)
        Me.lblCopias.TabIndex = 1
        Me.lblCopias.Text = "Cópias :"
        '
        'nudCopias
        '
        Me.nudCopias.Location = New System.Drawing.Point(280, 20)
        Me.nudCopias.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudCopias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCopias.Name = "nudCopias"
        Me.nudCopias.Size = New System.Drawing.Size(50, 20)
        Me.nudCopias.TabIndex = 2
        Me.nudCopias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chSalvar
        '
        Me.chSalvar.AutoSize = True
        Me.chSalvar.Location = New System.Drawing.Point(12, 46)
        Me.chSalvar.Name = "chSalvar"
        Me.chSalvar.Size = New System.Drawing.Size(110, 17)
        Me.chSalvar.TabIndex = 3
        Me.chSalvar.Text = "Salvar em PDF"
        Me.chSalvar.UseVisualStyleBackColor = True
        '
        'chAbrirDocumento
        '
        Me.chAbrirDocumento.AutoSize = True
        Me.chAbrirDocumento.Checked = True
        Me.chAbrirDocumento.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chAbrirDocumento.Location = New System.Drawing.Point(32, 70)
        Me.chAbrirDocumento.Name = "chAbrirDocumento"
        Me.chAbrirDocumento.Size = New System.Drawing.Size(210, 17)
        Me.chAbrirDocumento.TabIndex = 4
        Me.chAbrirDocumento.Text = "Abrir o documento após salvar"
        Me.chAbrirDocumento.UseVisualStyleBackColor = True
        '
        'lblProgresso
        '
        Me.lblProgresso.Location = New System.Drawing.Point(8, 134)
        Me.lblProgresso.Name = "lblProgresso"
        Me.lblProgresso.Size = New System.Drawing.Size(404, 15)
        Me.lblProgresso.TabIndex = 2
        Me.lblProgresso.Visible = False
        '
        'pbProgresso
        '
        Me.pbProgresso.Location = New System.Drawing.Point(8, 152)
        Me.pbProgresso.Name = "pbProgresso"
        Me.pbProgresso.Size = New System.Drawing.Size(404, 15)
        Me.pbProgresso.TabIndex = 3
        Me.pbProgresso.Visible = False
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(8, 174)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(111, 25)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.btnOk.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(301, 174)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(111, 25)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        Me.btnCancelar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "pdf"
        Me.SaveFileDialog1.Filter = "Documento PDF (*.pdf)|*.pdf"
        Me.SaveFileDialog1.Title = "Salvar relatório em PDF"
        '
        'frmRelatorio
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(420, 207)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.pbProgresso)
        Me.Controls.Add(Me.lblProgresso)
        Me.Controls.Add(Me.grpOpcoes)
        Me.Controls.Add(Me.lblRelatorio)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRelatorio"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório"
        Me.grpOpcoes.ResumeLayout(False)
        Me.grpOpcoes.PerformLayout()
        CType(Me.nudCopias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblRelatorio As Label
    Friend WithEvents grpOpcoes As GroupBox
    Friend WithEvents chImprimir As CheckBox
    Friend WithEvents lblCopias As Label
    Friend WithEvents nudCopias As NumericUpDown
    Friend WithEvents chSalvar As CheckBox
    Friend WithEvents chAbrirDocumento As CheckBox
    Friend WithEvents lblProgresso As Label
    Friend WithEvents pbProgresso As ProgressBar
    Friend WithEvents btnOk As C1.Win.C1Input.C1Button
    Friend WithEvents btnCancelar As C1.Win.C1Input.C1Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
