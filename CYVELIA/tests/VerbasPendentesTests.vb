''' <summary>frmSelVerbasPendentes (the verbas to approve) and frmGerentesModal, driven through their own controls.</summary>
Public Class VerbasPendentesTests

    ''' <summary>Logs in, opens the form from the main window (its default instance, which frmGerentesModal reads) and lists.</summary>
    Private Shared Function Abrir(ByVal email As String, ByVal senha As String) As frmSelVerbasPendentes
        ' Entrar clicks the login button on this thread, so the main window must already be open
        ' when the next line runs; First throws if the login did not open it.
        Ui.Entrar(email, senha)
        Application.OpenForms.OfType(Of frmDashPrincipal)().First().btnVerbasPendentes.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmSelVerbasPendentes)().First()
        ' The form is not assumed to list anything on opening; Ids, Marcar and the totals all read
        ' what this refresh loads.
        f.btnAtualizar.PerformClick()
        Return f
    End Function

    ''' <summary>The ids the list shows, in order, e.g. "2,3".</summary>
    Private Shared Function Ids(ByVal f As frmSelVerbasPendentes) As String
        ' Reads column 0 of every row from 0 to ListCount-1 and joins with commas, so an empty
        ' list gives "" and a single row gives just its id.
        Return String.Join(",", Enumerable.Range(0, f.lstVerbas.ListCount).Select(Function(i) f.lstVerbas.Columns(0).CellValue(i)))
    End Function

    ''' <summary>Selects (and makes current) the row of verba id.</summary>
    Private Shared Sub Marcar(ByVal f As frmSelVerbasPendentes, ByVal id As Integer)
        ' First throws when the id is not listed, so a test fails here instead of acting on
        ' another row.
        Dim i = Enumerable.Range(0, f.lstVerbas.ListCount).First(Function(r) CInt(f.lstVerbas.Columns(0).CellValue(r)) = id)
        f.lstVerbas.SetSelected(i, True)
        ' Setting Row as well as the selection makes it the current row, which the detail labels
        ' and the comprovante button follow, as LinhaMostraAsDatasEAbreOComprovante checks right
        ' after each Marcar.
        f.lstVerbas.Row = i
    End Sub

    ''' <summary>Runs acao once on the first visible form that matches (a dialog the code under test opens modally).</summary>
    Private Shared Sub Quando(ByVal cond As Func(Of Form, Boolean), ByVal acao As Action(Of Form))
        ' This Windows Forms timer ticks through the message loop, and a modal dialog's own loop
        ' keeps pumping it. That is why the callers register Quando before the click that opens
        ' the dialog: PerformClick does not return until the dialog closes.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso cond(x))
                                If d Is Nothing Then Exit Sub
                                ' The timer is stopped before acao runs, because acao can pump
                                ' messages (a click that closes the dialog); a tick during that
                                ' would run acao a second time.
                                tm.Stop()
                                acao(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Answers the runtime's InputBox (a plain Form with a TextBox) with texto and OK.</summary>
    Private Shared Sub Digitar(ByVal texto As String)
        ' Matches only an exact Form, not a subclass, so frmMsgBox, the runtime's message box form
        ' and the program's own forms are left to Responder or to other Quando calls.
        Quando(Function(x) x.GetType() Is GetType(Form), Sub(d)
                                                             d.Controls.OfType(Of TextBox)().First().Text = texto
                                                             d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                                         End Sub)
    End Sub

    Private Shared Function Verba(ByVal id As Integer) As DataRow
        ' Rows(0) throws when no verba has that id, which fails the test at the lookup.
        Return Ui.Sql("select * from tbl_pedverbas where id = " & id).Rows(0)
    End Function

    Private Shared Function Logs(ByVal mensagem As String) As Integer
        ' LIKE with a trailing % counts messages that start with the text, so a prefix such as
        ' "Verba Reprovada: 1" also counts a message for id 10 or higher.
        Return Ui.Sql("select count(*) from logs where mensagem like '" & mensagem & "%'").Rows(0)(0)
    End Function

    <Fact>
    Public Sub ListaEFiltraComTotais()
        ' Each test reloads the seed, so the ids, totals and statuses asserted below start from
        ' the same rows; the assembly turns off parallel runs, so tests do not share the database
        ' at the same time.
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   Assert.Equal(" SELECIONE A INDUSTRIA", f.cmbIndustrias.Text)
                   Assert.Equal("TODOS", f.cmbCodSupervisor.Text)
                   ' The internal user's pending list in the seed holds verbas 2 and 3.
                   ' ProtocoloEmExcel shows verba 2 at 200,00, so the 230,00 total means verba 3
                   ' is 30,00.
                   Assert.Equal("2,3", Ids(f))
                   Assert.Equal("230,00", f.lblSomaVerbas.Text)
                   f.txtCodRCA.Text = "101"
                   f.btnPesquisar.PerformClick()
                   Assert.Equal("3", Ids(f))
                   ' Each filter is cleared before the next one is set, so each assertion checks a
                   ' single filter.
                   f.txtCodRCA.Text = ""
                   f.cmbTipoVerba.Text = "COMPRAS"
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("2", Ids(f))
                   f.cmbTipoVerba.Text = "TODOS"
                   f.cmbIndustrias.Text = "INDUSTRIA ALFA"
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("3", Ids(f))
                   ' Going back to index 0 removes the industry filter. Verba 2 is INDUSTRIA BETA,
                   ' so it would not appear if ALFA were still selected.
                   f.cmbIndustrias.SelectedIndex = 0
                   f.txtCodCliente.Text = "1002"
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("2", Ids(f))
                   f.txtCodCliente.Text = ""
                   f.cmbCodSupervisor.Text = "SUPERVISOR VINTE"
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("", Ids(f))
                   f.cmbCodSupervisor.Text = "TODOS"
                   ' First day of the previous month. On the 15th, for example, AddMonths(-1)
                   ' lands on the 15th of the previous month and AddDays(1 - 15) moves to its 1st.
                   f.txtDataIni.Value = Today.AddMonths(-1).AddDays(1 - Today.AddMonths(-1).Day)
                   ' No refresh click follows, so checking the radio button reloads the list by
                   ' itself, showing the approved verbas 5 and 7 from the new start date.
                   f.rdAprovados.Checked = True
                   Assert.Equal("5,7", Ids(f))
                   Assert.Equal("2", f.lblSomaQtd.Text)
               End Sub)
        ' A supervisor sees only their own team's verbas awaiting them; a department user only that department's.
        Ui.Run(Sub()
                   Dim f = Abrir("supervisor@empresaa.example", "senha3")
                   Assert.Equal("1", Ids(f))
                   ' The supervisor filter is locked for a supervisor, so they cannot list another
                   ' team.
                   Assert.False(f.cmbCodSupervisor.Enabled)
               End Sub)
        Ui.Run(Sub() Assert.Equal("1,2,4", Ids(Abrir("financeiro@empresaa.example", "senha7"))))
    End Sub

    <Fact>
    Public Sub SelecaoMultiplaESelecionarTodosSomam()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   ' The select-all box appears only in multiple selection mode.
                   Assert.False(f.chSelecionarTodos.Visible)
                   f.RdSelecaoMultipla.Checked = True
                   Assert.True(f.chSelecionarTodos.Visible)
                   f.chSelecionarTodos.Checked = True
                   ' Selecting all gives the same count and sum as the whole list of 2 and 3
                   ' (200,00 + 30,00).
                   Assert.Equal("2", f.lblSomaQtdSel.Text)
                   Assert.Equal("230,00", f.lblSomaVerbasSel.Text)
                   f.chSelecionarTodos.Checked = False
                   ' Unchecking deselects every row, so the selected count falls to 0.
                   Assert.Equal("0", f.lblSomaQtdSel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LinhaMostraAsDatasEAbreOComprovante()
        Ui.ResetDb()
        Dim abertos As String = IO.Path.Combine(Ui.Stubs, "opened.txt")
        ' A missing file counts as length 0, so the whole file is new text.
        Dim antes As Long = If(IO.File.Exists(abertos), New IO.FileInfo(abertos).Length, 0)
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   f.txtDataIni.Value = Today.AddMonths(-1).AddDays(1 - Today.AddMonths(-1).Day)
                   f.rdAprovados.Checked = True
                   Marcar(f, 5)
                   Dim v = Verba(5)
                   ' Each date label shows its database column in dd/MM/yyyy HH:mm:ss form.
                   Assert.Equal(CDate(v("data")).ToString("dd/MM/yyyy HH:mm:ss"), f.lblDtAbertura.Text)
                   Assert.Equal(CDate(v("dtAcaoSupervisor")).ToString("dd/MM/yyyy HH:mm:ss"), f.lblDtAcaoSup.Text)
                   Assert.Equal(CDate(v("dtAcaoInternos")).ToString("dd/MM/yyyy HH:mm:ss"), f.lblDtAcaoInternos.Text)
                   ' Verba 5 has no payment proof to open, so the button stays disabled. Verba 7
                   ' enables it.
                   Assert.False(f.btnComprovantePgto.Enabled)
                   Marcar(f, 7)
                   Assert.True(f.btnComprovantePgto.Enabled)
                   f.btnComprovantePgto.PerformClick()
                   ' The document is opened outside this thread, so Aguardar pumps messages for up
                   ' to 10 seconds until the file has grown.
                   Assert.True(Ui.Aguardar(Function() IO.File.Exists(abertos) AndAlso New IO.FileInfo(abertos).Length > antes))
               End Sub)
        ' Substring(antes) skips what earlier runs wrote, and the expected link must be in the new
        ' text.
        Assert.Contains("http://verbas.empresa.example/comprovantes/comprovante_verba7.pdf", IO.File.ReadAllText(abertos).Substring(CInt(antes)))
    End Sub

    <Theory>
    <InlineData("interno@empresaa.example", "senha1", "dtAcaoInternos", "Verba Aprovada Internos: 2 - usuário: USUARIO INTERNO")>
    <InlineData("gerente@empresaa.example", "senha2", "dtAcaoGerente", "Verba Aprovada: 2 - usuário: GERENTE")>
    Public Sub AprovaPorNivel(ByVal email As String, ByVal senha As String, ByVal campoData As String, ByVal log As String)
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir(email, senha)
                   Marcar(f, 2)
                   ' Responder's timer has to exist before the click, because the success box is
                   ' modal and PerformClick blocks until it is answered (Botao1 by default).
                   ' Single also proves that exactly one box appeared.
                   Dim msgs = Ui.Responder()
                   f.btnAprovar.PerformClick()
                   Assert.StartsWith("VERBAS APROVADAS COM SUCESSO!", msgs.Single())
                   ' The approved verba leaves the pending list.
                   Assert.Equal("3", Ids(f))
               End Sub)
        Dim v = Verba(2)
        Assert.Equal(3, v("status"))
        Assert.Equal(1, v("Email"))
        ' The user's level decides which date column is stamped: dtAcaoInternos for the internal
        ' user, dtAcaoGerente for the manager.
        Assert.False(IsDBNull(v(campoData)))
        Assert.Equal(1, Logs(log))
    End Sub

    <Fact>
    Public Sub SupervisorAprovaEnviandoAoDepartamento()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir("supervisor@empresaa.example", "senha3")
                   Marcar(f, 1)
                   ' For a supervisor, Aprovar does not approve yet. It shows a destination list,
                   ' and choosing an entry does the approval.
                   f.btnAprovar.PerformClick()
                   Assert.True(f.lstAprovaVerbas.Visible)
                   ' Registered before the selection, because selecting the entry is what opens
                   ' the modal success box.
                   Dim msgs = Ui.Responder()
                   f.lstAprovaVerbas.SelectedItem = "APROVAR -> P & G"
                   Assert.StartsWith("VERBAS APROVADAS COM SUCESSO!", msgs.Single())
                   Assert.False(f.lstAprovaVerbas.Visible)
                   Assert.Equal("", Ids(f))
               End Sub)
        Dim v = Verba(1)
        ' Sending to P & G leaves status at 1 and sets responsavel to PROCTER, so the verba leaves
        ' the supervisor's list.
        Assert.Equal(1, v("status"))
        Assert.Equal("PROCTER", v("responsavel"))
        Assert.False(IsDBNull(v("dtAcaoSupervisor")))
        Assert.Equal(1, Logs("Verba Aprovada: 1 - usuário: SUPERVISOR DEZ"))
    End Sub

    <Theory>
    <InlineData("supervisor@empresaa.example", "senha3", 1, 2, "dtAcaoSupervisor")>
    <InlineData("gerente@empresaa.example", "senha2", 2, 4, "dtAcaoGerente")>
    Public Sub ReprovaComMotivo(ByVal email As String, ByVal senha As String, ByVal id As Integer, ByVal status As Integer, ByVal campoData As String)
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir(email, senha)
                   Marcar(f, id)
                   Dim msgs = Ui.Responder()
                   ' Two timers run at once: Digitar answers the reason InputBox, and Responder
                   ' answers every message box. Any box before the success one gets Botao1, so the
                   ' success text is checked with Last.
                   Digitar("sem nota fiscal")
                   f.btnReprovar.PerformClick()
                   Assert.StartsWith("VERBAS REPROVADAS COM SUCESSO!", msgs.Last())
               End Sub)
        Dim v = Verba(id)
        ' The status after a rejection depends on the level: 2 for the supervisor, 4 for the
        ' manager.
        Assert.Equal(status, v("status"))
        ' The reason is stored in upper case.
        Assert.Equal("SEM NOTA FISCAL", v("motivo"))
        Assert.False(IsDBNull(v(campoData)))
        Assert.Equal(1, Logs("Verba Reprovada: " & id))
    End Sub

    <Fact>
    Public Sub DevolveAoSupervisor()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   Marcar(f, 3)
                   Dim msgs = Ui.Responder()
                   f.btnDevolver.PerformClick()
                   Assert.StartsWith("VERBAS DEVOLVIDAS PARA SUPERVISOR!", msgs.Single())
                   Assert.Equal("2", Ids(f))
               End Sub)
        ' Returning to the supervisor sets status 0, and verba 2 is then the only one left in the
        ' internal user's list.
        Assert.Equal(0, Verba(3)("status"))
        Assert.Equal(1, Logs("Devolveu Verba(s): 3"))
    End Sub

    <Fact>
    Public Sub VisualizaEEditaUmaVerba()
        Ui.ResetDb()
        ' The dialog callbacks add to this list and the asserts run after Run returns, so a dialog
        ' that never opened shows up as a missing entry.
        Dim visto As New List(Of String)
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   Marcar(f, 3)
                   Quando(Function(x) TypeOf x Is frmGerentesModal, Sub(d)
                                                                        Dim m As frmGerentesModal = d
                                                                        ' Records id, situation and whether the verba value
                                                                        ' is read-only. Opened from Pedido Completo it is
                                                                        ' read-only (True); opened from Editar it is
                                                                        ' editable (False).
                                                                        visto.Add(m.txtIdVerba.Text & "|" & m.txtSituacao.Text & "|" & m.txtValorVerba.ReadOnly)
                                                                        m.btnSair.PerformClick()
                                                                    End Sub)
                   f.btnPedidoCompleto.PerformClick()
                   Marcar(f, 2)
                   Dim msgs = Ui.Responder()
                   Quando(Function(x) TypeOf x Is frmGerentesModal, Sub(d)
                                                                        Dim m As frmGerentesModal = d
                                                                        visto.Add(m.txtIdVerba.Text & "|" & m.txtSituacao.Text & "|" & m.txtValorVerba.ReadOnly)
                                                                        m.txtPorcentagem.Text = ""
                                                                        ' With the percentage emptied, CalculaVerba still
                                                                        ' runs, and Zerar then leaves the value at 0 and the
                                                                        ' percentage at "0", giving the "0|0" entry.
                                                                        m.CalculaVerba()
                                                                        m.btnZerar.PerformClick()
                                                                        visto.Add(CDbl(m.txtValorVerba.Value) & "|" & m.txtPorcentagem.Text)
                                                                        m.txtValorVenda.Value = 2000
                                                                        m.txtPorcentagem.Text = "5"
                                                                        ' 2000 at 5% gives a verba of 100. As the database
                                                                        ' asserts show, vl_verba stores the sale value
                                                                        ' (2000) and vl_total_vb the verba (100).
                                                                        m.CalculaVerba()
                                                                        m.btnGravar.PerformClick()
                                                                    End Sub)
                   f.btnEditar.PerformClick()
                   Assert.Contains("alterada com sucesso", msgs.Single())
                   ' The list total becomes the new 100,00 of verba 2 plus 30,00 of verba 3.
                   Assert.Equal("130,00", f.lblSomaVerbas.Text)
               End Sub)
        Assert.Equal({"3|Aprovada pelo Sup.|True", "2|Aprovada pelo Sup.|False", "0|0"}, visto)
        Dim v = Verba(2)
        Assert.Equal(2000D, CDec(v("vl_verba")))
        Assert.Equal(100D, CDec(v("vl_total_vb")))
        Assert.Equal("5", v("procent"))
        Assert.Equal("INDUSTRIA BETA", v("negociacao"))
    End Sub

    ''' <summary>Prints the selection (saved as PDF here) and then approves those in status 1 whose real sales reach the target.</summary>
    <Fact>
    Public Sub ImprimeDeAaZEAprovaAsQueAtingiramAMeta()
        Ui.ResetDb()
        ' A real sale of 1500 on verba 3 makes it reach its target while verba 2 does not, so only
        ' verba 3 is approved by the print run.
        Ui.Sql("update tbl_pedverbas set valorvendareal = 1500 where id = 3")
        ' A Guid in the name keeps each run's PDF path unique.
        Dim pdf As String = IO.Path.Combine(IO.Path.GetTempPath(), "verbas-a-z-" & Guid.NewGuid().ToString("N") & ".pdf")
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   f.RdSelecaoMultipla.Checked = True
                   f.chSelecionarTodos.Checked = True
                   Quando(Function(x) TypeOf x Is frmRelatorio, Sub(d)
                                                                    Dim r As frmRelatorio = d
                                                                    ' Turning off printing and saving to ArquivoPDF
                                                                    ' sends the report to a file, so the test can check
                                                                    ' it without a printer.
                                                                    r.chImprimir.Checked = False
                                                                    r.chSalvar.Checked = True
                                                                    r.ArquivoPDF = pdf
                                                                    r.btnOk.PerformClick()
                                                                End Sub)
                   ' Imprimir only shows the list of print options. Selecting an entry starts the
                   ' report, so the frmRelatorio watcher must already be running.
                   f.btnImprimir.PerformClick()
                   f.lstImprimeVerbas.SelectedItem = "Imprimir de A a Z (Internos)"
               End Sub)
        Assert.True(New IO.FileInfo(pdf).Length > 0)
        IO.File.Delete(pdf)
        Assert.Equal(3, Verba(3)("status"))
        ' Verba 2 stays at status 1 and gets no approval log, since its real sales do not reach
        ' the target.
        Assert.Equal(1, Verba(2)("status"))
        Assert.Equal(0, Logs("Verba Aprovada: 2 - usuário: USUARIO INTERNO"))
        Assert.Equal(1, Logs("Verba Aprovada: 3 - usuário: USUARIO INTERNO"))
    End Sub

    <Fact>
    Public Sub ProtocoloEmExcel()
        Ui.ResetDb()
        Dim dir As String = IO.Path.Combine(Ui.Stubs, "excel")
        ' Files already in the folder are noted, so Except(antes).Single() finds the one file this
        ' run created and fails if there are none or several.
        Dim antes = If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir), {})
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   Dim msgs = Ui.Responder()
                   f.btnImprimir.PerformClick()
                   f.lstImprimeVerbas.SelectedItem = "Protocolo em Excel (Supervisores)"
                   Assert.Equal("Arquivo Gerado Com Sucesso!", msgs.Single())
               End Sub)
        Dim linhas = IO.File.ReadAllLines(IO.Directory.GetFiles(dir).Except(antes).Single())
        ' The title row has trailing tabs, which are trimmed before comparing.
        Assert.Equal("PROTOCOLO DE ENTREGA DAS VERBAS LANÇADAS NO SISTEMA", linhas(0).TrimEnd(ControlChars.Tab))
        Assert.Equal("ID	CÓD.	CLIENTE	VL. VENDA	VL. VERBA	INDUSTRIA	RCA	DT.ENT.REAL	ASSINATURA", linhas(1))
        ' Tab-separated row for verba 2. DT.ENT.REAL is today's short date in the current culture,
        ' and the signature column is empty, so the line ends with a tab.
        Assert.Equal("2	1002	SUPERMERCADO SEGUNDO LTDA	5000,00	200,00	INDUSTRIA BETA	102	" & Today.ToShortDateString & "	", linhas(2))
        Assert.StartsWith("3	1001	MERCADO PRIMEIRO LTDA", linhas(3))
    End Sub

    <Fact>
    Public Sub LimpaAListaEAbreAVerificacaoAutomatica()
        Ui.ResetDb()
        Dim aberta As Boolean
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   f.btnLimparLista.PerformClick()
                   ' Limpar removes the list's columns, not just its rows, and resets the count to
                   ' 0.
                   Assert.Equal(0, f.lstVerbas.Columns.Count)
                   Assert.Equal("0", f.lblSomaQtd.Text)
                   Dim msgs = Ui.Responder()
                   f.btnAtualizar.PerformClick()
                   Assert.Equal("2,3", Ids(f))
                   ' The refresh after clearing rebuilds the list without showing any message box.
                   Assert.Empty(msgs)
                   Assert.True(f.btnVerificaçãoAutomatica.Visible)
                   Quando(Function(x) TypeOf x Is frmSelVerbasPendentesAprovacaoAutomatica, Sub(d)
                                                                                               aberta = True
                                                                                               ' Closing the dialog lets the modal call started by
                                                                                               ' the click return, so Run can finish.
                                                                                               d.Close()
                                                                                           End Sub)
                   f.btnVerificaçãoAutomatica.PerformClick()
               End Sub)
        Assert.True(aberta)
    End Sub

    ''' <summary>What the code checks: approve and reject need a selected row; an empty reason abandons the rejection.</summary>
    <Fact>
    Public Sub SemSelecaoOuMotivoVazioNaoAprovaNemReprova()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim f = Abrir("interno@empresaa.example", "senha1")
                   Dim msgs = Ui.Responder()
                   f.btnAprovar.PerformClick()
                   f.btnReprovar.PerformClick()
                   ' With no row selected, both buttons show the same warning and do nothing else.
                   Assert.Equal({"Não existe registro selecionado !", "Não existe registro selecionado !"}, msgs)
                   Marcar(f, 2)
                   ' An empty reason from the InputBox abandons the rejection, so verba 2 keeps
                   ' status 1 and gets no approval or rejection log.
                   Digitar("")
                   f.btnReprovar.PerformClick()
               End Sub)
        Assert.Equal(0, Logs("Verba Aprovada Internos: 2"))
        Assert.Equal(0, Logs("Verba Reprovada: 2"))
        Assert.Equal(1, Verba(2)("status"))
    End Sub
End Class
