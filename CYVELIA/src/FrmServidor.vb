Imports System.IO

''' <summary>
''' Windows Forms form that copies data between two databases. ConexaoOracle runs the source
''' queries, which use Oracle-style SQL such as NVL and trunc(Sysdate). Conexao runs the target
''' statements, which use MySQL-style SQL such as REPLACE INTO, STR_TO_DATE and LIMIT. Timers and
''' buttons start BackgroundWorkers. Each worker hands its whole job back to the UI thread through
''' Invoke, so the sync code updates progress bars and labels directly.
''' </summary>
Public Class FrmServidor
    ''' <summary>
    ''' Shared helper instance; AtualizaInformacoes passes names and cities through its
    ''' RetiraAcentos before quoting them with TextoSql.
    ''' </summary>
    Dim Geral As New clsGeral
    ''' <summary>
    ''' Runs three phases in order. First, each source client row becomes a REPLACE INTO Entidades
    ''' statement appended to strSqlLote with " ; " separators. The batch is sent every 2000 rows
    ''' and the remainder after the loop. A null number becomes 0, and LimiteUtilizado is limite
    ''' minus disponivel, so 1000 and 250 give 750. Agency "1234" with digit "5" becomes "1234-5",
    ''' but only when both are non-blank. Second, each supplier row deletes and re-inserts its
    ''' Industrias row at once. Third, tbl_pedverbas gets its dates from periodo and its codforn
    ''' from the Industrias name match.
    ''' </summary>
    Public Sub AtualizaInformacoes()

1:      Dim strSql As String
2:      Dim dt As New DataTable
3:      Dim Conbd As New ConexaoOracle
4:      Dim con As New Conexao
5:      Dim strSqlLote As String = ""
6:      Dim strAgencia As String = ""
7:      Dim strDigAgencia As String = ""
8:      Dim intContador As Integer = 0

9:      Try

10:         pbClientes.Value = 0
11:         pbClientes.Maximum = 0
12:         lblStatusClientes.Text = "Aguarde Consultando Banco Local"
13:         Application.DoEvents()


14:         If File.Exists(Application.StartupPath & "\SVNS.dll") = True Then
15:             strSql = " select * from TALLABEX.TI_VERBAS_CLI "
16:         Else
17:             strSql = " select * from sydevik.pcluc_verbas_cli "
18:         End If

19:         Call Conbd.RetornaDT(strSql, dt)

20:         If dt IsNot Nothing Then

21:             pbClientes.Maximum = dt.Rows.Count
22:             If dt.Rows.Count > 0 Then
23:                 Call con.Open()

24:                 For Each dr In dt.Rows

25:                     pbClientes.Value += 1
26:                     lblStatusClientes.Text = "Alterando Clientes Web - (" & pbClientes.Value & "/" & pbClientes.Maximum & ") - " & dr("codcli") & " - " & dr("fantasia") & " - " & dr("bloqueio")
27:                     Application.DoEvents()

28:                     intContador += 1

29:                     strAgencia = IIf(IsDBNull(dr("numagencia1")) = True, "", dr("numagencia1"))
30:                     strDigAgencia = IIf(IsDBNull(dr("digagencia1")) = True, "", dr("digagencia1"))

31:                     If strAgencia.Trim <> "" And strDigAgencia.Trim <> "" Then strAgencia = strAgencia & "-" & strDigAgencia

32:                     If strSqlLote.Trim <> "" Then strSqlLote = strSqlLote & " ; "

33:                     Dim dblLimite As Double = IIf(IsDBNull(dr("limite")) = True, 0, dr("limite"))
34:                     Dim dblDisponivel As Double = IIf(IsDBNull(dr("limite_disponivel")) = True, 0, dr("limite_disponivel"))
35:                     Dim dblReceber As Double = IIf(IsDBNull(dr("vlr_receber")) = True, 0, dr("vlr_receber"))
36:                     Dim dblPendentes As Double = IIf(IsDBNull(dr("vl_pedidos")) = True, 0, dr("vl_pedidos"))

