''' <summary>
''' The main window: opens each screen through its default instance. The screens check
''' Conexao.Nivel themselves. Closing it ends the program (frmLogin stays hidden).
''' </summary>
Public Class frmDashPrincipal

    ''' <summary>
    ''' Handles Load. The footer labels are filled after CfgForm.Configura inside the same Try, so
    ''' an exception there leaves both labels unfilled and the window still opens once the error has
    ''' been shown.
    ''' </summary>
    Private Sub frmDashPrincipal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CfgForm.Configura(Me, True)
            lblNomeFooter.Text = Conexao.Nome
            lblMailFooter.Text = Conexao.Email
        Catch EX As Exception
            ' The error goes to xError.Show with the assembly, form and method names, so the
            ' report points at this handler.
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub frmDashPrincipal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Application.Exit closes every open form, so the screens opened from the buttons below
        ' close together with this window.
        Application.Exit()
    End Sub

    Private Sub btnVerbas_Click(sender As Object, e As EventArgs) Handles btnVerbas.Click
        ' Every button uses this pair. If the default instance is already open behind other
        ' windows, Show alone leaves it there, and BringToFront raises it.
        frmVerbas.Show()
        frmVerbas.BringToFront()
    End Sub

    Private Sub btnVerbasPendentes_Click(sender As Object, e As EventArgs) Handles btnVerbasPendentes.Click
        ' TipoVerba is set before Show on each click, so the shared instance holds Pendentes even
        ' if another caller had set a different type.
        frmSelVerbasPendentes.TipoVerba = frmSelVerbasPendentes.tpVerba.Pendentes
        frmSelVerbasPendentes.Show()
        frmSelVerbasPendentes.BringToFront()
    End Sub

    Private Sub btnCredito_Click(sender As Object, e As EventArgs) Handles btnCredito.Click
        frmCreditoSeleciona.Show()
        frmCreditoSeleciona.BringToFront()
    End Sub

    Private Sub btnNovoCredito_Click(sender As Object, e As EventArgs) Handles btnNovoCredito.Click
        ' idAtual is set to 0 before Show, because the default instance keeps whatever value its
        ' last use left.
        frmCredito.idAtual = 0
        frmCredito.Show()
        frmCredito.BringToFront()
    End Sub

    Private Sub btnClientes_Click(sender As Object, e As EventArgs) Handles btnClientes.Click
        frmClientesSeleciona.Show()
        frmClientesSeleciona.BringToFront()
    End Sub

    Private Sub btnBancos_Click(sender As Object, e As EventArgs) Handles btnBancos.Click
        frmBancosSeleciona.Show()
        frmBancosSeleciona.BringToFront()
    End Sub

    Private Sub btnIndustrias_Click(sender As Object, e As EventArgs) Handles btnIndustrias.Click
        frmIndustriasSeleciona.Show()
        frmIndustriasSeleciona.BringToFront()
    End Sub

    Private Sub btnEquipe_Click(sender As Object, e As EventArgs) Handles btnEquipe.Click
        frmAlteraEquipe.Show()
        frmAlteraEquipe.BringToFront()
    End Sub

    Private Sub btnEmailDigital_Click(sender As Object, e As EventArgs) Handles btnEmailDigital.Click
        frmAtualizaClientes.Show()
        frmAtualizaClientes.BringToFront()
    End Sub

    Private Sub btnNaoIdentificadas_Click(sender As Object, e As EventArgs) Handles btnNaoIdentificadas.Click
        FrmVerbasNaoIdentificadas.Show()
        FrmVerbasNaoIdentificadas.BringToFront()
    End Sub

    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        frmUpload.Show()
        frmUpload.BringToFront()
    End Sub

    Private Sub btnLogs_Click(sender As Object, e As EventArgs) Handles btnLogs.Click
        frmLogs.Show()
        frmLogs.BringToFront()
    End Sub

    Private Sub btnWhatsApp_Click(sender As Object, e As EventArgs) Handles btnWhatsApp.Click
        frmWhatsApp.Show()
        frmWhatsApp.BringToFront()
    End Sub

    Private Sub btnSuporte_Click(sender As Object, e As EventArgs) Handles btnSuporte.Click
        frmSuporte.Show()
        frmSuporte.BringToFront()
    End Sub
End Class
