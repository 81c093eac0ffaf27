''' <summary>The start-up jobs: frmLogin, the program's message box, the login routing and the forced update.</summary>
Public Class LoginTests

    <Fact>
    Public Sub MsgBoxSimNaoDevolveOBotaoEscolhido()
        Ui.Run(Sub()
                   ' The preset answer makes the next box return Botao2 without anyone clicking.
                   Ui.Responder(xMsgBox.enRetorno.Botao2)
                   Assert.Equal(xMsgBox.enRetorno.Botao2, xMsgBox.Show("Continuar?", xMsgBox.Contexto.YesNo, "T", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro))
                   Dim f As frmMsgBox = frmMsgBox.Instance()
                   xMsgBox.Show("Aviso", xMsgBox.Contexto.Warning, "T", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                   ' Instance returns a shared form, so it keeps the first button's caption set by
                   ' the later Warning call.
                   Assert.Equal("O", f.strBotao1)
               End Sub)
    End Sub

    <Fact>
    Public Sub ErroEmSegundoPlanoNaoInterrompeOUsuario()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   xError.Show("CYVELIA", "t", "r", "falhou", "1", False)
                   Application.DoEvents()
                   ' With the last argument False, no box is shown, even after DoEvents runs
                   ' pending messages; with True, one box carries the error text.
                   Assert.Empty(msgs)
                   xError.Show("CYVELIA", "t", "r", "falhou", "1", True)
                   Assert.Contains("falhou", msgs.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub EntrarSemDadosOuComSenhaErradaMostraAMensagem()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Ui.Entrar("", "")
                   Ui.Entrar("rca@empresaa.example", "errada")
                   Assert.Equal(2, msgs.Count)
                   ' Empty fields and a wrong password give the same message, and no dashboard
                   ' opens.
                   Assert.All(msgs, Sub(m) Assert.Contains("inválidos", m))
                   Assert.Null(Aberto(Of frmDashPrincipal)())
               End Sub)
    End Sub

    <Fact>
    Public Sub RepresentanteEntraNaJanelaPrincipal()
        Ui.Run(Sub()
                   ' The e-mail is matched case-insensitively, while the footer shows the stored
                   ' lower-case address.
                   Dim login = Ui.Entrar("RCA@empresaa.example", "senha5")
                   Dim principal = Aberto(Of frmDashPrincipal)()
                   Assert.NotNull(principal)
                   Assert.False(login.Visible)
                   ' Login sets the shared Conexao.Nivel and CodRepresentante, records the client
                   ' version and adds a monitoring row.
                   Assert.Equal(5, Conexao.Nivel)
                   Assert.Equal(101, Conexao.CodRepresentante)
                   Assert.Equal("rca@empresaa.example", principal.lblMailFooter.Text)
                   Assert.Equal("2.01-05", Ui.Sql("select VersaoSistema from tbl_usuarios where id = 5").Rows(0)(0))
                   Assert.NotEmpty(Ui.Sql("select * from Monitoramento where idUsuario = 5").Rows)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComprovantesEntraNosNaoIdentificadosECreditoNaSuaTela()
        Ui.Run(Sub()
                   Ui.Entrar("comprovantes@empresaa.example", "senha6")
                   ' This user is routed to the unidentified-verbas form, with BooFecharSistema
                   ' set.
                   Assert.True(Aberto(Of FrmVerbasNaoIdentificadas)().BooFecharSistema)
                   Ui.Entrar("credito1@empresaa.example", "senha4")
                   Assert.NotNull(Aberto(Of frmCreditoSeleciona)())
                   Assert.Null(Aberto(Of frmDashPrincipal)())
                   ' The credit user's login opens the credit list itself; resetting the shared
                   ' flag keeps later tests starting from False.
                   frmCreditoSeleciona.Inicializacao = False
               End Sub)
    End Sub

    <Fact>
    Public Sub SalvarLoginPreencheOsCamposNaProximaAbertura()
        Ui.Run(Sub()
                   Dim ini As String = IO.Path.Combine(Application.StartupPath, "SV.ini")
                   ' SV.ini beside the executable holds the saved login; it is removed first and
                   ' again at the end.
                   If IO.File.Exists(ini) Then IO.File.Delete(ini)
                   Dim msgs = Ui.Responder()
                   Dim f As New frmLogin
                   f.Show()
                   f.chSalvarEmail.Checked = True
                   f.txtEmail.Text = "gerente@empresaa.example"
                   f.txtSenha.Text = "senha2"
                   f.btnEntrar1.PerformClick()
                   Dim outro As New frmLogin
                   outro.Show()
                   Assert.Equal("", String.Join("|", msgs))
                   Assert.Equal("gerente@empresaa.example", outro.txtEmail.Text)
                   Assert.Equal("", outro.txtSenha.Text)
                   ' After a successful login with the e-mail box checked, a new login form fills
                   ' in the e-mail but not the password, since the password box was left
                   ' unchecked.
                   Assert.False(outro.chSalvarSenha.Checked)
                   IO.File.Delete(ini)
               End Sub)
    End Sub

    <Fact>
    Public Sub VersaoNovaBaixaOInstalador()
        Ui.ResetDb()
        Try
            Ui.Run(Sub()
                       ' A server version above the client's makes login start the forced update.
                       Call New Conexao().Executa("update versaosistema set Versao = '9.99-99'")
                       ' The installer name is built from the version, with "9.99-99" becoming
                       ' 9.99.99.
                       Dim destino As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "CYVELIA.Versao.9.99.99.exe")
                       If IO.File.Exists(destino) Then IO.File.Delete(destino)
                       ' Answers are used in order: Botao1 for the first box (the update offer)
                       ' and Botao2 for the second.
                       Dim msgs = Ui.Responder(xMsgBox.enRetorno.Botao1, xMsgBox.enRetorno.Botao2)
                       Dim tm As New Timer With {.Interval = 100}
                       AddHandler tm.Tick, Sub()
                                               Dim d = Aberto(Of frmDownload)()
                                               ' Clicks only once the download form shows its start
                                               ' button, then stops so it is not clicked again.
                                               If d IsNot Nothing AndAlso d.btnDownload.Text = "&Iniciar Download" AndAlso d.btnDownload.Visible Then d.btnDownload.PerformClick() : tm.Stop()
                                           End Sub
                       tm.Start()
                       Ui.Entrar("rca@empresaa.example", "senha5")
                       Assert.Contains("9.99-99", msgs(0))
                       Assert.Contains("sucesso", msgs(1))
                       Assert.True(IO.File.Exists(destino))
                   End Sub)
        Finally
            ' Runs in Finally so the raised version never leaks into other tests.
            Ui.ResetDb()
        End Try
    End Sub

    <Fact>
    Public Sub JanelaPrincipalAbreCadaTela()
        Ui.Run(Sub()
                   Ui.Responder()
                   Ui.Entrar("interno@empresaa.example", "senha1")
                   Dim p = Aberto(Of frmDashPrincipal)()
                   Dim telas As New Dictionary(Of Button, Type) From {
                       {p.btnVerbas, GetType(frmVerbas)}, {p.btnVerbasPendentes, GetType(frmSelVerbasPendentes)},
                       {p.btnCredito, GetType(frmCreditoSeleciona)}, {p.btnNovoCredito, GetType(frmCredito)},
                       {p.btnClientes, GetType(frmClientesSeleciona)}, {p.btnBancos, GetType(frmBancosSeleciona)},
                       {p.btnIndustrias, GetType(frmIndustriasSeleciona)}, {p.btnEquipe, GetType(frmAlteraEquipe)},
                       {p.btnEmailDigital, GetType(frmAtualizaClientes)}, {p.btnNaoIdentificadas, GetType(FrmVerbasNaoIdentificadas)},
                       {p.btnUpload, GetType(frmUpload)}, {p.btnLogs, GetType(frmLogs)},
                       {p.btnWhatsApp, GetType(frmWhatsApp)}, {p.btnSuporte, GetType(frmSuporte)}}
                   ' Each dashboard button must leave a visible form of its mapped type; the type
                   ' name labels any failure.
                   For Each par In telas
                       par.Key.PerformClick()
                       Assert.True(Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible AndAlso f.GetType() Is par.Value), par.Value.Name)
                   Next
                   ' The pending-verbas list, opened in the loop, must hold rows.
                   Assert.True(Aberto(Of frmSelVerbasPendentes)().lstVerbas.ListCount > 0)
               End Sub)
    End Sub
End Class
