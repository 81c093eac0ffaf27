''' <summary>The ERP jobs: FrmServidor's two workers, frmSincronizaVendasOracle and FrmConsulta,
''' on the seeded ERP stand-in (stubs/erp), and the Oracle SQL the stand-in runs through ConexaoOracle.</summary>
Public Class ErpTests

    ''' <summary>Shows the form; Mono posts every WindowsFormsSynchronizationContext to the first UI thread the process
    ''' had (an earlier test's, gone), so the workers' completion (which clears IsBusy) goes to the thread pool.</summary>
    Private Shared Function Servidor() As FrmServidor
        Dim f As New FrmServidor
        f.Show()
        ' This must come after Show, which installs the forms context. Each worker captures the
        ' context current when its button starts it, so this plain one makes completion, and the
        ' clearing of IsBusy, run on the thread pool.
        Threading.SynchronizationContext.SetSynchronizationContext(New Threading.SynchronizationContext())
        Return f
    End Function

    Private Shared Function Valor(ByVal id As Integer) As Decimal
        ' Reads one verba's real sale as Decimal; throws if no row has that id.
        Return CDec(Ui.Sql("select valorvendareal from tbl_pedverbas where id = " & id).Rows(0)(0))
    End Function

    <Fact>
    Public Sub AtualizarCopiaClientesEIndustriasDoErp()
        Ui.ResetDb()
        Dim db As New Conexao
        ' Clearing codforn and periodoini on verba 2 lets the test prove the registration job
        ' fills them back: supplier 502 and the first day of the previous month.
        db.Executa("update tbl_pedverbas set codforn = null, periodoini = null where id = 2")
        Ui.Run(Sub()
                   Dim f = Servidor()
                   f.btnCadastro.PerformClick()
                   ' Waits up to 120 s; IsBusy clears only because of the context swap in
                   ' Servidor.
                   Assert.True(Ui.Aguardar(Function() Not f.bkwClientes.IsBusy, 120000))
                   Dim novo = Ui.Sql("select RazaoSocial, Cidade, Agencia from Entidades where CodEnt = 1004").Rows(0)
                   Assert.Equal("MERCEARIA D OURO LTDA", novo("RazaoSocial"))
                   Assert.Equal("SAO JOSE DOS CAMPOS", novo("Cidade"))
                   Assert.Equal("2020", novo("Agencia"))
                   ' Client 1001 already existed and keeps its agency.
                   Assert.Equal("1234-5", Ui.Sql("select Agencia from Entidades where CodEnt = 1001").Rows(0)(0))
                   Assert.Equal("501,502,503", String.Join(",", Ui.Sql("select CodIndustria from Industrias order by 1").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
                   Dim verba = Ui.Sql("select codforn, periodoini from tbl_pedverbas where id = 2").Rows(0)
                   Assert.Equal(502, CInt(verba("codforn")))
                   ' On any day of March, for example, the expected date is 1 February.
                   Assert.Equal(DateAdd(DateInterval.Month, -1, New Date(Today.Year, Today.Month, 1)), CDate(verba("periodoini")))
                   ' After the job, the status label returns to its waiting text.
                   Assert.StartsWith("Aguardando", f.lblStatusClientes.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnviarGravaAVendaRealDeCadaVerbaAberta()
        Ui.ResetDb()
        Dim db As New Conexao
        ' Verba 3 gets supplier 502 and a sale of 99, so the job must overwrite it. Expected
        ' results are 1200 for verba 2 and 0 for verba 3.
        db.Executa("update tbl_pedverbas set codforn = 502, valorvendareal = 99 where id = 3")
        Ui.Run(Sub()
                   Dim f = Servidor()
                   f.BtnVerbas.PerformClick()
                   Assert.True(Ui.Aguardar(Function() Not f.bkwVerbas.IsBusy, 120000))
               End Sub)
        ' Checked after Ui.Run returns, from the database alone.
        Assert.Equal(1200D, Valor(2))
        Assert.Equal(0D, Valor(3))
    End Sub

    <Fact>
    Public Sub SincronizaVendasAtualizaSoAsVerbasDoMesPassado()
        Ui.ResetDb()
        Dim db As New Conexao
        ' Verba 2 ends three months back, so the sync must leave its 7 alone while last month's
        ' verba 3 gets 1500.
        db.Executa("update tbl_pedverbas set periodofim = CURDATE() - INTERVAL 3 MONTH, valorvendareal = 7 where id = 2")
        Ui.Run(Sub()
                   Dim f = frmSincronizaVendasOracle.Instance()
                   f.Show()
                   f.btnAtualizar.PerformClick()
                   ' After the update the form is either closed or hidden.
                   Assert.True(f.IsDisposed OrElse Not f.Visible)
               End Sub)
        Assert.Equal(1500D, Valor(3))
        Assert.Equal(7D, Valor(2))
    End Sub

    <Fact>
    Public Sub ConsultaMostraAConsultaEExecutaOComando()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f As New FrmConsulta
                   f.Show()
                   f.TxtConsulta.Text = "select * from pcfornec"
                   f.BtnAtualizar.PerformClick()
                   ' The seeded pcfornec has five rows.
                   Assert.Equal(5, CType(f.dtgConsulta.DataSource, DataTable).Rows.Count)
                   Try
                       f.TxtConsulta.Text = "update pcfornec set dtexclusao = trunc(Sysdate) where codfornec = 504"
                       ' Button1 executes the text as a command rather than a query; a successful
                       ' run shows no message.
                       f.Button1.PerformClick()
                       Dim dt As New DataTable
                       Assert.True(New ConexaoOracle().RetornaDT("select codfornec from pcfornec where dtexclusao = trunc(Sysdate)", dt))
                       ' The numeric column comes back as Decimal, hence 504D.
                       Assert.Equal(504D, dt.Rows.Cast(Of DataRow).Single()(0))
                       Assert.Empty(msgs)
                   Finally
                       ' Finally reverts the exclusion so other tests see supplier 504 unchanged
                       ' even when an assert fails.
                       Call New ConexaoOracle().Executa("update pcfornec set dtexclusao = null where codfornec = 504")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OracleLeNvlEDatasDiaMesAno()
        ' ini is the first day of last month.
        Dim ini As Date = DateAdd(DateInterval.Month, -1, New Date(Today.Year, Today.Month, 1))
        Dim dt As New DataTable
        ' The range runs from day 5 at 00:00:01 to day 15 with no time. NVL keeps orders never
        ' cancelled or cancelled on their own date. Orders 2 and 6 qualify.
        Assert.True(New ConexaoOracle().RetornaDT(" select numped from pcpedc where NVL(dtcancel, data) = data and data between '" &
                                                  Format(ini.AddDays(4).AddSeconds(1), "dd.MM.yyyy HH:mm:ss") & "' and '" & Format(ini.AddDays(14), "dd.MM.yyyy") & "' order by 1", dt))
        Assert.Equal("2,6", String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        ' A failing query makes RetornaDT return False instead of throwing.
        Assert.False(New ConexaoOracle().RetornaDT("select * from tabela_que_nao_existe", New DataTable))
    End Sub
End Class
