' Handles the approval screen's actions on the pending verba list. The selection radios switch
' lstVerbas between picking one row and picking with checkboxes, the status radios reload the
' list, and the approve and reject buttons act on every selected row. Each action steps through
' lstVerbas.SelectedIndices and moves lstVerbas.Row to each index, so Columns(n).Value reads that
' row: 0 is the id, 1 the supervisor, 2 the rca, 4 the client code and 7 the amount. One logs row
' is written per verba, then tbl_pedverbas changes status according to intNivel. After a write,
' btnAtualizar is clicked to reload the list and a summary shows the ids and the summed amount.
Imports MySql.Data.MySqlClient
Imports System.Net
Imports LanviVio
Imports C1.Win.C1Ribbon
Imports C1.Win.C1List

Partial Public Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When checked, lstVerbas goes to one-row selection; when unchecked, it goes back to checkbox
    ''' selection. ConfiguraLista runs after SelectionMode is set, so the list is rebuilt under the
    ''' new mode, and the select-all box shows only in checkbox mode. While booFormInicio is True
    ''' the handler does nothing.
    ''' </summary>
    Private Sub rdSelecaoSimples_CheckedChanged(sender As Object, e As EventArgs) Handles rdSelecaoSimples.CheckedChanged
1:
        ' Any exception goes to xError with the assembly, form and method names plus Erl, the last
        ' label passed, so the report shows which step failed.
        Try
2:          If booFormInicio = True Then Exit Sub
3:          If rdSelecaoSimples.Checked = True Then
4:              lstVerbas.SelectionMode = SelectionModeEnum.One
5:              ConfiguraLista(ListaCombo.enTipo.Configurar)
6:              chSelecionarTodos.Visible = False
7:
            Else
8:              chSelecionarTodos.Visible = True
9:              lstVerbas.SelectionMode = SelectionModeEnum.CheckBox
10:             ConfiguraLista(ListaCombo.enTipo.Configurar)
11:
            End If
12:
        Catch ex As Exception
13:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
14:
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of rdSelecaoSimples_CheckedChanged for the multiple-selection radio: checked gives
    ''' checkbox mode and brings the select-all box in front of the list, unchecked returns to
    ''' single mode. Application.DoEvents lets pending UI messages from the reconfiguration run
    ''' before the checkbox is shown.
    ''' </summary>
    Private Sub RdSelecaoMultipla_CheckedChanged(sender As Object, e As EventArgs) Handles RdSelecaoMultipla.CheckedChanged
1:
        Try
2:          If booFormInicio = True Then Exit Sub
3:          If RdSelecaoMultipla.Checked = True Then
4:              lstVerbas.SelectionMode = SelectionModeEnum.CheckBox
5:              ConfiguraLista(ListaCombo.enTipo.Configurar)
6:              Application.DoEvents()
7:              chSelecionarTodos.Visible = True
8:              chSelecionarTodos.BringToFront()
9:
            Else
10:             chSelecionarTodos.Visible = False
11:             lstVerbas.SelectionMode = SelectionModeEnum.One
12:             ConfiguraLista(ListaCombo.enTipo.Configurar)
13:
            End If
14:
        Catch ex As Exception
15:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
16:
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the three status filters, and any change reloads the list through
    ''' btnAtualizar_Click. It passes Nothing for sender and args, so that handler must not rely on
    ''' them.
    ''' </summary>
    Private Sub rdOpcoes_CheckedChanged(sender As Object, e As EventArgs) Handles rdReprovados.CheckedChanged, rdPendentes.CheckedChanged, rdAprovados.CheckedChanged
1:
        Try
2:          If booFormInicio = True Then Exit Sub
3:          btnAtualizar_Click(Nothing, Nothing)
4:
        Catch ex As Exception
5:          xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
6:
        End Try
    End Sub

    ''' <summary>
    ''' Approval depends on intNivel. Level 3 only shows lstAprovaVerbas and writes nothing here.
    ''' Levels 2 and 1 log each selected row and mark the rows status 3 directly. Any other level
    ''' does nothing.
    ''' </summary>
    Private Sub btnAprovar_Click(sender As Object, e As EventArgs) Handles btnAprovar.Click
