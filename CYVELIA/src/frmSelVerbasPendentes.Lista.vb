' Lists verba requests from tbl_pedverbas in a C1 list, filtered by supervisor, RCA, verba type,
' client, date range, status tab and industry. On load the form sets the date range to the current
' month, fills the type, supervisor and industry combos, lays out the list with ConfiguraLista,
' and then runs AtualizaLista for the tab that TipoVerba names. AtualizaLista turns each control
' into an optional SQL fragment, runs one query, binds and totals the result, and enables or
' disables approve and reject according to the tab and intNivel. ConfiguraLista names 25 columns
' in the same order as the 25 fields the query selects.
Partial Public Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Describes the 25 list columns in the order AtualizaLista selects them. The ID column is
    ''' narrower in multiple selection mode. Columns 12 to 14 and 16 to 24 still receive their
    ''' fields but are hidden. Tipo chooses the ListaCombo mode: Load passes Montar once, and
    ''' AtualizaLista passes Configurar after every rebind.
    ''' </summary>
    Sub ConfiguraLista(ByVal Tipo As ListaCombo.enTipo)
1:      Dim ListC As New ListaCombo

2:      Try
3:          ListC.QtdColunas = 25

4:          ListC.Col0Nome = "ID"
5:          If RdSelecaoMultipla.Checked = True Then
6:              ListC.Col0Tamanho = 50
7:
            Else
8:              ListC.Col0Tamanho = 67
9:
            End If
10:         ListC.Col0Alinhamento = ListaCombo.enAlinhamento.Centro
11:         ListC.Col1Nome = "SV"
12:         ListC.Col1Tamanho = 40
13:         ListC.Col1Alinhamento = ListaCombo.enAlinhamento.Centro
14:         ListC.Col2Nome = "RCA"
15:         ListC.Col2Tamanho = 40
16:         ListC.Col2Alinhamento = ListaCombo.enAlinhamento.Centro
17:         ListC.Col3Nome = "Tipo Verba"
18:         ListC.Col3Tamanho = 80
19:         ListC.Col3Alinhamento = ListaCombo.enAlinhamento.Centro

20:         ListC.Col4Nome = "Código"
21:         ListC.Col4Tamanho = 50
22:         ListC.Col4Alinhamento = ListaCombo.enAlinhamento.Esquerda
23:         ListC.Col5Nome = "Cliente"
24:         ListC.Col5Tamanho = 270
25:         ListC.Col5Alinhamento = ListaCombo.enAlinhamento.Esquerda

26:         ListC.Col6Nome = "Vl. Venda"
27:         ListC.Col6Tamanho = 90
28:         ListC.Col6Alinhamento = ListaCombo.enAlinhamento.Direita
29:         ListC.Col6Formato = ListaCombo.enFormato.Moeda

30:         ListC.Col7Nome = "Vl. Verba"
31:         ListC.Col7Tamanho = 90
32:         ListC.Col7Alinhamento = ListaCombo.enAlinhamento.Direita
33:         ListC.Col7Formato = ListaCombo.enFormato.Moeda

34:         ListC.Col8Nome = "Banco"
35:         ListC.Col8Tamanho = 160
36:         ListC.Col8Alinhamento = ListaCombo.enAlinhamento.Esquerda

37:         ListC.Col9Nome = "Agência"
38:         ListC.Col9Tamanho = 60
39:         ListC.Col9Alinhamento = ListaCombo.enAlinhamento.Centro
41:         ListC.Col10Nome = "Conta"
42:         ListC.Col10Tamanho = 70
43:         ListC.Col10Alinhamento = ListaCombo.enAlinhamento.Centro

44:         ListC.Col11Nome = "Data"
45:         ListC.Col11Tamanho = 100
46:         ListC.Col11Alinhamento = ListaCombo.enAlinhamento.Centro
47:         ListC.Col11Formato = ListaCombo.enFormato.DataeHora

48:         ListC.Col12Nome = "Periodo"
49:         ListC.Col13Nome = "Porcentagem"
50:         ListC.Col14Nome = "CNPJ"

