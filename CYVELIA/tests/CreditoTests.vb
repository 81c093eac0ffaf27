Imports System.Reflection

''' <summary>The credit requests: frmCredito (ask) and frmCreditoSeleciona (decide, list, print).</summary>
Public Class CreditoTests

    ''' <summary>
    ''' Raises a control's protected On... method by reflection so its event fires as if the user
    ''' acted. It climbs from the runtime type to the nearest type that declares the method itself,
    ''' then invokes it on the target. If no type in the chain declares that name, t ends up Nothing
    ''' and the next GetMethod call throws a NullReferenceException.
    ''' </summary>
    Private Shared Sub Protegido(alvo As Object, metodo As String, ParamArray args() As Object)
        Dim t As Type = alvo.GetType()
        While t.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) Is Nothing
            t = t.BaseType
        End While
        ' The lookup is repeated on the type the loop stopped at; Invoke passes args in order, so
        ' they must match the handler's signature.
        t.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Invoke(alvo, args)
    End Sub

    ''' <summary>Logs in, opens the credit list (the credit login opens it itself), refreshes it.</summary>
    Private Shared Function Lista(email As String, senha As String) As frmCreditoSeleciona
        Ui.Entrar(email, senha)
        ' Inicializacao is shared on the form type, so it is set False before any list is opened
        ' or reused. The credit-login test also sets it False after its login opens the list.
        frmCreditoSeleciona.Inicializacao = False
        ' The credit user's login already leaves the list open, so the dashboard button is clicked
        ' only when no instance is found. A list still open from an earlier user would be reused,
        ' which is why tests dispose it before switching users.
        If Aberto(Of frmCreditoSeleciona)() Is Nothing Then Aberto(Of frmDashPrincipal)().btnCredito.PerformClick()
        Dim f = Aberto(Of frmCreditoSeleciona)()
        ' The refresh reloads the grid so it shows what earlier steps in the same test wrote, such
        ' as a status another user just changed.
        f.btnAtualizar.PerformClick()
        Return f
    End Function

    Private Shared Function Ids(f As frmCreditoSeleciona) As List(Of Integer)
        ' Reads the first cell of every grid row as the request id, in display order. Filter tests
        ' sort the result where the order is not fixed.
        Return f.lstSolicitacaoCredito.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).ToList()
    End Function

    ''' <summary>Selects the request's row and clicks it.</summary>
    Private Shared Sub Clicar(f As frmCreditoSeleciona, id As Integer)
        ' First throws if the id is not among the rows of the current filter, so callers switch
        ' the filter first, as the rejected-request checks do before clicking 3.
        Dim r = f.lstSolicitacaoCredito.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = id)
        ' Setting CurrentCell and Selected reproduces the state a real click leaves, because
        ' raising OnCellClick alone does not move the selection that the form's handler may read.
        f.lstSolicitacaoCredito.CurrentCell = r.Cells(0)
        r.Selected = True
        ' Raises CellClick for column 0 of that row, which makes the form load that request's
        ' details into its labels and buttons.
        Protegido(f.lstSolicitacaoCredito, "OnCellClick", New DataGridViewCellEventArgs(0, r.Index))
    End Sub

    Private Shared Function Valor(sql As String) As Object
        ' Takes row 0, column 0 and throws if the query returns no rows. Counts are compared
        ' against 1L because count(*) comes back as a 64-bit value here.
        Return Ui.Sql(sql).Rows(0)(0)
    End Function

    <Fact>
    Public Sub RepresentantePedeSupervisorAprovaFinanceiroAprovaParcial()
        ' Restores the seeded data, so the request ids (1, 2, 3, ...) and counts used below are
        ' the same at the start of every test.
        Ui.ResetDb()
        Ui.Run(Sub()
                   ' msgs collects the texts of the message boxes answered during the run, and the
                   ' assertions read the newest with Last().
                   Dim msgs = Ui.Responder()
                   Ui.Entrar("rca@empresaa.example", "senha5")
                   Aberto(Of frmDashPrincipal)().btnNovoCredito.PerformClick()
                   Dim c = Aberto(Of frmCredito)()
                   c.txtCodCliente.Text = "1003"
                   ' Typing the code and raising LostFocus runs the client lookup that fills
                   ' lblSituacaoCliente. Client 1003 is seeded as blocked, so an unblock request
                   ' is what gets filed.
                   Protegido(c.txtCodCliente, "OnLostFocus", EventArgs.Empty)
                   Assert.Equal("BLOQUEADO", c.lblSituacaoCliente.Text)
                   c.chkDesbloqueio.Checked = True
                   ' Saving both closes the form and shows the confirmation, which the next two
                   ' asserts check in that order.
                   c.btnGravar.PerformClick()
                   Assert.True(c.IsDisposed)
                   Assert.Equal("Solicitação Enviada!", msgs.Last())
                   Dim novo = Ui.Sql("select * from Credito where Cod_Cli = 1003").Rows(0)
                   ' The new row carries type DESBLOQUEIO, supervisor 10, representative 101 (the
                   ' logged-in user's code) and Situacao 0. The test drives Situacao through the
                   ' whole flow: 0 after filing, 1 after supervisor approval, 5 after partial
                   ' financial approval.
                   Assert.Equal({"DESBLOQUEIO", "10", "101", "0"}, {novo("TipoSolicitacao"), novo("Supervisor").ToString(), novo("Rca").ToString(), novo("Situacao").ToString()})
                   Assert.Equal(1L, Valor("select count(*) from logsCredito where cod_cli = 1003"))
                   ' Filing also writes one log row and one notification addressed to supervisor
                   ' 10 with the request type in its title.
                   Assert.Equal(1L, Valor("select count(*) from Notificacoes where Supervisor = 10 and Titulo = 'Nova Solicitação - DESBLOQUEIO'"))

                   Dim s = Lista("supervisor@empresaa.example", "senha3")
                   Assert.Contains(CInt(novo("id")), Ids(s))
                   Clicar(s, novo("id"))
                   s.btnAprovar.PerformClick()
                   ' Supervisor approval moves Situacao from 0 to 1 and notifies representative
                   ' 101.
                   Assert.Equal(1, Valor("select Situacao from Credito where id = " & novo("id")))
                   Assert.Equal(1L, Valor("select count(*) from Notificacoes where Rca = 101 and Titulo = 'Solicitação Aprovada Supervisor'"))
                   ' Disposing the supervisor's list makes Lista find no open instance, so the
                   ' credit user's login opens a fresh one instead of reusing this one.
                   s.Dispose()

                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, novo("id"))
                   f.chkAprovarParcial.Checked = True
                   ' Partial approval stores 5, and the request drops out of the default list,
                   ' which holds only requests still awaiting this user.
                   f.btnSalvar.PerformClick()
                   Assert.Equal(5, Valor("select Situacao from Credito where id = " & novo("id")))
                   Assert.DoesNotContain(CInt(novo("id")), Ids(f))
                   ' Changing the radio reloads the grid under the partial/approved filter, where
                   ' each row's image column holds a picture.
                   f.rbAprovadosParc.Checked = True
                   ' Both sides are Object, so = compares them by late binding; an id stored as
                   ' Long would still match.
                   Dim linha = f.lstSolicitacaoCredito.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = novo("id"))
                   Assert.IsAssignableFrom(Of Drawing.Image)(linha.Cells("image").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub FiltrosDaLista()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   ' Under the default filter, the seed leaves only request 2 visible to the
                   ' credit user.
                   Assert.Equal({2}, Ids(f))
                   f.cmbSupervisor.SelectedIndex = f.cmbSupervisor.FindStringExact("SUPERVISOR VINTE")
                   ' Changing the supervisor combo does not reload by itself; F5, sent through
                   ' OnKeyDown, does. Supervisor twenty has nothing pending.
                   Protegido(f, "OnKeyDown", New KeyEventArgs(Keys.F5))
                   Assert.Empty(Ids(f))
                   f.cmbSupervisor.SelectedIndex = f.cmbSupervisor.FindStringExact("SUPERVISOR DEZ")
                   ' The start date moves two months back so that older partial approvals fall
                   ' inside the range. The radio change on the next line reloads with the combo
                   ' and date already set.
                   f.txtDtInicio.Value = Date.Today.AddMonths(-2)
                   f.rbAprovadosParc.Checked = True
                   ' Requests 4 and 6 match, sorted because the grid order is not guaranteed.
                   Assert.Equal({4, 6}, Ids(f).OrderBy(Function(i) i))
                   f.txtCodCliente.Text = "1001"
                   f.rbReprovados.Checked = True
                   ' The client code and the rejected filter combine, leaving request 3 alone.
                   Assert.Equal({3}, Ids(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub DetalhesLinhaDoTempoECopias()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   Assert.Equal("SUPERMERCADO SEGUNDO LTDA", f.lblRazaoSocial.Text)
                   ' Request 2 is awaiting the financial step, so that date shows the placeholder
                   ' while the supervisor date is filled.
                   Assert.Equal("AGUARDANDO...", f.lblDtFinanceiro.Text)
                   Assert.NotEqual("AGUARDANDO...", f.lblDtSupervisor.Text)
                   ' The rejection reason label stays hidden for a request that was not rejected;
                   ' for request 3 below it shows the stored reason.
                   Assert.False(f.lblMotivoReprovado.Visible)
                   f.btnCopiaCNPJ.PerformClick()
                   ' The copy button puts the client's CNPJ on the clipboard exactly as asserted.
                   Assert.Equal("22222222000192", Clipboard.GetText())
                   ' Request 3 is listed only under the rejected filter, so the filter changes
                   ' before Clicar looks for it.
                   f.rbReprovados.Checked = True
                   Clicar(f, 3)
                   Assert.Equal("CLIENTE COM TITULOS EM ABERTO", f.lblMotivoReprovado.Text)
                   f.btnCCMotivoReprova.PerformClick()
                   Assert.Equal("CLIENTE COM TITULOS EM ABERTO", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub SupervisorReprovaComMotivo()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   Dim s = Lista("supervisor@empresaa.example", "senha3")
                   Clicar(s, 1)
                   ' btnReprovar opens a modal input box and blocks until it closes. A 50 ms
                   ' timer, whose ticks run inside that modal loop, finds the visible form whose
                   ' exact type is Form, types the reason into its first TextBox and presses its
                   ' AcceptButton.
                   Dim reprovar = Sub(motivo As String)
                                      Dim tm As New Timer With {.Interval = 50}
                                      AddHandler tm.Tick, Sub()
                                                              Dim ib = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType() Is GetType(Form) AndAlso x.Visible)
                                                              ' Ticks that arrive before the box appears do
                                                              ' nothing.
                                                              If ib Is Nothing Then Return
                                                              ' The timer stops before acting so later ticks
                                                              ' cannot answer the same box twice.
                                                              tm.Stop()
                                                              ib.Controls.OfType(Of TextBox).First().Text = motivo
                                                              ib.AcceptButton.PerformClick()
                                                          End Sub
                                      tm.Start()
                                      s.btnReprovar.PerformClick()
                                      ' Disposal happens only after the click returns, which is
                                      ' after the box has closed.
                                      tm.Dispose()
                                  End Sub
                   reprovar("")
                   ' An empty reason leaves request 1 at Situacao 0.
                   Assert.Equal("0", Ui.Sql("select Situacao from Credito where id = 1").Rows(0)(0).ToString())
                   reprovar("sem movimento")
                   Dim r = Ui.Sql("select Situacao, MotivoReprovado from Credito where id = 1").Rows(0)
                   ' With a reason, Situacao becomes 2 and the reason is stored in upper case
                   ' ("sem movimento" becomes "SEM MOVIMENTO").
                   Assert.Equal({"2", "SEM MOVIMENTO"}, {r(0).ToString(), r(1)})
               End Sub)
    End Sub

    <Fact>
    Public Sub FinanceiroAprovaEDesfaz()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   f.chkAprovar.Checked = True
                   f.txtObs2.Text = "ok"
                   f.btnSalvar.PerformClick()
                   Assert.Contains("Aprovação Relizada com sucesso!", msgs.Last())
                   ' A full approval with a note moves request 2 from 1 to 3.
                   Assert.Equal(3, Valor("select Situacao from Credito where id = 2"))
                   f.rbAprovadosParc.Checked = True
                   Clicar(f, 2)
                   ' The approved request is found under the partial/approved filter, where the
                   ' undo button is visible; undoing puts it back to 1.
                   Assert.True(f.btnDesfazer.Visible)
                   f.btnDesfazer.PerformClick()
                   Assert.Equal(1, Valor("select Situacao from Credito where id = 2"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FinanceiroSemOpcaoOuSemMotivoRecebeAviso()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   ' Saving with no action checked only warns and changes nothing.
                   f.btnSalvar.PerformClick()
                   Assert.Contains("Marque uma ações", msgs.Last())
                   f.chkReprovar.Checked = True
                   f.btnSalvar.PerformClick()
                   Assert.Equal("Informe um motivo para reprovar essa solicitação.", msgs.Last())
                   ' Checking reject without picking a reason is refused, and the row stays at 1.
                   Assert.Equal(1, Valor("select Situacao from Credito where id = 2"))
                   ' Index 3 of the reason combo is stored as its text, and Situacao becomes 4.
                   f.cmbMotivoReprova.SelectedIndex = 3
                   f.btnSalvar.PerformClick()
                   Assert.Equal({"4", "Cliente ainda bloqueado no apoio"}, Ui.Sql("select Situacao, MotivoReprovado from Credito where id = 2").Rows(0).ItemArray.Select(Function(v) v.ToString()))
               End Sub)
    End Sub

    <Fact>
    Public Sub LiberaParaGerenteFinanceiraEEnviaEmail()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   ' Snapshot of the mail folder, so that Except isolates the file this save
                   ' writes; Single fails if none or more than one appears.
                   Dim antes = IO.Directory.GetFiles(IO.Path.Combine(Ui.Stubs, "mail"))
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   f.chkPendFinanceira.Checked = True
                   f.btnSalvar.PerformClick()
                   Assert.Equal("S", Valor("select LiberacaoGerFin from Credito where id = 2"))
                   ' The pending-financial option writes 'S' to LiberacaoGerFin and removes the
                   ' request from this list.
                   Assert.Empty(Ids(f))
                   Dim novo = IO.Directory.GetFiles(IO.Path.Combine(Ui.Stubs, "mail")).Except(antes).Single()
                   ' The new mail file must name the recipient address expected for this release.
                   Assert.Contains("beatriz.souza@empresa.example", IO.File.ReadAllText(novo))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditarCarregaESalvaAPedidoCombinado()
        Ui.ResetDb()
        ' Request 1 is given two semicolon-separated types before the UI starts, so the edit form
        ' has to restore both on load.
        Ui.Sql("update Credito set TipoSolicitacao = 'LIMITE;DESBLOQUEIO' where id = 1")
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim s = Lista("supervisor@empresaa.example", "senha3")
                   Clicar(s, 1)
                   Dim marcados As Boolean()
                   Dim abertos As New List(Of frmCredito)
                   ' btnEditar opens frmCredito modally, so this timer acts on it while the click
                   ' is blocked. The first pass closes it with Sair; the second reads its loaded
                   ' state, adds a term and a new limit, and saves.
                   Dim tm As New Timer With {.Interval = 50}
                   AddHandler tm.Tick, Sub()
                                           Dim c = Aberto(Of frmCredito)()
                                           If c Is Nothing Then Return
                                           tm.Stop()
                                           abertos.Add(c)
                                           ' abertos keeps both instances, so the test can later
                                           ' prove the first one was closed without saving.
                                           If abertos.Count = 1 Then c.btnSair.PerformClick() : Return
                                           ' Captures the three type boxes and whether the client
                                           ' code can still be edited. The expected values are all
                                           ' three checked and the code locked.
                                           marcados = {c.chkLimite.Checked, c.chkDesbloqueio.Checked, c.chkPrazo.Checked, c.txtCodCliente.Enabled}
                                           c.chkPrazo.Checked = True
                                           c.cmbComboPrazo.SelectedIndex = 2
                                           ' The comma is the decimal separator the test expects,
                                           ' so "15000,50" is saved as 15000.5.
                                           c.txtLimiteTotalDesejado.Text = "15000,50"
                                           c.btnGravar.PerformClick()
                                       End Sub
                   For Each vez In {"Sair", "Gravar"}
                       tm.Start()
                       s.btnEditar.PerformClick()
                       ' After each modal pass the list must be enabled again; vez names the pass
                       ' in a failure message.
                       Assert.True(Ui.Habilitada(s), vez)
                   Next
                   tm.Dispose()
                   Assert.True(abertos(0).IsDisposed)
                   Assert.Equal({True, True, True, False}, marcados)
                   Assert.Equal("Solicitação Editada!", msgs.Last())
                   Dim r = Ui.Sql("select TipoSolicitacao, PrazoSolicitado, LimiteSolicitado from Credito where id = 1").Rows(0)
                   ' The saved type is the old pair plus PRAZO;COBRANÇA, index 2 of the term combo
                   ' is stored as "7 DIAS", and the limit as decimal 15000.5.
                   Assert.Equal({"LIMITE;DESBLOQUEIO;PRAZO;COBRANÇA", "7 DIAS", 15000.5D}, r.ItemArray)
                   ' Editing writes exactly one log entry containing 'Alterou'.
                   Assert.Equal(1L, Valor("select count(*) from logsCredito where idSolicitacao = 1 and mensagem like '%Alterou%'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImprimeUmPedidoEALista()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   Dim pdfs As New List(Of String)
                   Dim tm As New Timer With {.Interval = 50}
                   AddHandler tm.Tick, Sub()
                                           Dim r = Aberto(Of frmRelatorio)()
                                           ' A filled ArquivoPDF marks a dialog already answered,
                                           ' so a dialog still open on later ticks is not handled
                                           ' twice.
                                           If r Is Nothing OrElse r.ArquivoPDF <> "" Then Return
                                           r.chImprimir.Checked = False
                                           r.chSalvar.Checked = True
                                           r.chAbrirDocumento.Checked = False
                                           ' pdfs.Count plus the tick count gives each report its
                                           ' own temporary file name.
                                           r.ArquivoPDF = IO.Path.Combine(IO.Path.GetTempPath(), "credito" & pdfs.Count & Now.Ticks & ".pdf")
                                           pdfs.Add(r.ArquivoPDF)
                                           r.btnOk.PerformClick()
                                       End Sub
                   tm.Start()
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   f.btnImpressao.PerformClick()
                   ' One report for the selected request and one for the whole list, hence two
                   ' files.
                   f.BtnRelatorio.PerformClick()
                   tm.Dispose()
                   Assert.Equal(2, pdfs.Count)
                   ' More than 1000 bytes is taken as a sign each PDF has real content; the files
                   ' are deleted afterwards.
                   Assert.All(pdfs, Sub(p) Assert.True(New IO.FileInfo(p).Length > 1000))
                   pdfs.ForEach(Sub(p) IO.File.Delete(p))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClienteComPedidoAbertoNaoPedeDeNovo()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Ui.Entrar("rca@empresaa.example", "senha5")
                   ' The form is created directly rather than through the dashboard, after logging
                   ' in as the representative.
                   Dim c As New frmCredito
                   c.Show()
                   c.txtCodCliente.Text = "1001"
                   Protegido(c.txtCodCliente, "OnLostFocus", EventArgs.Empty)
                   Assert.Contains("Já existe solicitação", msgs.Single())
                   ' Client 1001 already has an open request in the seed, so the lookup shows
                   ' exactly one warning and clears the code.
                   Assert.Equal("", c.txtCodCliente.Text)
                   c.btnSair.PerformClick()
                   Assert.True(c.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnexoELinkDeEmailAbremNoNavegador()
        Ui.ResetDb()
        ' Only anexo2 is set, so only the second attachment button should show.
        Ui.Sql("update Credito set anexo2 = 'contrato 2.pdf' where id = 2")
        Ui.Run(Sub()
                   Dim abertos = IO.Path.Combine(Ui.Stubs, "opened.txt")
                   ' opened.txt under Ui.Stubs receives one line per opened address; it is deleted
                   ' first so the count of two covers this test only.
                   If IO.File.Exists(abertos) Then IO.File.Delete(abertos)
                   Dim f = Lista("credito1@empresaa.example", "senha4")
                   Clicar(f, 2)
                   Assert.Equal({False, True, False}, {f.btnAnexo1.Visible, f.btnAnexo2.Visible, f.btnAnexo3.Visible})
                   f.btnAnexo2.PerformClick()
                   f.btnEmail.PerformClick()
                   ' Opening happens asynchronously, so the test waits until both lines are
                   ' present.
                   Assert.True(Ui.Aguardar(Function() IO.File.Exists(abertos) AndAlso IO.File.ReadAllLines(abertos).Length = 2))
                   ' Sorting by first character puts the attachment address before the mailto
                   ' line; the file name keeps its space.
                   Assert.Equal({"https://docs.example/anexos/contrato 2.pdf", "mailto:?Subject=Mensagem&Body=..."}, IO.File.ReadAllLines(abertos).OrderBy(Function(l) l(0)))
                   f.btnSair.PerformClick()
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub
End Class