1:      Dim l As Integer
2:      Dim dblTotal As Double
3:      Dim strIdVerbas As String = ""
4:      Dim strSql As String = ""
5:      Dim strIp As String = clsGeral.PegaIP(System.Net.Dns.GetHostName)
6:      Dim dtData As DateTime = Now
8:      Dim packet As Integer = 0
9:      Dim gerente As String = ""
10:     Dim strRazaoSocial As String = ""
11:     Dim rca As String = ""
12:     Dim cod_fil As String = ""
13:     Dim intCodCliente As Integer = 0
14:     Dim totalVB As Double = 0
15:     Dim valor_verba As Double = 0
16:     Dim cod_cli As String = ""
17:     Dim id_supervisor As String = ""
18:     Dim descricao As String = ""
19:     Dim motivo As String = ""
20:     Dim linha As Integer = 0
21:     Dim strSql2 As String = ""
        ' strIdVerbas collects the raw ids for the summary, and strIdSql the same ids escaped and
        ' quoted for the IN list; both end with a comma that is cut off after the loop.
        Dim strIdSql As String = ""
22:
        Try
            If intNivel = 3 Then
                ' estou no nivel do supervisor, então abro todos acima
                lstAprovaVerbas.Visible = True
                lstAprovaVerbas.BringToFront()

            ElseIf intNivel = 2 Then
                lstAprovaVerbas.Visible = False
                lstAprovaVerbas.SendToBack()
                ' The empty-selection check also ensures that the Remove calls after the loop have
                ' a comma to cut; with no ids, Length - 1 would be -1 and Remove would throw.
                If lstVerbas.SelectedIndices.Count = 0 Then
                    MsgBox("Não existe registro selecionado !", MsgBoxStyle.Exclamation, "Atenção")
                    Exit Sub
                End If

                ' Setting Row to each selected index makes Columns(n).Value read that row's cells.
                ' Column 7 is summed as the amount, so 150.00 and 49.90 give a dblTotal of 199.90.
                For l = 0 To lstVerbas.SelectedIndices.Count - 1
                    lstVerbas.Row = lstVerbas.SelectedIndices.Item(l)
                    dblTotal += lstVerbas.Columns(7).Value
                    strIdVerbas &= lstVerbas.Columns(0).Value & ","
                    strIdSql &= "'" & TextoSql(lstVerbas.Columns(0).Value) & "',"
                    intCodCliente = lstVerbas.Columns(4).Value
                    strRazaoSocial = lstVerbas.Columns(5).Value
                    ' The log time is ConverteData of today plus dtData's short time. The message
                    ' and each cell value pass through TextoSql before being placed inside single
                    ' quotes.
                    strSql = "INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                              "VALUES ('" & clsGeral.ConverteData(Date.Now) & " " & dtData.ToShortTimeString & "', " &
                              " '" & strIp & "','Verba Aprovada: " & TextoSql(lstVerbas.Columns(0).Value) & " - usuário: " & TextoSql(lblNome.Text) &
                              " ','" & TextoSql(lstVerbas.Columns(0).Value) & "', " & " '" & TextoSql(lstVerbas.Columns(1).Value) & "', '" & TextoSql(lstVerbas.Columns(2).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(4).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(7).Value) & "' ); "
                    ' Conexao.Close is reached only after the UPDATE. An exception in any
                    ' iteration jumps to the catch with the earlier log rows already written and
                    ' no status change.
                    Conexao.Open()
                    Conexao.Executa(strSql)
                Next

                If intNivel = 2 Then
                    ' For example, ids 12 and 15 give strIdVerbas "12,15" and strIdSql
                    ' "'12','15'", so the WHERE clause becomes id in('12','15').
                    strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)
                    strIdSql = strIdSql.Remove(strIdSql.Length - 1)
                    ' The manager level sets status 3 and Email to 1, and stamps dtAcaoGerente
                    ' with the same date and time text as the log rows.
                    strSql = "UPDATE tbl_pedverbas SET status = '3', Email = 1, dtAcaoGerente = '" & clsGeral.ConverteData(Date.Now) & " " &
                              dtData.ToShortTimeString & "' WHERE id in(" & strIdSql & ")"
                    Conexao.Executa(strSql)
                    Conexao.Close()
                    ' The list is reloaded before the summary appears, so the dialog opens over
                    ' the refreshed rows.
                    btnAtualizar.PerformClick()
                    ' FormatNumber gives two decimals, a leading zero and digit grouping in the
                    ' current culture's separators; for example, 1234.5 shows as 1,234.50 under
                    ' en-US.
                    xMsgBox.Show("VERBAS APROVADAS COM SUCESSO!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strIdVerbas & vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblTotal, 2, TriState.True, TriState.UseDefault, TriState.True), xMsgBox.Contexto.OK, "APROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                End If
            ElseIf intNivel = 1 Then
                If lstVerbas.SelectedIndices.Count = 0 Then
                    MsgBox("Não existe registro selecionado !", MsgBoxStyle.Exclamation, "Atenção")
                    Exit Sub
                End If

                ' Level 1 repeats the level-2 loop; only the log message text, Verba Aprovada
                ' Internos, differs.
                For l = 0 To lstVerbas.SelectedIndices.Count - 1
                    lstVerbas.Row = lstVerbas.SelectedIndices.Item(l)
                    dblTotal += lstVerbas.Columns(7).Value
                    strIdVerbas &= lstVerbas.Columns(0).Value & ","
                    strIdSql &= "'" & TextoSql(lstVerbas.Columns(0).Value) & "',"

                    intCodCliente = lstVerbas.Columns(4).Value
                    strRazaoSocial = lstVerbas.Columns(5).Value
                    strSql = "INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                              "VALUES ('" & clsGeral.ConverteData(Date.Now) & " " & dtData.ToShortTimeString & "', " &
                              " '" & strIp & "','Verba Aprovada Internos: " & TextoSql(lstVerbas.Columns(0).Value) & " - usuário: " & TextoSql(lblNome.Text) &
                              " ','" & TextoSql(lstVerbas.Columns(0).Value) & "', " & " '" & TextoSql(lstVerbas.Columns(1).Value) & "', '" & TextoSql(lstVerbas.Columns(2).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(4).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(7).Value) & "' ); "
                    Conexao.Open()
                    Conexao.Executa(strSql)
                Next
                If intNivel = 1 Then
                    strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)
                    strIdSql = strIdSql.Remove(strIdSql.Length - 1)
                    ' Status 3 again, but the time goes to dtAcaoInternos instead of
                    ' dtAcaoGerente.
                    strSql = "UPDATE tbl_pedverbas SET status = '3', Email = 1, dtAcaoInternos = '" & clsGeral.ConverteData(Date.Now) & " " &
                              dtData.ToShortTimeString & "' WHERE id in(" & strIdSql & ")"
                    Conexao.Executa(strSql)
                    Conexao.Close()
                    btnAtualizar.PerformClick()
                    xMsgBox.Show("VERBAS APROVADAS COM SUCESSO!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strIdVerbas & vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblTotal, 2, TriState.True, TriState.UseDefault, TriState.True), xMsgBox.Contexto.OK, "APROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                End If
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects the selected requests after a Yes/No confirmation and a reason prompt. The reason is
    ''' stored upper-cased. InputBox returns an empty string on Cancel, and the rejection is then
    ''' abandoned, as it is when the reason is left blank.
    ''' </summary>
    Private Sub btnReprovar_Click(sender As Object, e As EventArgs) Handles btnReprovar.Click
1:      Dim l As Integer
2:      Dim dblTotal As Double
3:      Dim strIdVerbas As String = ""
4:      Dim strSql As String = ""
5:      Dim RetornaDado_DS As DataSet
6:      Dim RetornaDado_DT As DataTable
7:      Dim strIp As String = clsGeral.PegaIP(System.Net.Dns.GetHostName)
8:      Dim dtData As DateTime = Now
9:      Dim packet As Integer = 0
10:     Dim gerente As String = ""
11:     Dim strRazaoSocial As String = ""
12:     Dim rca As String = ""
13:     Dim AuxMotivo As Object
15:     Dim intCodCliente As Integer = 0
16:     Dim strMsgPrincipal As String = "Por que está reprovando os registros selecionados?"
17:     Dim strMsgSecundaria As String = "Informe o motivo da reprovação!"
18:     Dim strPadrao As String = ""
        ' Quoted, escaped id list for the IN clause, built the same way as in btnAprovar_Click.
        Dim strIdSql As String = ""
19:
        Try
20:         If lstVerbas.SelectedIndices.Count = 0 Then
21:             MsgBox("Não existe registro selecionado !", MsgBoxStyle.Exclamation, "Atenção")
22:             Exit Sub
            End If
            ' mesnagem de confirmação
24:         If MsgBox("Atenção: " & lblNome.Text & "!!" & vbCrLf & "Você confirma que vai REPROVAR o(s) registro(s) selecionado(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ateção!") = vbNo Then
25:             Exit Sub
            Else
27:             AuxMotivo = InputBox(strMsgPrincipal, strMsgSecundaria, strPadrao)
                If Trim(AuxMotivo) = "" Then Exit Sub
28:
29:
30:
31:
32:
33:
34:
                ' Log rows are written for the selected verbas whatever intNivel is. The status
                ' UPDATE below runs only for levels 1 to 4, so any other level ends with logs and
                ' the summary but no status change.
                For l = 0 To lstVerbas.SelectedIndices.Count - 1
35:                 lstVerbas.Row = lstVerbas.SelectedIndices.Item(l)
36:                 dblTotal += lstVerbas.Columns(7).Value
37:                 strIdVerbas &= lstVerbas.Columns(0).Value & ","
                    ' Each id is escaped and wrapped in quotes, for example '12', and the trailing
                    ' comma is removed inside the level branch.
                    strIdSql &= "'" & TextoSql(lstVerbas.Columns(0).Value) & "',"
38:                 intCodCliente = lstVerbas.Columns(4).Value
39:                 strRazaoSocial = lstVerbas.Columns(5).Value
41:                 strSql = "INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                              "VALUES ('" & clsGeral.ConverteData(Date.Now) & " " & dtData.ToShortTimeString & "', " &
                              " '" & strIp & "','Verba Reprovada: " & TextoSql(lstVerbas.Columns(0).Value) & " - usuário: " & TextoSql(lblNome.Text) &
                              " ','" & TextoSql(lstVerbas.Columns(0).Value) & "', " & " '" & TextoSql(lstVerbas.Columns(1).Value) & "', '" & TextoSql(lstVerbas.Columns(2).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(4).Value) &
                              "', '" & TextoSql(lstVerbas.Columns(7).Value) & "' ); "
                    Conexao.Open()
44:                 Conexao.Executa(strSql)
42:
                Next

45:             If intNivel = 1 Or intNivel = 4 Then ' nivel internos
46:                 strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)
                    ' Levels 1 and 4 share the internal branch: status 4, dtAcaoInternos and the
                    ' reason, upper-cased and then escaped.
                    strIdSql = strIdSql.Remove(strIdSql.Length - 1)
47:                 strSql = "UPDATE tbl_pedverbas SET status = '4', dtAcaoInternos = '" & clsGeral.ConverteData(Date.Now) & " " &
                              dtData.ToShortTimeString & "', motivo = '" & TextoSql(UCase(AuxMotivo)) & "'  WHERE id in(" & strIdSql & ")"
48:                 RetornaDado_DS = Conexao.RetornaDS((strSql), "")
49:
                ElseIf intNivel = 2 Then
                    strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)
                    ' Level 2 sets status '4' and fills dtAcaoGerente.
                    strIdSql = strIdSql.Remove(strIdSql.Length - 1)
                    strSql = "UPDATE tbl_pedverbas SET status = '4', dtAcaoGerente = '" & clsGeral.ConverteData(Date.Now) & " " &
                              dtData.ToShortTimeString & "', motivo = '" & TextoSql(UCase(AuxMotivo)) & "'  WHERE id in(" & strIdSql & ")"
                    ' The UPDATE runs through RetornaDS here, where btnAprovar_Click uses Executa.
                    RetornaDado_DS = Conexao.RetornaDS((strSql), "")

                ElseIf intNivel = 3 Then
50:                 strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)
                    ' The supervisor's rejection sets status 2 rather than 4 and stamps
                    ' dtAcaoSupervisor.
                    strIdSql = strIdSql.Remove(strIdSql.Length - 1)
51:                 strSql = "UPDATE tbl_pedverbas SET status = '2', dtAcaoSupervisor = '" & clsGeral.ConverteData(Date.Now) & " " &
                              dtData.ToShortTimeString & "', motivo = '" & TextoSql(UCase(AuxMotivo)) & "'  WHERE id in(" & strIdSql & ")"
52:                 RetornaDado_DS = Conexao.RetornaDS((strSql), "")
53:
                End If
54:             Conexao.Close()
55:             btnAtualizar.PerformClick()

57:             xMsgBox.Show("VERBAS REPROVADAS COM SUCESSO!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strIdVerbas & vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblTotal, 2, TriState.True, TriState.UseDefault, TriState.True), xMsgBox.Contexto.OK, "REPROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
58:
            End If
59:
        Catch ex As Exception
60:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
61:
        End Try
    End Sub

    ''' <summary>
    ''' Three fixed destinations for a supervisor approval; each passes one text value that
    ''' AprovaEnvia writes into responsavel.
    ''' </summary>
    Private Sub AprovaEnviaCompras()
        AprovaEnvia("COMPRAS")
    End Sub

    Private Sub AprovaEnviaGGV()
        AprovaEnvia("GGV")
    End Sub

    Private Sub AprovaEnviaPROCTER()
        AprovaEnvia("PROCTER")
    End Sub

    ''' <summary>
    ''' The supervisor's approval (level 3, picked in lstAprovaVerbas): each selected verba gets a
    ''' log row as btnAprovar writes them, status 1 with dtAcaoSupervisor, and is sent to the
    ''' department strResponsavel (the responsavel column AtualizaLista filters on).
    ''' </summary>
    Private Sub AprovaEnvia(ByVal strResponsavel As String)
        Dim dblTotal As Double
        Dim strIdVerbas As String = ""
        Dim strIp As String = clsGeral.PegaIP(System.Net.Dns.GetHostName)
        Dim dtData As DateTime = Now
        Try
            If lstVerbas.SelectedIndices.Count = 0 Then
                MsgBox("Não existe registro selecionado !", MsgBoxStyle.Exclamation, "Atenção")
                Exit Sub
            End If

            ' One connection and one command serve the whole loop. The command text holds two
            ' statements, so each ExecuteNonQuery writes the log row and updates the matching
            ' verba in one call. @hora supplies both the log time and dtAcaoSupervisor.
            Using cn As New MySqlConnection(Conexao.StringConexao),
                  cmd As New MySqlCommand("INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                                          "VALUES (@hora, @ip, @mensagem, @id, @supervisor, @rca, @cod_cli, @vl_total_vb); " &
                                          "UPDATE tbl_pedverbas SET status = '1', dtAcaoSupervisor = @hora, responsavel = @responsavel WHERE id = @id", cn)
                cn.Open()
                For l As Integer = 0 To lstVerbas.SelectedIndices.Count - 1
                    lstVerbas.Row = lstVerbas.SelectedIndices.Item(l)
                    dblTotal += lstVerbas.Columns(7).Value
                    strIdVerbas &= lstVerbas.Columns(0).Value & ","
                    ' Parameters are cleared and added again for each row because the same command
                    ' object is reused. Values are bound as parameters, so TextoSql is not needed
                    ' here.
                    cmd.Parameters.Clear()
                    ' @hora is the DateTime itself, not the ConverteData text used by the other
                    ' handlers, so the driver does the formatting.
                    cmd.Parameters.AddWithValue("@hora", dtData)
                    cmd.Parameters.AddWithValue("@ip", strIp)
                    cmd.Parameters.AddWithValue("@mensagem", "Verba Aprovada: " & lstVerbas.Columns(0).Text & " - usuário: " & lblNome.Text & " ")
                    ' The id is read through Text rather than Value, so it is bound as the list's
                    ' display string.
                    cmd.Parameters.AddWithValue("@id", lstVerbas.Columns(0).Text)
                    cmd.Parameters.AddWithValue("@supervisor", lstVerbas.Columns(1).Text)
                    cmd.Parameters.AddWithValue("@rca", lstVerbas.Columns(2).Text)
                    cmd.Parameters.AddWithValue("@cod_cli", lstVerbas.Columns(4).Text)
                    ' The amount is stored as text, like the quoted value the other handlers write
                    ' into vl_total_vb.
                    cmd.Parameters.AddWithValue("@vl_total_vb", Convert.ToString(lstVerbas.Columns(7).Value))
                    cmd.Parameters.AddWithValue("@responsavel", strResponsavel)
                    cmd.ExecuteNonQuery()
                Next
            End Using

            ' The destination list is hidden only after every row has been written; on an
            ' exception, control skips to the catch and the list stays shown.
            lstAprovaVerbas.Visible = False
            lstAprovaVerbas.SendToBack()
            btnAtualizar.PerformClick()
            ' Remove cannot get a negative length here because the empty-selection check has
            ' already returned when nothing is picked.
            xMsgBox.Show("VERBAS APROVADAS COM SUCESSO!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strIdVerbas.Remove(strIdVerbas.Length - 1) & vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblTotal, 2, TriState.True, TriState.UseDefault, TriState.True), xMsgBox.Contexto.OK, "APROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Escapes a cell value for use inside a single-quoted MySQL literal. Convert.ToString turns
    ''' Nothing and DBNull into an empty string, and EscapeString backslash-escapes quotes, so
    ''' D'AGUA becomes D\'AGUA.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

End Class