37:                     strSqlLote = strSqlLote & " REPLACE INTO Entidades  (CodEnt,RazaoSocial,Fantasia,CNPJ,Banco,Agencia,Conta,Ativo,Inscricao,Cidade,UF,Ramo,DtNow,LimiteAtual,LimiteDisp,LimiteUtilizado," &
                                           "   CodPLPag,Prazo,CodCob,CNPJMatriz,Bloqueio,ValorVencidoMaior3Dias,ValorVencidoMaior1Dia) values  " &
                                           " (" & dr("codcli") & ",'" &
                                           TextoSql(Geral.RetiraAcentos(IIf(IsDBNull(dr("razao")) = True, "", dr("razao").ToString))) & "','" & TextoSql(Geral.RetiraAcentos(IIf(IsDBNull(dr("fantasia")) = True, "", dr("fantasia").ToString))) & "','" & TextoSql(dr("cnpj")) & "', " &
                                           " '" & TextoSql(IIf(IsDBNull(dr("numbanco1")) = True, "", dr("numbanco1"))) & "','" & TextoSql(strAgencia) & "','" & TextoSql(IIf(IsDBNull(dr("numccorrente1")) = True, "", dr("numccorrente1"))) & "', " &
                                           " 'A','" & TextoSql(IIf(IsDBNull(dr("ieent")) = True, "", dr("ieent"))) & "','" & TextoSql(Geral.RetiraAcentos(IIf(IsDBNull(dr("cidade")) = True, "", dr("cidade")))) & "','" & TextoSql(IIf(IsDBNull(dr("uf")) = True, "", dr("uf"))) & "','',current_timestamp," &
                                           " " & Str(dblLimite) & "," & Str(dblDisponivel) & "," & Str(dblLimite - dblDisponivel) & "," &
                                           " " & IIf(dr("codplpag").ToString.Trim = "", 0, dr("codplpag")) & ",'" & TextoSql(dr("prazo")) & "','" & TextoSql(dr("codcob")) & "','" & TextoSql(dr("cnpj_matriz")) & "','" & TextoSql(dr("Bloqueio")) & "'," &
                                           " " & Str((dr("vlr_venc>=3"))) & "," & Str(dr("vlr_venc>=1")) & ")"

38:                     If intContador = 2000 Then
39:                         lblStatusClientes.Text = "Atualizando Informações Banco Web"

40:                         Application.DoEvents()
41:                         con.Executa(strSqlLote)
42:                         intContador = 0
43:                         strSqlLote = ""
44:                     End If

45:                     Application.DoEvents()
46:                 Next

47:             End If

48:             dt.Dispose()

49:             If strSqlLote.Trim <> "" Then con.Executa(strSqlLote)

50:         End If

            '====================================================================================================================================
            ' parte da industria
            '====================================================================================================================================

51:         dt = New DataTable
52:         pbClientes.Value = 0
53:         pbClientes.Maximum = 0
54:         intContador = 0
55:         Application.DoEvents()

56:         strSqlLote = ""

57:         If File.Exists(Application.StartupPath & "\SVNS.dll") = True Then
58:             strSql = " Select CODFORNEC,FORNECEDOR from pcfornec  WHERE   dtexclusao Is NULL And revenda = 'S' " &
                " AND codcomprador IN (SELECT matricula FROM pcempr WHERE codsetor = 2 AND matricula NOT IN (9067) AND situacao = 'A') " &
                " "
59:         Else
60:             strSql = " Select CODFORNEC,FORNECEDOR  from   pcfornec  where  revenda = 'S'" &
                         " AND CODFORNEC NOT IN (39258,35686,41486) " &
                         "         AND CODFORNEC IN (SELECT p.CODFORNEC from pcpedc c,pcpedi i ,pcprodut p " &
                         "                           where  c.numped = i.numped and p.codprod = i.codprod " &
                         "                                 and c.data >= trunc (Sysdate)-3 ) " &
                         " order by 2 "

61:         End If

62:         Call Conbd.RetornaDT(strSql, dt)

63:         If dt IsNot Nothing Then

64:             pbClientes.Maximum = dt.Rows.Count
65:             If dt.Rows.Count > 0 Then
66:                 Call con.Open()

67:                 For Each dr In dt.Rows

68:                     pbClientes.Value += 1
69:                     lblStatusClientes.Text = "Alterando Industrias Web - (" & pbClientes.Value & "/" & pbClientes.Maximum & ") - " & dr("CODFORNEC") & " - " & dr("FORNECEDOR")
70:                     Application.DoEvents()

