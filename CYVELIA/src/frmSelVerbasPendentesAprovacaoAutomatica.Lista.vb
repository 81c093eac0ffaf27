Partial Public Class frmSelVerbasPendentesAprovacaoAutomatica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Database helper for the form. AtualizaLista runs its two update statements and the main
    ''' query through it. The two fields below read Nivel and CodSupervisor once, when the form
    ''' object is built.
    ''' </summary>
    Dim Conexao As New Conexao
    Dim booFormInicio As Boolean = True
    ''' <summary>
    ''' Access level that decides filtering in AtualizaLista. Levels 1 and 4 may pick any supervisor
    ''' from cmbCodSupervisor. Level 3 is locked to its own supervisor code. Any other level gets no
    ''' supervisor clause and no Pending/Approved status clause.
    ''' </summary>
    Dim intNivel As Integer = Conexao.Nivel
    Dim intCodSupervisor As Integer = Conexao.CodSupervisor
    ''' <summary>
    ''' These four arrays have 24 slots (0 to 23) and are indexed by column index in lstVerbas.
    ''' ConfiguraColunas fills them in Montar mode and reads ColVisivel back in Configurar mode.
    ''' ColPosicao.Length (24) sets how many rows lstColunas gets.
    ''' </summary>
    Dim ColPosicao(23) As Integer
    Dim ColTamanho(23) As Decimal
    Dim ColNome(23) As String
    ''' <summary>
    ''' Holds the user's column-visibility choices across refreshes. It starts all False, so it must
    ''' be filled by a Montar pass before any Configurar pass.
    ''' </summary>
    Dim ColVisivel(23) As Boolean

    ''' <summary>
    ''' Builds the column layout for two lists: first the verbas grid, then the column-picker list.
    ''' It then runs ConfiguraColunas with the same Tipo. Load calls it with Montar. It runs again
    ''' with Configurar after every refresh and after the selection mode is set, so user-hidden
    ''' columns stay hidden.
    ''' </summary>
    Public Sub ConfiguraLista(Tipo As ListaCombo.enTipo)
        Dim X As Integer = 1
        Dim LstParam As ListaCombo
        LstParam = New ListaCombo
        X = 2
        Try
            X = 3
            LstParam.QtdColunas = 24
            X = 4
            LstParam.Col0Nome = "ID"
            X = 5
            LstParam.Col0Tamanho = 67
            X = 6
            LstParam.Col0Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 7
            LstParam.Col1Nome = "SV"
            X = 8
            LstParam.Col1Tamanho = 40
            X = 9
            LstParam.Col1Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 10
            LstParam.Col2Nome = "RCA"
            X = 11
            LstParam.Col2Tamanho = 40
            X = 12
            LstParam.Col2Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 13
            LstParam.Col3Nome = "Tipo Verba"
            X = 14
            LstParam.Col3Tamanho = 80
            X = 15
            LstParam.Col3Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 16
            LstParam.Col4Nome = "Código"
            X = 17
            LstParam.Col4Tamanho = 50
            X = 18
            LstParam.Col4Alinhamento = ListaCombo.enAlinhamento.Esquerda
            X = 19
            LstParam.Col5Nome = "Cliente"
            X = 20
            LstParam.Col5Tamanho = 281
            X = 21
            LstParam.Col5Alinhamento = ListaCombo.enAlinhamento.Esquerda
            X = 22
            LstParam.Col6Nome = "Vl. Venda"
            X = 23
            LstParam.Col6Tamanho = 90
            X = 24
            LstParam.Col6Alinhamento = ListaCombo.enAlinhamento.Direita
            X = 25
            LstParam.Col6Formato = ListaCombo.enFormato.Moeda
            X = 26
            LstParam.Col7Nome = "Vl. Verba"
            X = 27
            LstParam.Col7Tamanho = 90
            X = 28
            LstParam.Col7Alinhamento = ListaCombo.enAlinhamento.Direita
            X = 29
            LstParam.Col7Formato = ListaCombo.enFormato.Moeda
            X = 30
            LstParam.Col8Nome = "Venda Real"
            X = 31
            LstParam.Col8Tamanho = 90
            X = 32
            LstParam.Col8Alinhamento = ListaCombo.enAlinhamento.Direita
            X = 33
            LstParam.Col8Formato = ListaCombo.enFormato.Moeda
            X = 34
            LstParam.Col9Nome = "Banco"
            X = 35
            LstParam.Col9Tamanho = 175
            X = 36
            LstParam.Col9Alinhamento = ListaCombo.enAlinhamento.Esquerda
            X = 37
            LstParam.Col10Nome = "Agência"
            X = 38
            LstParam.Col10Tamanho = 60
            X = 39
            LstParam.Col10Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 40
            LstParam.Col10Formato = ListaCombo.enFormato.DataeHora
            X = 41
            LstParam.Col11Nome = "Conta"
            X = 42
            LstParam.Col11Tamanho = 70
            X = 43
            LstParam.Col11Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 44
            LstParam.Col12Nome = "Data"
            X = 45
            LstParam.Col12Tamanho = 100
            X = 46
            LstParam.Col12Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 47
            LstParam.Col12Formato = ListaCombo.enFormato.Data
            X = 48
            LstParam.Col12Visivel = False
            X = 49
            LstParam.Col13Nome = "Periodo"
            X = 50
            LstParam.Col13Tamanho = 150
            X = 51
            LstParam.Col13Visivel = False
            X = 52
            LstParam.Col14Nome = "Porcentagem"
            X = 53
            LstParam.Col14Tamanho = 80
            X = 54
            LstParam.Col14Visivel = False
            X = 55
            LstParam.Col15Nome = "CNPJ"
            X = 56
            LstParam.Col15Alinhamento = ListaCombo.enAlinhamento.Centro
            X = 57
            LstParam.Col15Tamanho = 130
            X = 58
            LstParam.Col16Nome = "Industria"
            X = 59
            LstParam.Col16Tamanho = 200
            X = 60
            LstParam.Col16Alinhamento = ListaCombo.enAlinhamento.Esquerda
            X = 61
            LstParam.Col16Visivel = False
            X = 62
            LstParam.Col17Nome = "NegRelizada"
            X = 63
            LstParam.Col17Tamanho = 150
            X = 64
            LstParam.Col17Visivel = False
            X = 65
            LstParam.Col18Nome = "NPedido"
            X = 66
            LstParam.Col18Tamanho = 70
            X = 67
            LstParam.Col18Visivel = False
            X = 68
            LstParam.Col19Nome = "Produtos"
            X = 69
            LstParam.Col19Tamanho = 150
            X = 70
            LstParam.Col19Visivel = False
            X = 71
            LstParam.Col20Nome = "Status"
            X = 72
            LstParam.Col20Tamanho = 50
            X = 73
            LstParam.Col20Visivel = False
            X = 74
            LstParam.Col21Nome = "Motivo"
            X = 75
            LstParam.Col21Tamanho = 150
            X = 76
            LstParam.Col21Visivel = False
            X = 77
            LstParam.Col22Nome = "Dt Ação Sup."
            X = 78
            LstParam.Col22Tamanho = 120
            X = 79
            LstParam.Col22Formato = ListaCombo.enFormato.DataeHora
            X = 80
            LstParam.Col22Visivel = False
            X = 81
            LstParam.Col23Nome = "Dt Ação Int."
            X = 82
            LstParam.Col23Tamanho = 120
            X = 83
            LstParam.Col23Formato = ListaCombo.enFormato.DataeHora
            X = 84
            LstParam.Col23Visivel = False
            X = 85
            LstParam.Col24Nome = "Dt Ação Sis."
            X = 86
            LstParam.Col24Tamanho = 120
            X = 87
            LstParam.Col24Formato = ListaCombo.enFormato.DataeHora
            X = 88
            LstParam.Col24Visivel = False
            X = 89
            ' Normal data mode: lstVerbas is bound later through DataSource to the DataTable from
            ' AtualizaLista. That query returns 24 fields in the same order as these column
            ' definitions.
            LstParam.ParametrosLista(Tipo, lstVerbas, C1.Win.C1List.DataModeEnum.Normal)
            X = 90
            ' A fresh ListaCombo is needed so none of the 24-column settings carry over into the
            ' two-column picker.
            LstParam = New ListaCombo
            X = 91
            LstParam.QtdColunas = 2
            X = 92
            LstParam.Col0Nome = "Visivel"
            X = 93
            LstParam.Col0Visivel = False
            X = 94
            LstParam.Col1Nome = "Nome"
            X = 95
            LstParam.Col1Tamanho = 120
            X = 96
            LstParam.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            X = 97
            ' AddItem mode: ConfiguraColunas fills lstColunas with strings of the form
            ' "visible;name", which fill the hidden Visivel column and the shown Nome column.
            LstParam.ParametrosLista(Tipo, lstColunas, C1.Win.C1List.DataModeEnum.AddItem)
            X = 98
            ' Must follow ParametrosLista on lstVerbas. Montar reads captions, widths and
            ' visibility from the columns just defined, and Configurar then overrides visibility
            ' with the saved choices.
            ConfiguraColunas(Tipo)
            X = 99
            lstVerbas.SpringMode = True
            X = 100
        Catch ex As Exception
            X = 101
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
            X = 102
        End Try
    End Sub

    ''' <summary>
    ''' Montar copies each lstVerbas column's caption, width and visibility into the arrays. It then
    ''' lists them in lstColunas as checkboxes, checked where visible. Configurar does the reverse:
    ''' it pushes ColVisivel onto lstVerbas.
    ''' </summary>
    Public Sub ConfiguraColunas(Tipo As ListaCombo.enTipo)
        Dim X As Integer = 1
        Dim Cont As Integer = 0
        X = 2
        Try
            X = 3
            If Tipo = ListaCombo.enTipo.Montar Then
                X = 4
                ' Column i of lstVerbas goes to array slot i. More than 24 columns would overrun
                ' the arrays and end in the catch below.
                For Cont = 0 To lstVerbas.Columns.Count - 1
                    X = 5
                    ColPosicao(Cont) = Cont
                    X = 6
                    ColNome(Cont) = lstVerbas.Columns(Cont).Caption
                    X = 7
                    ColTamanho(Cont) = lstVerbas.Splits(0).DisplayColumns(Cont).Width
                    X = 8
                    ColVisivel(Cont) = lstVerbas.Splits(0).DisplayColumns(Cont).Visible
                    X = 9
                Next
                X = 10
                For Cont = 0 To ColPosicao.Length - 1
                    X = 11
                    ' Row index in lstColunas equals the column index. btnSairConfigColunas_Click
                    ' depends on this to map checked rows straight back to ColVisivel.
                    lstColunas.AddItem(ColVisivel(Cont) & ";" & ColNome(Cont))
                    X = 12
                Next
                X = 13
                ' Checkbox mode is set after the rows exist. The pre-checking below uses
                ' SelectedIndices, which are the checkboxes in this mode.
                lstColunas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
                X = 14
                For Cont = 0 To ColPosicao.Length - 1
                    X = 15
                    If ColVisivel(Cont) = True Then
                        lstColunas.SelectedIndices.Add(Cont)
                    End If
                    X = 16
                Next
                X = 17
            Else
                X = 18
                For Cont = 0 To lstVerbas.Columns.Count - 1
                    X = 19
                    ' Configurar pass: it only touches visibility, so widths and captions from
                    ' ParametrosLista stay as set.
                    lstVerbas.Splits(0).DisplayColumns(Cont).Visible = ColVisivel(Cont)
                    X = 20
                Next
                X = 21
            End If
            X = 22
        Catch ex As Exception
            X = 23
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
            X = 24
        End Try
    End Sub

    ''' <summary>
    ''' Saves the picker's state and closes it. Every column is first marked hidden, then only the
    ''' checked rows are marked visible. Example: if rows 0, 3 and 5 are checked, only columns 0, 3
    ''' and 5 remain shown.
    ''' </summary>
    Private Sub btnSairConfigColunas_Click(sender As Object, e As EventArgs) Handles btnSairConfigColunas.Click
        Dim Cont As Integer
        Dim X As Integer = 1
        X = 2
        Try
            X = 3
            For Cont = 0 To lstColunas.ListCount - 1
                X = 4
                ' Clearing first is what hides columns the user unchecked. Without it, unchecking
                ' would have no effect.
                ColVisivel(Cont) = False
                X = 5
            Next
            X = 6
            Cont = 0
            X = 7
            ' With nothing checked, the loop does not run and every column in lstVerbas ends up
            ' hidden.
            Do Until Cont > lstColunas.SelectedIndices.Count - 1
                X = 8
                ' Moving the current row to each checked index, then reading Row back, gives the
                ' column index to mark visible.
                lstColunas.Row = lstColunas.SelectedIndices(Cont)
                X = 9
                ColVisivel(lstColunas.Row) = True
                X = 10
                Cont = Cont + 1
                X = 11
            Loop
            X = 12
            ConfiguraColunas(ListaCombo.enTipo.Configurar)
            X = 13
            pnColunas.Visible = False
            X = 14
        Catch ex As Exception
            X = 15
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
            X = 16
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the verbas grid from the filters on screen. It builds one SQL fragment per filter
    ''' and backfills period dates and industry codes on status-1 rows. It then runs the main query,
    ''' binds the result and fills the totals boxes. The Finally block reapplies column visibility
    ''' and hides the loading panel whether or not the query succeeded.
    ''' </summary>
    Public Sub AtualizaLista()
        Dim X As Integer = 1
        Dim Sql As String = ""
        Dim DT As DataTable
        Dim StrSupervisorIndustria, StrStatus, StrCodRCA, StrTipoVerba, strCodCliente As String
        X = 2
        X = 3
        StrSupervisorIndustria = ""
        StrStatus = ""
        StrCodRCA = ""
        StrTipoVerba = ""
        strCodCliente = ""
        X = 4
        Try
            X = 5
            ' The totals are reset before anything can fail. A failed query or a failed Compute
            ' below leaves zeros showing instead of the previous figures.
            btnAprovar.Enabled = True
            X = 6
            lblSomaNao.Text = "0"
            X = 7
            lblSomaSim.Text = "0"
            X = 8
            lblSomaVerbasNao.Text = "0,00"
            X = 9
            lblSomaVerbasSim.Text = "0,00"
            X = 10
            If intNivel = 1 Or intNivel = 4 Then
                X = 11
                If cmbCodSupervisor.Text = "TODOS" Then
                    X = 12
                    StrSupervisorIndustria = ""
                    X = 13
                Else
                    X = 14
                    ' The first column of the chosen supervisor row is pasted unquoted into an IN
                    ' list, so it must hold a numeric code or a comma-separated list.
                    StrSupervisorIndustria = " and t.supervisor in(" & cmbCodSupervisor.Columns(0).Text & ")"
                    X = 15
                End If
                X = 16
            Else
                If intNivel = 3 Then
                    X = 17
                    ' Level 3 users see only their own supervisor's verbas. Disabling the combo
                    ' keeps the on-screen choice in line with the forced filter.
                    cmbCodSupervisor.Text = intCodSupervisor
                    X = 18
                    cmbCodSupervisor.Enabled = False
                    X = 19
                    StrSupervisorIndustria = " and t.supervisor in(" & Conexao.CodSupervisor & ") "
                    X = 20
                End If
            End If
            ' "TODAS" is the no-filter entry. Any other choice filters by the combo's
            ' SelectedValue against t.codforn, which the second update below backfills.
            If cmbCodIndustria.Text.Trim <> "TODAS" Then
                StrSupervisorIndustria = StrSupervisorIndustria & " and t.codforn =  " & cmbCodIndustria.SelectedValue
            End If
            ' The grid is about to be repopulated, so any earlier select-all state no longer
            ' applies.
            chSelecionarTodos.CheckState = CheckState.Unchecked
            ' Status codes per view and level. Pending is 1 for levels 1/4 and 0 for level 3.
            ' Approved is 3, 5 or 7, and level 3 also gets 1. Rejected is 2, 4, 6 or 8 for
            ' everyone. btnAprovar stays enabled only in the Pending view.
            If rdPendentes.Checked = True Then
                X = 25
                If intNivel = 1 Or intNivel = 4 Then
                    X = 26
                    StrStatus = " and t.status = 1 "
                    X = 27
                    btnAprovar.Enabled = True
                    X = 29
                ElseIf intNivel = 3 Then
                    X = 30
                    StrStatus = " and t.status = 0 "
                    X = 31
                    btnAprovar.Enabled = True
                    X = 33
                End If
                X = 34
            ElseIf rdAprovados.Checked = True Then
                X = 35
                If intNivel = 1 Or intNivel = 4 Then
                    X = 36
                    StrStatus = " and t.status in (3,5,7) "
                    X = 37
                    btnAprovar.Enabled = False
                    X = 39
                ElseIf intNivel = 3 Then
                    X = 40
                    StrStatus = " and t.status in (1,3,5,7) "
                    X = 41
                    btnAprovar.Enabled = False
                    X = 43
                End If
                X = 44
            ElseIf rdReprovados.Checked = True Then
                X = 45
                StrStatus = " and t.status in (2,4,6,8) "
                X = 46
                btnAprovar.Enabled = False
                X = 48
            End If
            X = 49
            If txtCodRCA.Text.Trim <> "" Then
                X = 50
                ' Backslashes are doubled and single quotes doubled before the text is wrapped in
                ' quotes, as MySQL string literals need. Example: input a'b becomes 'a''b'. The
                ' same escaping is used for the verba type and client code.
                StrCodRCA = " and t.rca = '" & txtCodRCA.Text.Replace("\", "\\").Replace("'", "''") & "'"
                X = 51
            End If
            X = 52
            If cmbTipoVerba.Text.Trim <> "TODOS" Then
                X = 53
                StrTipoVerba = " and t.tp_verba = '" & cmbTipoVerba.Text.Replace("\", "\\").Replace("'", "''") & "'"
                X = 54
            End If
            X = 55
            If txtCodCliente.Text.Trim <> "" Then
                X = 56
                strCodCliente = " and t.cod_cli = '" & txtCodCliente.Text.Replace("\", "\\").Replace("'", "''") & "'"
                X = 57
            End If
            X = 21
            ' Clears the old rows and shows the loading panel. DoEvents lets the panel paint
            ' before the blocking queries start.
            lstVerbas.ClearItems()
            X = 22
            pnCarregando.Visible = True
            X = 23
            Me.pnCarregando.BringToFront()
            X = 24
            Application.DoEvents()

            ' Fills periodoini and periodofim from the periodo text. Characters 1 to 10 and 16 to
            ' 25 are parsed as dd/mm/yyyy, which assumes a 5-character separator between the two
            ' dates. This is needed because the main query filters on periodofim and sorts on
            ' periodoini; a NULL periodofim fails the BETWEEN and the row never shows.
            Sql = " update tbl_pedverbas " & _
                    " set    periodoini = STR_TO_DATE(substring(periodo,1,10),'%d/%m/%Y'), periodofim = STR_TO_DATE(substring(periodo,16,10),'%d/%m/%Y') " & _
                    " where  status = 1 and periodoini is null "
            Conexao.Executa(Sql)

            ' Backfills codforn for status-1 rows still at 0. It looks up the industry whose name
            ' equals the trimmed negociacao text, and limit 1 keeps the subquery to one value if
            ' names repeat. The industry filter above matches on t.codforn, so these rows would
            ' not appear under it otherwise.
            Sql = " update tbl_pedverbas " & _
                " set    codforn = (select CodIndustria from Industrias where NomeIndustria = trim(tbl_pedverbas.negociacao) limit 1) " & _
                " where  status = 1 and codforn = 0 "
            conexao.Executa(Sql)


            ' The 24 selected fields line up by position with the 24 list columns in
            ' ConfiguraLista. The money fields are cast to two decimals so the sums and
            ' comparisons below work on rounded values.
            Sql = " select   t.id, t.supervisor, t.rca, t.tp_verba, t.cod_cli, t.razao, cast(t.vl_verba as decimal(18,2)) as vl_verba, " & _
                    "          cast(t.vl_total_vb as decimal(18,2)) as vl_total_vb, cast(t.valorvendareal as decimal(18,2)) as valorvendareal, " & _
                    " t.banco, t.agencia, t.conta, t.data, " & _
                    "          t.periodo,  t.procent, t.cnpj, t.negociacao, t.neg_realizada, t.n_pdido, prod_envolv, t.status, t.motivo, " & _
                    "          t.dtAcaoSupervisor, t.dtAcaoInternos " & _
                    " from     tbl_pedverbas t " & _
                    " where    t.periodofim between '" & clsGeral.ConverteData(txtDataIni.Value) & "' and '" & clsGeral.ConverteData(txtDataFim.Value) & "' " & _
                    "          " & StrSupervisorIndustria & StrStatus & StrCodRCA & StrTipoVerba & strCodCliente & " " & _
                    " order by t.periodoini ASC "
            DT = Conexao.RetornaDT(Sql)

            lstVerbas.DataSource = DT
            lblSomaQtd.Text = lstVerbas.ListCount
            If DT.Rows.Count > 0 Then
                ' The DataTable's own Compute sums the bound rows without another round trip.
                ' FormatNumber shows two decimals, a leading zero and digit grouping.
                lblSomaVerbas.Text = FormatNumber(DT.Compute("SUM(vl_total_vb)", ""), 2, TriState.True, TriState.UseDefault, TriState.True)
                Try
                    ' Splits rows by whether the real sale reached the verba amount. The "Sim"
                    ' filter (>=) and the "Nao" filter (>) are exact opposites, so when both
                    ' values are present each row is counted in one group only.
                    lblSomaSim.Text = DT.Compute("count(id)", " valorvendareal >= vl_verba  ")
                Catch ex As Exception

                End Try
                Try
                    ' SUM over zero matching rows returns DBNull, which FormatNumber rejects. The
                    ' empty catch then leaves the "0,00" set at the start of the method.
                    lblSomaVerbasSim.Text = FormatNumber(DT.Compute("SUM(vl_total_vb)", " valorvendareal >= vl_verba "), 2, TriState.True, TriState.UseDefault, TriState.True)
                Catch ex As Exception

                End Try
                Try
                    lblSomaVerbasNao.Text = FormatNumber(DT.Compute("SUM(vl_total_vb)", " vl_verba > valorvendareal  "), 2, TriState.True, TriState.UseDefault, TriState.True)
                Catch ex As Exception

                End Try
                Try
                    lblSomaNao.Text = DT.Compute("count(id)", " vl_verba > valorvendareal  ")
                Catch ex As Exception

                End Try
            Else
                ' No rows: shows a formatted zero instead of leaving the previous total.
                lblSomaVerbas.Text = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        Finally
            ' Binding a new DataSource can rebuild the grid's columns. Reapplying the layout here,
            ' even after an error, keeps the user's hidden columns hidden.
            ConfiguraLista(ListaCombo.enTipo.Configurar)
            pnCarregando.Visible = False
        End Try
    End Sub

    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        Dim X As Integer = 1
        Try
            X = 2
            AtualizaLista()
            X = 3
        Catch ex As Exception
            X = 4
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
            X = 5
        End Try
    End Sub

    ''' <summary>
    ''' The single shared window handed out by Instance(). It is disposed on close, so the next
    ''' Instance() call builds a new form.
    ''' </summary>
    Private Shared _Instance As frmSelVerbasPendentesAprovacaoAutomatica

    Private Sub frmSelVerbasPendentesAprovacaoAutomatica_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim X As Integer = 1
        Try
            X = 2
            ' Disposing the shared reference makes IsDisposed true, which is the signal Instance()
            ' checks to create a replacement.
            _Instance.Dispose()
            X = 3
        Catch ex As Exception
            X = 4
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
            X = 5
        End Try
    End Sub

    ''' <summary>
    ''' Sets the default period, builds the grid layout and fills the verba type combo. It then sets
    ''' single or multiple selection. The grid is not loaded here; AtualizaLista runs from
    ''' btnAtualizar.
    ''' </summary>
    Private Sub frmSelVerbasPendentesAprovacaoAutomatica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim X As Integer = 1
        Try
            X = 2
            ' Start date is day 1 of the previous month. The string is built as day/month/year, so
            ' it is read correctly only under a day-first date culture. Example: in month 5, the
            ' start becomes day 1 of month 4.
            txtDataIni.Value = DateAdd(DateInterval.Month, -1, CDate("01/" & Date.Today.Month & "/" & Date.Today.Year))
            X = 3
            ' End date is the start plus one month minus one day, the last day of that same month.
            ' Example: a start of day 1 of month 4 gives day 30 of month 4.
            txtDataFim.Value = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, txtDataIni.Value))
            X = 4
            booFormInicio = False
            X = 5
            ' Montar must come before any Configurar call. It fills ColVisivel from the defined
            ' columns; otherwise the all-False array would hide every column.
            ConfiguraLista(ListaCombo.enTipo.Montar)
            X = 6
            ComboSupervisor()
            cmbTipoVerba.AddItem("TODOS")
            cmbTipoVerba.AddItem("TRADE MKT")
            cmbTipoVerba.AddItem("COMPRAS")
            cmbTipoVerba.AddItem("GERENCIAL")
            cmbTipoVerba.AddItem("GGV")
            cmbTipoVerba.AddItem("FIDELIDADE")
            ' Single selection uses One mode and hides select-all. Any other choice uses
            ' checkboxes and shows it. Both branches rerun ConfiguraLista with Configurar so
            ' column visibility survives the mode change.
            If rdSelecaoSimples.Checked Then
                X = 20
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One
                X = 21
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                X = 22
                chSelecionarTodos.Visible = False
                X = 23
            Else
                X = 24
                chSelecionarTodos.Visible = True
                X = 25
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
                X = 26
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                X = 27
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub
End Class
