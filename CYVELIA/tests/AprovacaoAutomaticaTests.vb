''' <summary>frmSelVerbasPendentesAprovacaoAutomatica: last month's pending verbas with their real
''' sales, approving those that met their target.</summary>
Public Class AprovacaoAutomaticaTests

    ''' <summary>Verbas 2 (target 5000) and 3 (target 1000) are pending; both sold 1500, so only 3 met it.</summary>
    Private Shared Sub Vendas()
        Ui.ResetDb()
        ' This runs before Ui.Run, so the sales are already in the table when the form first
        ' loads.
        Call New Conexao().Executa("update tbl_pedverbas set valorvendareal = 1500 where id in (2, 3)")
    End Sub

    ''' <summary>
    ''' Every test that checks lstVerbas relies on the Atualizar click here to fill the list. The
    ''' defaults sign in the internal user, and the two print tests pass other credentials.
    ''' </summary>
    Private Shared Function Abrir(Optional ByVal email As String = "interno@empresaa.example", Optional ByVal senha As String = "senha1") As frmSelVerbasPendentesAprovacaoAutomatica
        Ui.Entrar(email, senha)
        Dim f = frmSelVerbasPendentesAprovacaoAutomatica.Instance()
        f.Show()
        f.btnAtualizar.PerformClick()
        Return f
    End Function

    Private Shared Function Ids(ByVal f As frmSelVerbasPendentesAprovacaoAutomatica) As String
        ' The ids in column 0 are sorted before joining, so the result does not depend on the
        ' grid's order: both verbas give "2,3".
        Return String.Join(",", Enumerable.Range(0, f.lstVerbas.ListCount).Select(Function(i) f.lstVerbas.Columns(0).CellValue(i)).OrderBy(Function(v) v))
    End Function

    <Fact>
    Public Sub AbreDoPendentesComOMesPassadoEOsFiltrosESai()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Ui.Entrar("interno@empresaa.example", "senha1")
                   Dim p As New frmSelVerbasPendentes
                   p.Show()
                   Dim f As frmSelVerbasPendentesAprovacaoAutomatica = Nothing
                   Dim visto As String = ""
                   ' The timer is started before the button click because that click opens the
                   ' form modally and blocks. The tick runs inside the modal loop, reads the
                   ' form's state and then presses Sair, which lets PerformClick return.
                   Dim tm As New Timer With {.Interval = 100}
                   AddHandler tm.Tick, Sub()
                                           tm.Stop()
                                           f = frmSelVerbasPendentesAprovacaoAutomatica.Instance()
                                           visto = f.Visible & ";" & CDate(f.txtDataIni.Value).ToString("yyyy-MM-dd") & ";" & CDate(f.txtDataFim.Value).ToString("yyyy-MM-dd") & ";" &
                                                   f.cmbCodSupervisor.Text & f.cmbCodSupervisor.ListCount & ";" & f.cmbCodIndustria.Text.Trim & f.cmbCodIndustria.ListCount & ";" & f.cmbTipoVerba.ListCount
                                           f.btnSair.PerformClick()
                                       End Sub
                   tm.Start()
                   p.btnVerificaçãoAutomatica.PerformClick()
                   ' The expected range is the whole previous month, from day 1 of that month to
                   ' the day before day 1 of the current month. AddMonths(-1) also crosses the
                   ' year correctly in January.
                   Dim ini = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
                   Assert.Equal("True;" & ini.ToString("yyyy-MM-dd") & ";" & ini.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd") & ";TODOS3;TODAS3;6", visto)
                   ' After Sair the instance is disposed and the parent screen is enabled again.
                   Assert.True(f.IsDisposed)
                   Assert.True(Ui.Habilitada(p))
                   Assert.Empty(msgs)
               End Sub)
    End Sub

    <Fact>
    Public Sub ListaPorFiltroComTotaisDasAtingidasEDasNao()
        Vendas()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir()
                   Assert.Equal("2,3", Ids(f))
                   ' Traced from the seed: 2 verbas, 1 met its target (3) and 1 did not (2). The
                   ' verba totals are 30,00 + 200,00 = 230,00, split as 30,00 met and 200,00 not
                   ' met, written with a comma decimal separator.
                   Assert.Equal("2;1;1;230,00;30,00;200,00", String.Join(";", f.lblSomaQtd.Text, f.lblSomaSim.Text, f.lblSomaNao.Text, f.lblSomaVerbas.Text, f.lblSomaVerbasSim.Text, f.lblSomaVerbasNao.Text))
                   ' The industria filter only takes effect after Atualizar. With index 1 chosen,
                   ' only verba 3 remains.
                   f.cmbCodIndustria.SelectedIndex = 1
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("3", Ids(f))
                   ' For verba 3, column 8 holds the real sale (1500) set by Vendas, and column 6
                   ' holds its target (1000).
                   Assert.Equal(1500D, CDec(f.lstVerbas.Columns(8).CellValue(0)))
                   Assert.Equal(1000D, CDec(f.lstVerbas.Columns(6).CellValue(0)))
                   Assert.Empty(msgs)
               End Sub)
    End Sub

    <Fact>
    Public Sub AtualizarGravaOCodigoDaIndustriaQueFaltava()
        Vendas()
        ' The industria code is cleared in the table so that only the form's refresh can write it
        ' back.
        Call New Conexao().Executa("update tbl_pedverbas set codforn = 0 where id = 2")
        ' This test makes no assertion on the form itself. It checks the table after Ui.Run
        ' returns.
        Ui.Run(Sub() Abrir())
        Assert.Equal(502, CInt(Ui.Sql("select codforn from tbl_pedverbas where id = 2").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AprovaAsSelecionadasQueAtingiramAMeta()
        Vendas()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir()
                   f.RdSelecaoMultipla.Checked = True
                   f.chSelecionarTodos.Checked = True
                   ' Select-all takes both rows, even verba 2, which missed its target, so the
                   ' selection shows a count of 2 and a total of 230,00.
                   Assert.Equal("2;230,00", f.lblSomaQtdSel.Text & ";" & f.lblSomaVerbasSel.Text)
                   ' A confirmation mentioning APROVAR comes first, then a summary. Of the two
                   ' selected verbas only verba 3 is approved, so "1 - VERBAS APROVADAS" is shown
                   ' and the refreshed list keeps only verba 2.
                   f.btnAprovar.PerformClick()
                   Assert.Equal(2, msgs.Count)
                   Assert.Contains("APROVAR", msgs(0))
                   Assert.StartsWith("1 - VERBAS APROVADAS", msgs(1))
                   Assert.Equal("2", Ids(f))
               End Sub)
        ' Each row gives "status;flag", joined with ",". Verba 2 keeps status 1 with no
        ' dtAcaoInternos (0), and verba 3 gets status 3 with the date set (1), so the result is
        ' "1;0,3;1".
        Assert.Equal("1;0,3;1", String.Join(",", Ui.Sql("select status, dtAcaoInternos is not null from tbl_pedverbas where id in (2, 3) order by id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ";" & r(1))))
        ' Exactly one log row is written for the approved verba, naming the user.
        Assert.Equal(1, CInt(Ui.Sql("select count(*) from logs where IdVerba = '3' and mensagem like 'Verba Aprovada: 3 - usuário: USUARIO INTERNO%'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AprovarSemSelecaoNaoGravaNada()
        Vendas()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir()
                   ' In the default single-selection mode nothing is selected after loading.
                   Assert.Equal(0, f.lstVerbas.SelectedIndices.Count)
                   f.btnAprovar.PerformClick()
                   ' Even with nothing selected, the click still shows two message boxes, the
                   ' first a confirmation mentioning APROVAR.
                   Assert.Equal(2, msgs.Count)
                   Assert.Contains("APROVAR", msgs(0))
               End Sub)
        ' The count of status-1 verbas stays at 2, and no log row names the user, so nothing was
        ' written.
        Assert.Equal(2, Ui.Sql("select id from tbl_pedverbas where status = 1").Rows.Count)
        Assert.Equal(0, Ui.Sql("select id from logs where IdVerba in ('2', '3') and mensagem like '%USUARIO INTERNO%'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AlternaSelecaoSimplesEMultipla()
        Vendas()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   f.RdSelecaoMultipla.Checked = True
                   ' Multiple selection switches the grid to check boxes and shows select-all.
                   ' Single selection switches back and hides it.
                   Assert.Equal("CheckBox;True", f.lstVerbas.SelectionMode.ToString() & ";" & f.chSelecionarTodos.Visible)
                   f.rdSelecaoSimples.Checked = True
                   Assert.Equal("One;False", f.lstVerbas.SelectionMode.ToString() & ";" & f.chSelecionarTodos.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ColunasEscondeADesmarcada()
        Vendas()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir()
                   f.ColunasToolStripMenuItem.PerformClick()
                   Assert.True(f.pnColunas.Visible)
                   ' The column picker lists 24 columns. Deselecting entry 5 hides display column
                   ' 5 after the next refresh, and neighbouring column 4 stays visible.
                   Assert.Equal(24, f.lstColunas.ListCount)
                   f.lstColunas.SetSelected(5, False)
                   f.btnSairConfigColunas.PerformClick()
                   Assert.False(f.pnColunas.Visible)
                   f.btnAtualizar.PerformClick()
                   Assert.False(f.lstVerbas.Splits(0).DisplayColumns(5).Visible)
                   Assert.True(f.lstVerbas.Splits(0).DisplayColumns(4).Visible)
                   Assert.Empty(msgs)
               End Sub)
    End Sub

    <Fact>
    Public Sub LimparEsvaziaAListaEOTotal()
        Vendas()
        Ui.Run(Sub()
                   Dim f = Abrir()
                   f.btnLimparLista.PerformClick()
                   ' Limpar removes the grid's columns as well as its rows, and both totals read
                   ' 0.
                   Assert.Equal(0, f.lstVerbas.Columns.Count)
                   Assert.Equal("0;0", f.lblSomaQtd.Value & ";" & f.lblSomaVerbas.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub SincronizarTrazAVendaRealDoErp()
        ' Only ResetDb is called, not Vendas, so the real sales can come only from the sync.
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir()
                   ' The timer polls every 100 ms until the sync form is visible and then presses
                   ' its Atualizar. btnSincronizar's click blocks until that form closes.
                   Dim tm As New Timer With {.Interval = 100}
                   AddHandler tm.Tick, Sub()
                                           Dim s = Application.OpenForms.OfType(Of frmSincronizaVendasOracle)().FirstOrDefault(Function(x) x.Visible)
                                           If s Is Nothing Then Exit Sub
                                           tm.Stop()
                                           s.btnAtualizar.PerformClick()
                                       End Sub
                   tm.Start()
                   f.btnSincronizar.PerformClick()
                   f.btnAtualizar.PerformClick()
                   ' After syncing, the refresh splits the two verbas into one met and one not
                   ' met, which is the same result Vendas produces by writing to the table
                   ' directly.
                   Assert.Equal("1;1", f.lblSomaSim.Text & ";" & f.lblSomaNao.Text)
                   Assert.Empty(msgs)
               End Sub)
        Assert.Equal(1500D, CDec(Ui.Sql("select valorvendareal from tbl_pedverbas where id = 3").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ProtocoloExcelLevaAsVerbasDaLista()
        Vendas()
        ' The export file is found as the single .tsv in this folder written since inicio, so
        ' earlier runs' files are ignored.
        Dim pasta = IO.Path.Combine(Ui.Stubs, "excel")
        Dim inicio = Date.Now
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Abrir("financeiro@empresaa.example", "senha7")
                   f.btnImprimir.PerformClick()
                   ' Choosing the item in the print list starts the export; no other button is
                   ' pressed.
                   f.lstImprimeVerbas.SelectedItem = "Protocolo em Excel (Supervisores)"
                   Assert.Equal({"Arquivo Gerado Com Sucesso!"}, msgs)
               End Sub)
        Dim arq = New IO.DirectoryInfo(pasta).GetFiles("*.tsv").Where(Function(a) a.LastWriteTime >= inicio).Single()
        ' The first two lines are skipped, each remaining line is split on tabs, and the rows are
        ' sorted by the id in the first field. Fields 0 to 6 are id, client code, client name,
        ' target, verba value, industria name and industria code.
        Dim linhas = IO.File.ReadAllLines(arq.FullName).Skip(2).Select(Function(l) l.Split(vbTab(0))).OrderBy(Function(c) c(0)).ToList()
        Assert.Equal({"2;1002;SUPERMERCADO SEGUNDO LTDA;5000,00;200,00;INDUSTRIA BETA;102", "3;1001;MERCADO PRIMEIRO LTDA;1000,00;30,00;INDUSTRIA ALFA;101"},
                     linhas.Select(Function(c) String.Join(";", c(0), c(1), c(2), c(3), c(4), c(5), c(6))))
    End Sub

    <Fact>
    Public Sub ImprimeDeAAZAsSelecionadas()
        Vendas()
        Dim pdf = IO.Path.Combine(IO.Path.GetTempPath(), "aprovacao-automatica-teste.pdf")
        IO.File.Delete(pdf)
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder(xMsgBox.enRetorno.Botao2)
                   Dim f = Abrir("financeiro@empresaa.example", "senha7")
                   ' The row selected is the one whose id column equals 3.
                   f.lstVerbas.SelectedIndex = Enumerable.Range(0, f.lstVerbas.ListCount).First(Function(i) f.lstVerbas.Columns(0).CellValue(i) = 3)
                   ' The timer waits for frmRelatorio, switches it from printing to saving, points
                   ' it at the temp PDF and confirms.
                   Dim tm As New Timer With {.Interval = 100}
                   AddHandler tm.Tick, Sub()
                                           Dim r = Application.OpenForms.OfType(Of frmRelatorio)().FirstOrDefault(Function(x) x.Visible)
                                           If r Is Nothing Then Exit Sub
                                           tm.Stop()
                                           r.chImprimir.Checked = False
                                           r.chSalvar.Checked = True
                                           r.ArquivoPDF = pdf
                                           r.btnOk.PerformClick()
                                       End Sub
                   tm.Start()
                   f.btnImprimir.PerformClick()
                   f.lstImprimeVerbas.SelectedItem = "Imprimir de A a Z (Internos)"
                   ' The first choice produces no file. Resetting SelectedIndex to -1 lets the
                   ' same item be chosen again as a new selection.
                   Assert.False(IO.File.Exists(pdf))
                   f.lstImprimeVerbas.SelectedIndex = -1
                   f.lstImprimeVerbas.SelectedItem = "Imprimir de A a Z (Internos)"
                   Assert.Equal(2, msgs.Count)
                   Assert.Contains("impressão", msgs(1))
               End Sub)
        ' The saved file starts with the PDF signature.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
    End Sub
End Class