71:                     If strSqlLote.Trim <> "" Then strSqlLote = strSqlLote & " ; "

72:                     strSqlLote = " delete  from Industrias where CodIndustria = " & dr("CODFORNEC") & " ; " &
                                           " REPLACE into Industrias (CodIndustria,NomeIndustria) values " &
                                           " (" & dr("CODFORNEC") & ",'" &
                                           TextoSql(Geral.RetiraAcentos(IIf(IsDBNull(dr("FORNECEDOR")) = True, "", dr("FORNECEDOR").ToString))) & "') "
73:                     con.Executa(strSqlLote)

74:                 Next

75:             End If

76:             dt.Dispose()

77:         End If

78:         strSql = " update tbl_pedverbas  set    periodoini = STR_TO_DATE(substring(periodo,1,10),'%d/%m/%Y'), periodofim = STR_TO_DATE(substring(periodo,16,10),'%d/%m/%Y') " &
                     " where  status = 1 and periodoini is null "
79:         Call con.Executa(strSql)

80:         strSql = " update  tbl_pedverbas  set     codforn = (select i.CodIndustria from Industrias i where i.NomeIndustria = tbl_pedverbas.negociacao order by 1 desc limit 1) " &
                     " where   status = 1 "
81:         Call con.Executa(strSql)

82:     Catch ex As Exception
            ' Any exception stops the remaining phases, so rows already added to strSqlLote but
            ' not yet sent are dropped. Erl() reports the numeric label of the last labeled
            ' statement reached. The Finally block still resets the progress bar and status text.
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)

83:     Finally
84:         pbClientes.Value = 0
85:         lblStatusClientes.Text = "Aguardando próxima sincronização em 5 minuto(s)"
86:         Application.DoEvents()

87:     End Try
    End Sub

    ''' <summary>
    ''' Turns a value into text that can sit inside a single-quoted SQL literal in the statements
    ''' built above.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        ' Null and DBNull become an empty string, so optional columns give '' instead of failing
        ' in CStr.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        ' Doubles backslashes, then doubles single quotes, so O'Brien\x becomes O''Brien\\x. This
        ' stops the quote from ending the literal and stops the backslash from acting as an
        ' escape.
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Handles tmClientes.Tick. The IsBusy check skips a tick while a client sync is still running,
    ''' so two syncs never overlap.
    ''' </summary>
    Private Sub tmAtualiza_Tick(sender As Object, e As EventArgs) Handles tmClientes.Tick
1:      Try
2:          If bkwClientes.IsBusy = False Then bkwClientes.RunWorkerAsync()
4:      Catch ex As Exception
5:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
6:      End Try
    End Sub

    ''' <summary>
    ''' Disposing the form and then calling Application.Exit and ExitThread ends the whole process
    ''' when this form closes, not just the window.
    ''' </summary>
    Private Sub FrmTeste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

1:      Try
2:          Me.Dispose()
3:          Application.Exit()
4:          Application.ExitThread()
5:      Catch ex As Exception
6:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
7:      End Try

    End Sub
    ''' <summary>
    ''' Turns off the cross-thread control check for the form. Worker code that touches controls
    ''' therefore raises no InvalidOperationException, even though the sync methods here are
    ''' marshaled through Invoke.
    ''' </summary>
    Private Sub FrmTeste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
1:      Try
2:          CheckForIllegalCrossThreadCalls = False
3:      Catch ex As Exception
4:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
5:      End Try

    End Sub

    ''' <summary>
    ''' Manual trigger for the client sync, with the same IsBusy guard as the timer, so a click
    ''' during a running sync does nothing.
    ''' </summary>
    Private Sub btnCadastro_Click(sender As Object, e As EventArgs) Handles btnCadastro.Click
