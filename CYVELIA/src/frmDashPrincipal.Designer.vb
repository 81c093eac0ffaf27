<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDashPrincipal
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBotoes = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnVerbas = New C1.Win.C1Input.C1Button()
        Me.btnVerbasPendentes = New C1.Win.C1Input.C1Button()
        Me.btnCredito = New C1.Win.C1Input.C1Button()
        Me.btnNovoCredito = New C1.Win.C1Input.C1Button()
        Me.btnClientes = New C1.Win.C1Input.C1Button()
        Me.btnBancos = New C1.Win.C1Input.C1Button()
        Me.btnIndustrias = New C1.Win.C1Input.C1Button()
        Me.btnEquipe = New C1.Win.C1Input.C1Button()
        Me.btnEmailDigital = New C1.Win.C1Input.C1Button()
        Me.btnNaoIdentificadas = New C1.Win.C1Input.C1Button()
        Me.btnUpload = New C1.Win.C1Input.C1Button()
        Me.btnLogs = New C1.Win.C1Input.C1Button()
        Me.btnWhatsApp = New C1.Win.C1Input.C1Button()
        Me.btnSuporte = New C1.Win.C1Input.C1Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblNomeFooter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMailFooter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlBotoes.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBotoes.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Controls.Add(Me.btnVerbas)
        Me.pnlBotoes.Controls.Add(Me.btnVerbasPendentes)
        Me.pnlBotoes.Controls.Add(Me.btnCredito)
        Me.pnlBotoes.Controls.Add(Me.btnNovoCredito)
        Me.pnlBotoes.Controls.Add(Me.btnClientes)
        Me.pnlBotoes.Controls.Add(Me.btnBancos)
        Me.pnlBotoes.Controls.Add(Me.btnIndustrias)
        Me.pnlBotoes.Controls.Add(Me.btnEquipe)
        Me.pnlBotoes.Controls.Add(Me.btnEmailDigital)
        Me.pnlBotoes.Controls.Add(Me.btnNaoIdentificadas)
        Me.pnlBotoes.Controls.Add(Me.btnUpload)
        Me.pnlBotoes.Controls.Add(Me.btnLogs)
        Me.pnlBotoes.Controls.Add(Me.btnWhatsApp)
        Me.pnlBotoes.Controls.Add(Me.btnSuporte)
        '
        'btnVerbas
        '
        Me.btnVerbas.Image = My.Resources.Resources.money_bag1
        Me.btnVerbas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerbas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVerbas.Name = "btnVerbas"
        Me.btnVerbas.Size = New System.Drawing.Size(220, 40)
        Me.btnVerbas.TabIndex = 0
        Me.btnVerbas.Text = "Nova &Verba"
        '
        'btnVerbasPendentes
        '
        Me.btnVerbasPendentes.Image = My.Resources.Resources.aprovar_32x32
        Me.btnVerbasPendentes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerbasPendentes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVerbasPendentes.Name = "btnVerbasPendentes"
        Me.btnVerbasPendentes.Size = New System.Drawing.Size(220, 40)
        Me.btnVerbasPendentes.TabIndex = 1
        Me.btnVerbasPendentes.Text = "Verbas &Pendentes"
        '
        'btnCredito
        '
        Me.btnCredito.Image = My.Resources.Resources.note_book1
        Me.btnCredito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCredito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCredito.Name = "btnCredito"
        Me.btnCredito.Size = New System.Drawing.Size(220, 40)
        Me.btnCredito.TabIndex = 2
        Me.btnCredito.Text = "Solicitações de &Crédito"
        '
        'btnNovoCredito
        '
        Me.btnNovoCredito.Image = My.Resources.Resources.icon_add
        Me.btnNovoCredito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNovoCredito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNovoCredito.Name = "btnNovoCredito"
        Me.btnNovoCredito.Size = New System.Drawing.Size(220, 40)
        Me.btnNovoCredito.TabIndex = 3
        Me.btnNovoCredito.Text = "&Nova Solicitação de Crédito"
        '
        'btnClientes
        '
        Me.btnClientes.Image = My.Resources.Resources.user
        Me.btnClientes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(220, 40)
        Me.btnClientes.TabIndex = 4
        Me.btnClientes.Text = "C&lientes"
        '
        'btnBancos
        '
        Me.btnBancos.Image = My.Resources.Resources.add_home
        Me.btnBancos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBancos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBancos.Name = "btnBancos"
        Me.btnBancos.Size = New System.Drawing.Size(220, 40)
        Me.btnBancos.TabIndex = 5
        Me.btnBancos.Text = "&Bancos"
        '
        'btnIndustrias
        '
        Me.btnIndustrias.Image = My.Resources.Resources.google_docs
        Me.btnIndustrias.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIndustrias.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnIndustrias.Name = "btnIndustrias"
        Me.btnIndustrias.Size = New System.Drawing.Size(220, 40)
        Me.btnIndustrias.TabIndex = 6
        Me.btnIndustrias.Text = "&Indústrias"
        '
        'btnEquipe
        '
        Me.btnEquipe.Image = My.Resources.Resources.repeat
        Me.btnEquipe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEquipe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEquipe.Name = "btnEquipe"
        Me.btnEquipe.Size = New System.Drawing.Size(220, 40)
        Me.btnEquipe.TabIndex = 7
        Me.btnEquipe.Text = "Alterar &Equipe"
        '
        'btnEmailDigital
        '
        Me.btnEmailDigital.Image = My.Resources.Resources.mail1
        Me.btnEmailDigital.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEmailDigital.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEmailDigital.Name = "btnEmailDigital"
        Me.btnEmailDigital.Size = New System.Drawing.Size(220, 40)
        Me.btnEmailDigital.TabIndex = 8
        Me.btnEmailDigital.Text = "E-mail &Digital do Cliente"
        '
        'btnNaoIdentificadas
        '
        Me.btnNaoIdentificadas.Image = My.Resources.Resources.search
        Me.btnNaoIdentificadas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNaoIdentificadas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNaoIdentificadas.Name = "btnNaoIdentificadas"
        Me.btnNaoIdentificadas.Size = New System.Drawing.Size(220, 40)
        Me.btnNaoIdentificadas.TabIndex = 9
        Me.btnNaoIdentificadas.Text = "Comprovantes &Não Identificados"
        '
        'btnUpload
        '
        Me.btnUpload.Image = My.Resources.Resources.mail_send1
        Me.btnUpload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(220, 40)
        Me.btnUpload.TabIndex = 10
        Me.btnUpload.Text = "Enviar &Comprovante"
        '
        'btnLogs
        '
        Me.btnLogs.Image = My.Resources.Resources.clock
        Me.btnLogs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLogs.Name = "btnLogs"
        Me.btnLogs.Size = New System.Drawing.Size(220, 40)
        Me.btnLogs.TabIndex = 11
        Me.btnLogs.Text = "L&ogs"
        '
        'btnWhatsApp
        '
        Me.btnWhatsApp.Image = My.Resources.Resources.whatsapp
        Me.btnWhatsApp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWhatsApp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnWhatsApp.Name = "btnWhatsApp"
        Me.btnWhatsApp.Size = New System.Drawing.Size(220, 40)
        Me.btnWhatsApp.TabIndex = 12
        Me.btnWhatsApp.Text = "&WhatsApp"
        '
        'btnSuporte
        '
        Me.btnSuporte.Image = My.Resources.Resources.settings
        Me.btnSuporte.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSuporte.Name = "btnSuporte"
        Me.btnSuporte.Size = New System.Drawing.Size(220, 40)
        Me.btnSuporte.TabIndex = 13
        Me.btnSuporte.Text = "&Suporte"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblNomeFooter, Me.lblMailFooter})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'lblNomeFooter
        '
        Me.lblNomeFooter.Image = My.Resources.Resources.user
        Me.lblNomeFooter.Name = "lblNomeFooter"
        '
        'lblMailFooter
        '
        Me.lblMailFooter.Image = My.Resources.Resources.mail1
        Me.lblMailFooter.Name = "lblMailFooter"
        '
        'frmDashPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 330)
        Me.Controls.Add(Me.pnlBotoes)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmDashPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CYVELIA - Principal"
        Me.pnlBotoes.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlBotoes As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnVerbas As C1.Win.C1Input.C1Button
    Friend WithEvents btnVerbasPendentes As C1.Win.C1Input.C1Button
    Friend WithEvents btnCredito As C1.Win.C1Input.C1Button
    Friend WithEvents btnNovoCredito As C1.Win.C1Input.C1Button
    Friend WithEvents btnClientes As C1.Win.C1Input.C1Button
    Friend WithEvents btnBancos As C1.Win.C1Input.C1Button
    Friend WithEvents btnIndustrias As C1.Win.C1Input.C1Button
    Friend WithEvents btnEquipe As C1.Win.C1Input.C1Button
    Friend WithEvents btnEmailDigital As C1.Win.C1Input.C1Button
    Friend WithEvents btnNaoIdentificadas As C1.Win.C1Input.C1Button
    Friend WithEvents btnUpload As C1.Win.C1Input.C1Button
    Friend WithEvents btnLogs As C1.Win.C1Input.C1Button
    Friend WithEvents btnWhatsApp As C1.Win.C1Input.C1Button
    Friend WithEvents btnSuporte As C1.Win.C1Input.C1Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblNomeFooter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblMailFooter As System.Windows.Forms.ToolStripStatusLabel
End Class