51:         ListC.Col15Nome = "Industria"
52:         ListC.Col15Tamanho = 120
53:         ListC.Col15Alinhamento = ListaCombo.enAlinhamento.Esquerda

54:         ListC.Col16Nome = "NegRelizada"
55:         ListC.Col17Nome = "NPedido"
56:         ListC.Col18Nome = "Produtos"
57:         ListC.Col19Nome = "Status"
58:         ListC.Col20Nome = "Motivo"

59:         ListC.Col21Nome = "Dt Ação Sup."
60:         ListC.Col22Nome = "Dt Ação Int."
61:         ListC.Col23Nome = "Dt Ação Sis."

62:         ListC.Col24Nome = "Comprovante"

63:         ListC.Col12Visivel = False
64:         ListC.Col13Visivel = False
65:         ListC.Col14Visivel = False
66:         ListC.Col16Visivel = False
67:         ListC.Col17Visivel = False
68:         ListC.Col18Visivel = False
69:         ListC.Col19Visivel = False
70:         ListC.Col20Visivel = False
71:         ListC.Col21Visivel = False
72:         ListC.Col22Visivel = False
73:         ListC.Col23Visivel = False
74:         ListC.Col24Visivel = False

75:         ListC.ParametrosLista(Tipo, lstVerbas, C1.Win.C1List.DataModeEnum.Normal)
76:
        Catch ex As Exception
77:         xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
78:
        End Try
    End Sub

    ''' <summary>
    ''' Each filter becomes a string that is either empty or starts with " and ", so the strings can
    ''' be appended one after another to the fixed "t.arquivo in ('','N')" condition. An empty
    ''' string means that control applies no filter. The Finally block always reapplies the layout,
    ''' clears the selection totals and hides the loading panel, even when the query fails.
    ''' </summary>
    Sub AtualizaLista()
1:      Dim strSql As String = ""
2:      Dim dt As DataTable

3:      Dim strSup As String = ""
4:      Dim strRCA As String = ""
5:      Dim strTpVb As String = ""
6:      Dim strCod As String = ""
7:      Dim strData As String = ""
8:      Dim strStatus As String = ""
9:      Dim strSuper As String = ""
        ' Stays empty when no ordering radio button is checked; otherwise it holds the text placed
        ' after "order by".
        Dim strOrdem As String = ""
        Dim strIndustria As String = ""
        Dim strDepartamentos As String = ""
10:     Try
            ' Only the three department names listed here restrict t.responsavel; any other
            ' strDepartamento value leaves rows from all departments visible.
            If strDepartamento = "GGV" Then
                strDepartamentos = " and t.responsavel = 'GGV' "
            ElseIf strDepartamento = "COMPRAS" Then
                strDepartamentos = " and t.responsavel = 'COMPRAS' "
                'Inclusao de condicao para ver os pedidos do procter
            ElseIf strDepartamento = "PROCTER" Then
                strDepartamentos = " and t.responsavel = 'PROCTER' "
            End If

11:         If intNivel = 1 Or intNivel = 4 Or intNivel = 2 Then
12:             If cmbCodSupervisor.Text = "TODOS" Then
13:                 strSuper = ""
14:
                Else
15:                 strSuper = " and t.supervisor in(" & cmbCodSupervisor.Columns(0).Text & ")"
16:
                End If
17:
            ElseIf intNivel = 3 Then
                'SE FOR SUPERVISOR
18:             cmbCodSupervisor.Text = intCodSupervisor
19:             cmbCodSupervisor.Enabled = False
20:             strSuper = " and t.supervisor in(" & CYVELIA.Conexao.CodSupervisor & ") "
21:
            End If