1:      Try
2:          If bkwClientes.IsBusy = False Then bkwClientes.RunWorkerAsync()
3:      Catch ex As Exception
4:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
5:      End Try

    End Sub

    ''' <summary>
    ''' Fills periodoini and periodofim from the dd/mm/yyyy text in periodo. The first pass reads
    ''' the end date at offset 16. The second pass reads it at offset 14, but only for rows still
    ''' missing a date. It then selects active rows that have a supplier and a start date within the
    ''' last 90 days, oldest first. For each row whose cod_cli and codforn are numeric, it asks
    ''' ConsultaValorVendaCliente for the sales total and writes it to valorvendareal, rounded to
    ''' two decimals without grouping, so 1234.567 gives 1234.57. An exception from the lookup stops
    ''' the remaining rows.
    ''' </summary>
    Public Sub AtualizaVerbas()
1:      Dim dt As DataTable
2:      Dim Conbd As New ConexaoOracle
3:      Dim strSql As String
4:      Dim Con As New Conexao
5:      Dim dblValor As Double
6:      dt = New DataTable

7:      Try
8:          pbVerbas.Value = 0
9:          pbVerbas.Maximum = 0
10:         lblStatusVerbas.Text = "Aguarde Consultando Banco Web"
11:         Application.DoEvents()

12:         strSql = " update tbl_pedverbas  set    periodoini = STR_TO_DATE(substring(periodo,1,10),'%d/%m/%Y'), periodofim = STR_TO_DATE(substring(periodo,16,10),'%d/%m/%Y') " &
                     " where  status = 1 and (periodoini is null or periodofim is null) "
13:         Call Con.Executa(strSql)

14:         strSql = " update tbl_pedverbas  set    periodoini = STR_TO_DATE(substring(periodo,1,10),'%d/%m/%Y'), periodofim = STR_TO_DATE(substring(periodo,14,10),'%d/%m/%Y') " &
                     " where  status = 1 and (periodoini is null or periodofim is null) "
15:         Call Con.Executa(strSql)


16:         strSql = " select t.id, t.cod_cli, t.codforn, t.periodoini as Inicio, t.periodofim as Fim, t.vl_verba, t.valorvendareal, t.negociacao " & vbCrLf &
                     " from   tbl_pedverbas t  " & vbCrLf &
                     " where  t.status = 1 and t.codforn is not null and PeriodoIni is not null and t.PeriodoIni > DATE_ADD(CURRENT_DATE,INTERVAL -90 DAY) and " &
                     "        t.PeriodoIni is not null and t.PeriodoFim is not null " & vbCrLf &
                     " order by t.periodoini "
17:         dt = Con.RetornaDT(strSql)
18:         If dt IsNot Nothing Then
19:             If dt.Rows.Count > 0 Then
20:                 pbVerbas.Maximum = dt.Rows.Count
21:                 For Each dr In dt.Rows
22:                     pbVerbas.Value += 1
23:                     If IsNumeric(dr("cod_cli")) = True And IsNumeric(dr("codforn")) = True Then
24:                         dblValor = ConsultaValorVendaCliente(dr("cod_cli"), dr("codforn"), dr("Inicio"), dr("Fim"))
25:                         lblStatusVerbas.Text = "Total da Venda Banco Local : " & dblValor
26:                         Application.DoEvents()
27:                         strSql = " update   tbl_pedverbas  set      valorvendareal = " & Str(FormatNumber(dblValor, 2, TriState.False, TriState.False, TriState.False)) & "  where    id = " & dr("id")

28:                         Con.Executa(strSql)
29:                         dblValor = 0
30:                     End If
31:                 Next
32:                 dt.Dispose()
33:             End If
34:         End If
35:     Catch ex As Exception
36:         xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
37:     Finally
38:         pbVerbas.Value = 0
39:         lblStatusVerbas.Text = "Aguarde..."
40:     End Try
    End Sub

    ''' <summary>
    ''' Sums qt times pvenda on the Oracle side. It counts orders with condvenda 1 that are not
    ''' cancelled, excluding bonus items (a null bonific counts as not bonus), with order dates
    ''' between the two dates inclusive. Only products of the given supplier count, and the sum
    ''' covers every customer whose codcliprinc matches the given customer's. A failed query throws,
    ''' and the catch rethrows it unchanged to AtualizaVerbas. A null sum or no rows returns 0.
    ''' </summary>
    Public Function ConsultaValorVendaCliente(lngCodCliente As Long, lngCodForn As Long, dttInicio As Date, dttFim As Date) As Double
