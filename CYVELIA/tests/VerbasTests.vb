''' <summary>frmVerbas, where a representative enters a verba request, driven through its own controls.</summary>
Public Class VerbasTests

    ''' <summary>Logs in as the representative (rca 101, supervisor 10) and opens frmVerbas from the main window.</summary>
    Private Shared Function Abrir() As frmVerbas
        ' The seeded representative: the footer asserts below show email, team 10 and rca 101.
        Ui.Entrar("rca@empresaa.example", "senha5")
        Application.OpenForms.OfType(Of frmDashPrincipal)().First().btnVerbas.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmVerbas)().First()
        ' Activating the form lets Digitar's Focus calls move the focus between its boxes.
        f.Activate()
        Return f
    End Function

    ''' <summary>Types a text in a box and moves on to the next box, as the user's Tab does.</summary>
    Private Shared Sub Digitar(ByVal c As Control, ByVal texto As String, ByVal proximo As Control)
        ' The box gets the focus before its text is set, and the focus then moves to proximo. The
        ' form reacts to a typed value on that focus change (client lookup, percentage or e-mail
        ' check). DoEvents lets the queued messages run before the caller asserts.
        c.Focus()
        c.Text = texto
        proximo.Focus()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AbreComCombosPeriodoDoMesEUsuarioEFechaNoSair()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Assert.Equal("SELECIONE O BANCO", f.cmbBanco.Text)
                   Assert.Equal(4, f.cmbBanco.ListCount)
                   Assert.Equal("ESCOLHA", f.cmbIndustrias.Text)
                   Assert.Equal(2, f.cmbIndustrias.ListCount)
                   Assert.Equal(6, f.cmbTipoVerba.ListCount)
                   ' The period defaults to the current month: the 1st through the 1st of next
                   ' month minus one day, e.g. the 30th in a 30-day month.
                   Assert.Equal(New Date(Today.Year, Today.Month, 1), CDate(f.txtPeriodoIni.Value).Date)
                   Assert.Equal(New Date(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1), CDate(f.txtPeriodoFim.Value).Date)
                   Assert.Equal("rca@empresaa.example", f.lblMailFooter.Text)
                   Assert.Equal("10", f.lblEquipeFooter.Text)
                   Assert.Equal("101", f.lblCodRcaFooter.Text)
                   f.btnSair.PerformClick()
                   ' Sair disposes the form instead of only hiding it.
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub CodigoDoClientePreencheEBloqueiaELimparDesbloqueia()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim msgs = Ui.Responder()
                   Digitar(f.txtCodCliente, "1002", f.txtValorVenda)
                   Assert.Empty(msgs)
                   ' Leaving the code box fills the client's registration and bank data from the
                   ' database without any message box.
                   Assert.Equal("SUPERMERCADO SEGUNDO LTDA", f.txtRazaoSocial.Text)
                   Assert.Equal("22.222.222/0001-92", f.txtCNPJ.Text)
                   Assert.Equal("222222222222", f.txtIE.Text)
                   Assert.Equal("ITAU", f.cmbBanco.Text)
                   Assert.Equal("0456", f.txtAgencia.Text)
                   Assert.Equal("20002-2", f.txtConta.Text)
                   ' The filled fields are locked so they cannot be edited after the lookup, and
                   ' Limpar unlocks them again.
                   Assert.True(f.txtRazaoSocial.ReadOnly AndAlso f.cmbBanco.ReadOnly AndAlso f.txtConta.ReadOnly)
                   Assert.True(f.gpbVerbasDigitais.Visible)
                   Assert.Equal("financeiro@supersegundo.example", f.txtEmailCliente.Text)
                   Assert.Equal("Cliente não confirmou e-mail.", f.lblVerbasDigitais.Text)
                   f.btnLimpar.PerformClick()
                   Assert.False(f.txtRazaoSocial.ReadOnly OrElse f.cmbBanco.ReadOnly OrElse f.txtConta.ReadOnly)
               End Sub)
    End Sub

    ''' <summary>
    ''' No reset is done, because this test does not write to the database.
    ''' </summary>
    <Fact>
    Public Sub CodigoDesconhecidoMostraAMensagemELimpa()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim msgs = Ui.Responder()
                   Digitar(f.txtCodCliente, "9999", f.txtValorVenda)
                   Assert.Contains("CLIENTE NÃO CADASTRADO", msgs.Single())
                   ' An unknown code clears the code box and the client fields after the message.
                   Assert.Equal("", f.txtCodCliente.Text)
                   Assert.Equal("", f.txtRazaoSocial.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculaAVerbaOuAPorcentagemEZerarLimpa()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   f.txtValorVenda.Value = 2000
                   ' Leaving the percentage box computes the verba from the sale: 2000 × 5% = 100.
                   Digitar(f.txtPorcentagem, "5", f.txtValorVerba)
                   Assert.Equal(100D, CDec(f.txtValorVerba.Value))
                   ' Button1 zeroes sale and verba and sets the percentage text to "0".
                   f.Button1.PerformClick()
                   Assert.Equal(0D, CDec(f.txtValorVenda.Value))
                   Assert.Equal(0D, CDec(f.txtValorVerba.Value))
                   Assert.Equal("0", f.txtPorcentagem.Text)
                   f.txtValorVenda.Value = 2000
                   f.txtValorVerba.Focus()
                   f.txtValorVerba.Value = 150
                   f.txtNegociacao.Focus()
                   Application.DoEvents()
                   ' The reverse calculation runs when the focus leaves the verba box: 150 / 2000
                   ' = 7,5%, shown with two decimals as "7,50".
                   Assert.Equal("7,50", f.txtPorcentagem.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GravarCriaOPedidoQueOSupervisorVeNosPendentes()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim msgs = Ui.Responder()
                   Digitar(f.txtCodCliente, "1001", f.txtValorVenda)
                   f.txtValorVenda.Value = 2000
                   Digitar(f.txtPorcentagem, "5", f.txtValorVerba)
                   f.cmbIndustrias.Text = "INDUSTRIA BETA"
                   f.rdbGGV.Checked = True
                   f.txtNegociacao.Text = "PONTA DE GONDOLA"
                   f.btnGravar.PerformClick()
                   ' The seed has 7 verbas (see the count check in the next test), so the new
                   ' request gets id 8.
                   Assert.Equal("Solicitação nº 8 enviada com sucesso!", msgs.Single())
               End Sub)
        Dim r = Ui.Sql("select * from tbl_pedverbas where id = 8").Rows(0)
        ' InvariantCulture makes the decimals read as "2000.00" whatever the thread's culture.
        ' Client 1001 brings its own bank, INDUSTRIA BETA brings codforn 502, and a new request
        ' starts at status 0 with arquivo "N".
        Assert.Equal({"10", "101", "GGV", "GGV", "1001", "BANCO DO BRASIL", "2000.00", "5", "100.00", "INDUSTRIA BETA", "502", "PONTA DE GONDOLA", "0", "N"},
                     {"supervisor", "rca", "tp_verba", "responsavel", "cod_cli", "banco", "vl_verba", "procent", "vl_total_vb", "negociacao", "codforn", "neg_realizada", "status", "arquivo"}.Select(Function(c) Convert.ToString(r(c), Globalization.CultureInfo.InvariantCulture)).ToArray())
        Dim ini As New Date(Today.Year, Today.Month, 1)
        Dim fim = ini.AddMonths(1).AddDays(-1)
        Assert.Equal(ini.ToString("dd/MM/yyyy") & " até " & fim.ToString("dd/MM/yyyy"), r("periodo"))
        ' The period text is "dd/MM/yyyy até dd/MM/yyyy". The first date takes characters 1–10 and
        ' " até " takes 11–15, so the end date starts at character 16 (MySQL substring counts from
        ' 1).
        Assert.Equal(fim, CDate(Ui.Sql("select STR_TO_DATE(substring(periodo,16,10),'%d/%m/%Y') from tbl_pedverbas where id = 8").Rows(0)(0)))
        Assert.Equal(fim, CDate(r("periodofim")))
        ' The list frmSelVerbasPendentes.AtualizaLista shows a supervisor (nivel 3) on its pending tab.
        Dim pendentes = Ui.Sql("select t.id from tbl_pedverbas t where t.arquivo in ('','N') and t.supervisor in(10) and t.status = 0 " &
                               "and t.data between '" & ini.ToString("yyyy-MM-dd") & " 00:00' and '" & fim.ToString("yyyy-MM-dd") & " 23:59'")
        Assert.Contains(8, pendentes.Rows.Cast(Of DataRow).Select(Function(x) CInt(x(0))))
    End Sub

    <Fact>
    Public Sub GravarConfereClienteBancoIndustriaVendaEVerba()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim msgs = Ui.Responder()
                   ' Each click is refused with one message, in the order the form checks: client,
                   ' bank, industry, sale, verba. Each later step supplies the field the previous
                   ' message asked for.
                   f.btnGravar.PerformClick()
                   Digitar(f.txtCodCliente, "1003", f.txtValorVenda)
                   f.cmbBanco.Text = "SELECIONE O BANCO"
                   f.btnGravar.PerformClick()
                   f.cmbBanco.Text = "BRADESCO"
                   f.btnGravar.PerformClick()
                   f.cmbIndustrias.Text = "INDUSTRIA ALFA"
                   f.btnGravar.PerformClick()
                   f.txtValorVenda.Value = 1000
                   f.btnGravar.PerformClick()
                   Assert.Equal({"Informe o código do cliente e pesquise novamente!!", "Selecione o banco utilizado pelo cliente!!",
                                 "Selecione a industria da negociação!!", "Informe o valor da venda!!", "Informe o valor da verba!!"}, msgs.ToArray())
               End Sub)
        ' None of the refused attempts saved anything, so the count is still the seeded 7.
        Assert.Equal(7L, CLng(Ui.Sql("select count(*) from tbl_pedverbas").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub EmailDigitalAtualizaOCliente()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   Dim msgs = Ui.Responder()
                   Digitar(f.txtCodCliente, "1003", f.txtValorVenda)
                   Assert.Equal("Cliente sem e-mail cadastrado.", f.lblVerbasDigitais.Text)
                   Digitar(f.txtEmailCliente, "nao-e-email", f.txtEmailClienteConf)
                   ' An address without the e-mail form is refused with a message, and the box is
                   ' cleared.
                   Assert.Contains("não é um e-mail válido", msgs.Single())
                   Assert.Equal("", f.txtEmailCliente.Text)
                   Digitar(f.txtEmailCliente, "contato@emporio.example", f.txtEmailClienteConf)
                   Digitar(f.txtEmailClienteConf, "contato@emporio.example", f.txtValorVenda)
                   f.btnAtualizaEmailDigital.PerformClick()
                   Assert.StartsWith("Parabéns!", msgs.Last())
               End Sub)
        ' The confirmed address is stored on the client, and EmailEnviado is "N".
        Assert.Equal("contato@emporio.example|N", String.Join("|", Ui.Sql("select EmailVerbaDig, EmailEnviado from Entidades where CodEnt = 1003").Rows(0).ItemArray))
    End Sub
End Class