22:         chSelecionarTodos.CheckState = False
23:         strData = " and t.data between '" & clsGeral.ConverteData(txtDataIni.Value) & " 00:00' and '" & clsGeral.ConverteData(txtDataFim.Value) & " 23:59' "
24:         If rdPendentes.Checked Then
25:             If intNivel = 3 Then                'LOGADO SUP
30:                 strStatus = " and t.status = 0 "
31:                 btnAprovar.Enabled = True
32:                 btnReprovar.Enabled = True
29:
                ElseIf intNivel = 2 Or intNivel = 1 Then            'SE FOR POSVENDA(INTER)
                    ' At levels 1 and 2 the pending tab shows status 1 rather than the status 0
                    ' that level 3 sees, so each level gets its own set of pending rows.
                    strStatus = " and t.status = 1 "
27:                 btnAprovar.Enabled = True
28:                 btnReprovar.Enabled = True
33:
                End If
34:
            ElseIf rdAprovados.Checked Then
35:             If intNivel = 1 Or intNivel = 4 Then
36:                 strStatus = " and t.status in (3,5,7) "
37:                 btnAprovar.Enabled = False
38:                 btnReprovar.Enabled = False
39:
                ElseIf intNivel = 3 Then
40:                 strStatus = " and t.status in (1,3,5) "
41:                 btnAprovar.Enabled = False
42:                 btnReprovar.Enabled = False
                ElseIf intNivel = 2 Then            'SE FOR POSVENDA(INTER)
                    ' The approved tab shows a different status set per level: 3, 5 and 7 for
                    ' levels 1 and 4; 1, 3 and 5 for level 3; 3 and 5 for level 2.
                    strStatus = " and t.status in (3,5) "
                    ' Approve and reject stay disabled on the approved and rejected tabs; only the
                    ' pending branches enable them.
                    btnAprovar.Enabled = False
                    btnReprovar.Enabled = False
                End If
            ElseIf rdReprovados.Checked Then
45:             strStatus = " and t.status in (2,4,6,8) "
46:             btnAprovar.Enabled = False
47:             btnReprovar.Enabled = False
48:
            End If

49:         If txtCodRCA.Text.Trim <> "" Then
50:             strRCA = " and t.rca = '" & Replace(txtCodRCA.Text, "'", "''") & "'"
51:
            End If
52:         If cmbTipoVerba.Text.Trim <> "TODOS" Then
53:             strTpVb = " and t.tp_verba = '" & Replace(cmbTipoVerba.Text, "'", "''") & "'"
54:
            End If
55:         If txtCodCliente.Text.Trim <> "" Then
56:             strCod = " and t.cod_cli = '" & Replace(txtCodCliente.Text, "'", "''") & "'"
57:
            End If
            ' The ordering radio buttons are checked in this sequence, so the first one checked
            ' decides the order.
            If rbDataAbertura.Checked = True Then
                strOrdem = " t.data ASC "
            ElseIf rbCodCliente.Checked = True Then
                strOrdem = " t.cod_cli ASC "
            ElseIf rbRazaoSocial.Checked = True Then
                strOrdem = "t.razao ASC "
            ElseIf rbValorVerba.Checked = True Then
                ' Casting to decimal makes the sort numeric, so a value of 20 comes before 100,
                ' whereas as text "100" would sort before "20".
                strOrdem = "cast(t.vl_total_vb as decimal(18,2))"
            End If

            'Filtro por industria
            If Not cmbIndustrias.Text = " SELECIONE A INDUSTRIA" Then
                ' Matches any negotiation text that contains the industry name, with single quotes
                ' doubled. The placeholder row from ComboIndustrias, leading space included,
                ' switches this filter off.
                strIndustria = " and t.negociacao like '%" & Replace(cmbIndustrias.Text, "'", "''") & "%' "
            Else
                strIndustria = ""
            End If

58:         lstVerbas.ClearItems()

59:         pnCarregando.Visible = True
60:         pnCarregando.BringToFront()

61:         Application.DoEvents()