1:      Dim dblValor As Double
2:      Dim dt As New DataTable
3:      Dim strSql As String
4:      Dim Conbd As New ConexaoOracle
5:      Try
6:          lblStatusVerbas.Text = "Consultando Banco Local Vendas : " & lngCodCliente & " - " & Format(dttInicio, "dd/MM/yyyy")
7:          Application.DoEvents()
8:          strSql = " select    sum(i.qt*i.pvenda) as vlvenda " & vbCrLf &
                     " from      pcpedc c, pcpedi i, pcprodut p, pcfornec f, pcclient e " & vbCrLf &
                     " where     c.numped = i.numped And e.codcli = c.codcli And p.codprod = i.codprod And " & vbCrLf &
                     "           p.codfornec = f.codfornec And c.condvenda = 1 And c.dtcancel Is null And " & vbCrLf &
                     "           NVL(i.bonific,'N') = 'N' and c.data between '" & Format(dttInicio, "dd.MM.yyyy") & "' and '" & Format(dttFim, "dd.MM.yyyy") & "' and " & vbCrLf &
                     "           e.codcliprinc in (select NVL(codcliprinc,0) from pcclient where codcli = " & lngCodCliente & ") and f.codfornec = " & lngCodForn

9:          If Not Conbd.RetornaDT(strSql, dt) Then Throw New Exception("Consulta de vendas do cliente " & lngCodCliente & " falhou")
10:         dblValor = 0
11:         If dt IsNot Nothing Then
12:             If dt.Rows.Count > 0 Then
13:                 For Each dr In dt.Rows
14:                     dblValor += CDbl(IIf(IsDBNull(dr("vlvenda")) = True, 0, dr("vlvenda")))
15:                 Next
16:             End If
17:             dt.Dispose()
18:         End If
19:         Return dblValor
20:     Catch ex As Exception
21:         Throw

        End Try
    End Function


    ''' <summary>
    ''' Starts BkwEmail on each tick only when that worker is idle.
    ''' </summary>
    Private Sub TmEmail_Tick(sender As Object, e As EventArgs) Handles TmEmail.Tick

1:      Try
2:          If BkwEmail.IsBusy = False Then BkwEmail.RunWorkerAsync()
3:      Catch ex As Exception
4:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
5:      End Try
    End Sub

    ''' <summary>
    ''' Invoke runs AtualizaInformacoes on the UI thread and blocks this worker until it ends.
    ''' IsBusy therefore stays true for the whole sync, which keeps the timer and button from
    ''' starting another one. The DoEvents calls inside keep the form repainting during the long
    ''' run.
    ''' </summary>
    Private Sub bkwClientes_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bkwClientes.DoWork
1:      Try
2:          Invoke(New MethodInvoker(AddressOf AtualizaInformacoes))
4:      Catch ex As Exception
5:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
6:      End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the group box opens the FrmConsulta default instance.
    ''' </summary>
    Private Sub GroupBox1_DoubleClick(sender As Object, e As EventArgs) Handles GroupBox1.DoubleClick
        FrmConsulta.Show()
    End Sub

    ''' <summary>
    ''' Manual trigger for the sales-total update. IsBusy keeps it from overlapping a run started by
    ''' tmVerbas.
    ''' </summary>
    Private Sub BtnVerbas_Click(sender As Object, e As EventArgs) Handles BtnVerbas.Click
        If bkwVerbas.IsBusy = False Then bkwVerbas.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Like the client worker, this marshals AtualizaVerbas onto the UI thread and waits. The
    ''' worker stays busy until every tbl_pedverbas row has been processed.
    ''' </summary>
    Private Sub bkwVerbas_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bkwVerbas.DoWork
1:      Try
3:          Invoke(New MethodInvoker(AddressOf AtualizaVerbas))
4:      Catch ex As Exception
5:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
6:      End Try
    End Sub

    ''' <summary>
    ''' Periodic trigger for AtualizaVerbas, skipped while a previous run is still busy.
    ''' </summary>
    Private Sub tmVerbas_Tick(sender As Object, e As EventArgs) Handles tmVerbas.Tick
1:      Try
3:          If bkwVerbas.IsBusy = False Then bkwVerbas.RunWorkerAsync()
4:      Catch ex As Exception
5:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, False)
6:      End Try
    End Sub

    Private Sub BkwEmail_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BkwEmail.DoWork

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub
End Class