62:         strSql = " select t.id, t.supervisor, t.rca, t.tp_verba, t.cod_cli, t.razao, cast(t.vl_verba as decimal(18,2)) as vl_verba, " &
                   " cast(t.vl_total_vb as decimal(18,2)) as vl_total_vb, t.banco, t.agencia, t.conta, t.data, " &
                   " t.periodo,  t.procent, t.cnpj, t.negociacao, t.neg_realizada, t.n_pdido, prod_envolv, t.status, t.motivo, " &
                   " t.dtAcaoSupervisor, t.dtAcaoInternos, t.dtAcaoSistema, t.comprovante " &
                   " from   tbl_pedverbas t " &
                   " where  t.arquivo in ('','N') " & strSuper & strTpVb & strRCA & strCod & strData & strStatus & strIndustria & strDepartamentos &
                   " order by " & strOrdem
63:         dt = Conexao.RetornaDT(strSql)
64:         lstVerbas.DataSource = dt
65:         lblSomaQtd.Value = lstVerbas.ListCount
66:         If dt.Rows.Count > 0 Then
67:             lblSomaVerbas.Value = FormatNumber(dt.Compute("SUM(vl_total_vb)", ""), 2, TriState.True, TriState.UseDefault, TriState.True)
68:             btnEditar.Enabled = True
69:
            Else
70:             lblSomaVerbas.Value = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.True)
71:
            End If
72:
        Catch ex As Exception
73:         xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
74:
        Finally
75:         ConfiguraLista(ListaCombo.enTipo.Configurar)
76:         lblSomaQtdSel.Value = 0
77:         lblSomaVerbasSel.Value = 0
78:         pnCarregando.Visible = False
79:
        End Try
    End Sub

    ''' <summary>
    ''' A failure in AtualizaLista is normally reported inside it; this handler catches anything
    ''' that escapes.
    ''' </summary>
    Private Sub btnAtualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAtualizar.Click
1:      Try
2:          AtualizaLista()
3:
        Catch ex As Exception
4:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
5:
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: the combos and the list layout are built before booFormInicio is
    ''' cleared and before the first AtualizaLista, which reads cmbCodSupervisor, cmbTipoVerba and
    ''' cmbIndustrias.
    ''' </summary>
    Private Sub frmSelVerbasPendentes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
1:      Dim dtIni As Date
2:      Dim dtFin As Date

3:      Try
4:          dtIni = CDate("01/" & Date.Today.Month & "/" & Date.Today.Year)
5:          dtFin = CDate(Date.DaysInMonth(dtIni.Year, dtIni.Month) & "/" & dtIni.Month & "/" & dtIni.Year)

            ' Shows the logged user's name taken from Conexao.
            lblNome.Text = Conexao.Nome

6:          txtDataIni.Value = dtIni
7:          txtDataFim.Value = dtFin
8:          cmbTipoVerba.AddItem("TODOS")
9:          cmbTipoVerba.AddItem("TRADE MKT")
10:         cmbTipoVerba.AddItem("COMPRAS")
            cmbTipoVerba.AddItem("GGV")
            cmbTipoVerba.AddItem("GERENCIAL")
            cmbTipoVerba.AddItem("PROCTER")

14:         If intNivel = 4 Or intNivel = 1 Then
15:             btnVerificaçãoAutomatica.Visible = True
16:
            Else
17:             btnVerificaçãoAutomatica.Visible = False
18:
            End If

19:         If rdSelecaoSimples.Checked Then
20:             lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One
21:             ConfiguraLista(ListaCombo.enTipo.Montar)

22:             chSelecionarTodos.Visible = False
23:
            Else
24:             chSelecionarTodos.Visible = True

25:             lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
26:             ConfiguraLista(ListaCombo.enTipo.Montar)
27:
            End If
28:         ComboSupervisor()
            ' Must run before AtualizaLista, whose industry filter compares cmbIndustrias.Text
            ' with the placeholder row this call selects.
            ComboIndustrias()

29:         booFormInicio = False

30:         If TipoVerba = tpVerba.Pendentes Then
                ' Checking the tab first lets AtualizaLista pick the matching status filter and
                ' button states.
                rdPendentes.Checked = True
                ' Each tab loads the list only when TipoVerba names it; with any other value the
                ' list stays empty until the refresh button is clicked.
                AtualizaLista()
            End If
31:         If TipoVerba = tpVerba.Aprovadas Then
                rdAprovados.Checked = True
                AtualizaLista()
            End If
32:         If TipoVerba = tpVerba.Reprovadas Then
                rdReprovados.Checked = True
                AtualizaLista()
            End If
33:         If intNivel = 1 Or intNivel = 4 Then '-- POSVENDA
34:             btnDevolver.Enabled = True
35:
            Else
36:             btnDevolver.Enabled = False
37:
            End If

38:
        Catch ex As Exception
39:         xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
40:
        End Try
    End Sub

    ''' <summary>
    ''' Fills the supervisor combo with the active level 3 users, "TODOS" (code 0) first, as
    ''' frmSelVerbasPendentesAprovacaoAutomatica fills its own. AtualizaLista reads the code from
    ''' column 0.
    ''' </summary>
    Sub ComboSupervisor()
        ' ParametrosCombo is called with Montar before the data source is bound and with
        ' Configurar after it, the same pairing the list uses.
        Dim ComboLista As New ListaCombo
        Try
            ComboLista.QtdColunas = 2
            ComboLista.Col0Nome = "Supervisor"
            ComboLista.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ComboLista.Col0Tamanho = 35D
            ComboLista.Col1Nome = "Nome"
            ComboLista.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ComboLista.Col1Tamanho = 300D

            cmbCodSupervisor.DisplayMember = "nome"
            cmbCodSupervisor.ValueMember = "supervisor"
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Montar, cmbCodSupervisor, C1.Win.C1List.DataModeEnum.Normal)
            cmbCodSupervisor.DataSource = Conexao.RetornaDT(" select 0 as supervisor, 'TODOS' as nome union " &
                                                            " select t.supervisor, t.nome from tbl_usuarios t where t.nivel in(3) and t.status = 1 order by 1 ")
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbCodSupervisor, C1.Win.C1List.DataModeEnum.Normal)
            ' Setting the limit one above the row count shows the whole supervisor list without
            ' scrolling.
            cmbCodSupervisor.MaxDropDownItems = cmbCodSupervisor.ListCount + 1
            cmbCodSupervisor.SelectedIndex = 0
            cmbCodSupervisor.DropDownWidth = 340
            cmbCodSupervisor.DropdownPosition = C1.Win.C1List.DropdownPositionEnum.ForceRight
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the industry combo: " SELECIONE A INDUSTRIA" first (its leading space sorts it before
    ''' every name under "order by 2", and is the text AtualizaLista tests), then Industrias by name.
    ''' </summary>
    Sub ComboIndustrias()
        Dim ComboLista As New ListaCombo
        Try
            ComboLista.QtdColunas = 2
            ComboLista.Col0Nome = "CodIndustria"
            ComboLista.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ' A width of 0 keeps the code column out of view, so only industry names are
            ' displayed.
            ComboLista.Col0Tamanho = 0
            ComboLista.Col1Nome = "NomeIndustria"
            ComboLista.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ComboLista.Col1Tamanho = 213

            cmbIndustrias.DisplayMember = "NomeIndustria"
            cmbIndustrias.ValueMember = "CodIndustria"
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Montar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
            ' The union adds the placeholder row, and "order by 2" sorts all rows by name.
            cmbIndustrias.DataSource = Conexao.RetornaDT(" select 0 as CodIndustria, ' SELECIONE A INDUSTRIA' as NomeIndustria union " &
                                                         " select i.CodIndustria, i.NomeIndustria from Industrias i order by 2 ")
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
            ' At most 15 industries are visible at once; longer lists scroll.
            cmbIndustrias.MaxDropDownItems = 15
            ' Selecting index 0 starts the form on the placeholder row, which means no industry
            ' filter.
            cmbIndustrias.SelectedIndex = 0
            cmbIndustrias.DropDownWidth = 235
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub
End Class
