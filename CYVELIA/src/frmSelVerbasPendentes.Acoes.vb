' Handles the actions of the verbas screen. Buttons, grid clicks and two pop-up option lists all
' act on the rows selected in the lstVerbas grid. Actions that change data move lstVerbas.Row to
' each selected row and read fixed column positions (0 is the id). They build one SQL string of
' log inserts, run it through the shared Conexao object, then update tbl_pedverbas.status for the
' same ids. Row changes feed PreencheLancamento, which fills the date labels. The sort radio
' buttons reload the list, except while booFormInicio is True.
Imports MySql.Data.MySqlClient
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Net.Mail
Imports C1.Win.C1List
Partial Public Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Explicit values 0 to 3 fix each member's integer, so code that stores or compares the
    ''' numeric value keeps working if the members are reordered.
    ''' </summary>
    Enum tpVerba
        Pendentes = 0
        Aprovadas = 1
        Reprovadas = 2
        Todos = 3
    End Enum

    ''' <summary>
    ''' Sends the selected verbas back. Users at level 3 are refused and an empty selection is
    ''' rejected. Then one log row is written per selected verba, and only for levels 1 and 4 are
    ''' the verbas themselves reset to status '0' with the internal action time. Other levels get
    ''' the logs and the success message but no status change.
    ''' </summary>
    Private Sub btnDevolver_Click(sender As Object, e As EventArgs) Handles btnDevolver.Click
        Dim intCursor As Integer = 1
        Dim i As Integer

        Dim dblValorTotal As Double = 0

        intCursor = 2
        intCursor = 3
        Dim strIdVerbas As String = String.Empty

        intCursor = 4
        Dim strSql As String = String.Empty

        intCursor = 5
        ' The IP and dtHora are taken once, before the loop, so every log row and the later UPDATE
        ' share the same time part. The date part of each timestamp comes from a fresh Date.Now,
        ' while the time part comes from dtHora.
        Dim strIPMaquina As String = clsGeral.PegaIP(System.Net.Dns.GetHostName())
        intCursor = 6
        Dim dtHora As DateTime = Now
        intCursor = 7


        Try

            intCursor = 8
            If intNivel = 3 Then
                intCursor = 9
                xMsgBox.Show("Você não tem permissão para voltar essa verba, você é quem corrige antes de aprovar...!", xMsgBox.Contexto.Warning, "Atenção!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                intCursor = 10
                Exit Sub
            End If

            intCursor = 12
            If lstVerbas.SelectedIndices.Count = 0 Then
                intCursor = 13
                MsgBox("Não existe registro selecionado !", MsgBoxStyle.Exclamation, "Atenção")
                intCursor = 14
                Exit Sub
            End If


            intCursor = 16
            ' Setting Row to each selected index makes Columns(n).Value read that row. Column 7 is
            ' summed for the final message, and column 0 (the id) is appended with a trailing
            ' comma; for example, ids 10 and 12 give "10,12,".
            For i = 0 To lstVerbas.SelectedIndices.Count - 1
                intCursor = 17

                lstVerbas.Row = lstVerbas.SelectedIndices(i)
                intCursor = 18
                dblValorTotal += lstVerbas.Columns(7).Value
                intCursor = 19
                strIdVerbas = strIdVerbas & lstVerbas.Columns(0).Value & ","


                intCursor = 20
                ' Each INSERT ends with "; " and is appended to strSql, so all log rows go to the
                ' database in the single Executa call after the loop. Text values pass through
                ' TextoSql, and the user name has its quotes doubled.
                strSql = strSql &
                    "INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                    "VALUES ('" & clsGeral.ConverteData(Date.Now) & " " & dtHora.ToShortTimeString() & "', " &
                    " '" & strIPMaquina & "','Devolveu Verba(s): " & TextoSql(lstVerbas.Columns(0).Value) & " - usuário: " & Replace(lblNome.Text, "'", "''") & " ','" & TextoSql(lstVerbas.Columns(0).Value) & "', " &
                    " '" & TextoSql(lstVerbas.Columns(1).Value) & "', '" & TextoSql(lstVerbas.Columns(2).Value) & "', '" & TextoSql(lstVerbas.Columns(4).Value) & "', '" & TextoSql(lstVerbas.Columns(7).Value) & "' ); "

                intCursor = 21

            Next

            ' The connection is opened here and closed only after the optional UPDATE, so both
            ' statements run on the same open connection.
            Conexao.Open()


            Conexao.Executa(strSql)

            intCursor = 24

            ' Level 3 never reaches this point, and any level other than 1 or 4 leaves the status
            ' untouched.
            If intNivel = 1 Or intNivel = 4 Then
                intCursor = 25
                ' Drops the trailing comma, turning "10,12," into "10,12" for the IN list. The
                ' earlier selection check guarantees at least one id, so the string is never empty
                ' here.
                strIdVerbas = strIdVerbas.Remove(strIdVerbas.Length - 1)


                intCursor = 26
                strSql = "UPDATE tbl_pedverbas SET status = '0', " &
                    "dtAcaoInternos = '" & clsGeral.ConverteData(Date.Now) & " " & dtHora.ToShortTimeString() & "' WHERE id in(" & strIdVerbas & ")"
                intCursor = 27
                Conexao.Executa(strSql)
                intCursor = 28
            End If

            intCursor = 29

            Conexao.Close()
            intCursor = 30
            ' Reloads the grid through the refresh button so that returned rows show their new
            ' status.
            btnAtualizar.PerformClick()


            intCursor = 31
            ' strIdVerbas holds the comma-free list only when the status was updated; for other
            ' levels it still ends with a comma.
            Call xMsgBox.Show("VERBAS DEVOLVIDAS PARA SUPERVISOR!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strIdVerbas &
                              vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblValorTotal, 2, TriState.True, TriState.UseDefault, TriState.True),
                              xMsgBox.Contexto.OK, "APROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            intCursor = 32
        Catch ex As Exception
            intCursor = 33
            ' Reports errors with the assembly, form and method names plus the message. intCursor
            ' is only a step marker and is not passed on.
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 34
        End Try
    End Sub

    ''' <summary>
    ''' Empties the grid and zeroes both the overall and the selected quantity and value counters.
    ''' </summary>
    Private Sub btnLimparLista_Click(sender As Object, e As EventArgs) Handles btnLimparLista.Click
        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            lstVerbas.ClearFields()
            intCursor = 3
            lblSomaQtd.Value = 0
            intCursor = 4
            lblSomaVerbas.Value = 0
            intCursor = 5
            lblSomaQtdSel.Value = 0
            intCursor = 6
            lblSomaVerbasSel.Value = 0
            intCursor = 7
        Catch ex As Exception
            intCursor = 8
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 9
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared frmGerentesModal in Altera mode as a modal dialog. Unlike
    ''' btnPedidoCompleto_Click, it does no selection check first.
    ''' </summary>
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            frmGerentesModal.TipoForm = frmGerentesModal.enumTipoForm.Altera
            intCursor = 3
            frmGerentesModal.ShowDialog()
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            Dispose()
            intCursor = 3
            Me.Close()
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    ''' <summary>
    ''' Three guards run in order: an empty grid, no current row, and more than one selected row
    ''' each stop with a warning. The dialog therefore opens only for a single chosen verba, in
    ''' Inclui mode, the same dialog btnEditar_Click opens in Altera mode.
    ''' </summary>
    Private Sub btnPedidoCompleto_Click(sender As Object, e As EventArgs) Handles btnPedidoCompleto.Click
        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            If lstVerbas.ListCount < 1 Then
                intCursor = 3
                xMsgBox.Show("Atenção: " & lblNome.Text & "!! " & vbCrLf & " Você precisa selecionar uma verba antes de visualizar...", xMsgBox.Contexto.Warning, "A T E N Ç Ã O !!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                intCursor = 4
                Exit Sub
            End If

            intCursor = 6
            If lstVerbas.SelectedIndex < 0 Then
                intCursor = 7
                xMsgBox.Show("Atenção: " & lblNome.Text & "!! " & vbCrLf & "  Você precisa selecionar uma verba antes de visualizar...", xMsgBox.Contexto.Warning, "A T E N Ç Ã O !!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                intCursor = 8
                Exit Sub
            End If

            intCursor = 10
            If lstVerbas.SelectedIndices.Count > 1 Then
                intCursor = 11
                MsgBox("Você só pode visualizar uma verba por vez!" & vbCrLf & "Mude a seleção para o modo simples.", MsgBoxStyle.Exclamation, "A T E N Ç Ã O !!")
                intCursor = 12
                Exit Sub
            End If


            intCursor = 14
            frmGerentesModal.TipoForm = frmGerentesModal.enumTipoForm.Inclui
            intCursor = 15
            frmGerentesModal.ShowDialog()
            intCursor = 16
        Catch ex As Exception
            intCursor = 17
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 18
        End Try
    End Sub

    ''' <summary>
    ''' Shows lstImprimeVerbas over the other controls as a menu. Picking an entry is handled by
    ''' ListBox1_SelectedIndexChanged, and its Cancelar entry hides the menu again.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            lstImprimeVerbas.Visible = True

            intCursor = 3
            lstImprimeVerbas.BringToFront()
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    Private Sub btnComprovantePgto_Click(sender As Object, e As EventArgs) Handles btnComprovantePgto.Click
        Dim intCursor As Integer = 1
        Dim strCaminho As String

        intCursor = 2
        Try
            intCursor = 3
            ' Column 24 holds the receipt's address, which xdg-open hands to the desktop's default
            ' handler (the button is enabled only when the row has one).
            strCaminho = lstVerbas.Columns(24).Text

            intCursor = 4
            ' The path is wrapped in single quotes, and every embedded quote is rewritten as '\'';
            ' for example, O'Brien.pdf becomes 'O'\''Brien.pdf'.
            Process.Start("xdg-open", "'" & strCaminho.Replace("'", "'\''") & "'")
            intCursor = 5
        Catch ex As Exception
            intCursor = 6
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 7
        End Try
    End Sub
    ''' <summary>
    ''' Clicking a row refreshes the date labels and the receipt button for the current row, the
    ''' same work lstVerbas_RowChange does.
    ''' </summary>
    Private Sub lstVerbas_Click(sender As Object, e As EventArgs) Handles lstVerbas.Click
        Dim intCursor As Integer = 1
        Try

            Call PreencheLancamento()
            intCursor = 7

        Catch ex As Exception
            intCursor = 8
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 9
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox onto every row. The selected-totals group is shown only when the box is
    ''' checked, and each row is selected or cleared. Column 7 is summed only while checked, so
    ''' clearing leaves the sum at 0. For rows worth 100, 50.5 and 20, the label shows 170.50 and
    ''' the count shows 3.
    ''' </summary>
    Private Sub chSelecionarTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chSelecionarTodos.CheckedChanged

        Dim intCursor As Integer = 1
        Dim i As Integer = 0
        intCursor = 2
        Dim total As Double = 0
        intCursor = 3
        Try

            If chSelecionarTodos.CheckState = CheckState.Checked Then
                gpSelecionadas.Visible = True
            Else
                gpSelecionadas.Visible = False
            End If

            intCursor = 4
            For i = 0 To lstVerbas.ListCount - 1
                intCursor = 5
                lstVerbas.Row = i
                intCursor = 6
                ' CheckState converts to Boolean here: Unchecked (0) clears the row, while Checked
                ' (1) and Indeterminate (2) both select it.
                lstVerbas.SetSelected(i, chSelecionarTodos.CheckState)
                intCursor = 7

                If chSelecionarTodos.CheckState = CheckState.Checked Then
                    intCursor = 8
                    total += lstVerbas.Columns(7).Value
                    intCursor = 9
                Else
                    intCursor = 10
                    total = total
                    intCursor = 11
                End If
                intCursor = 12
            Next
            intCursor = 13
            lblSomaVerbasSel.Value = FormatNumber(total, 2, TriState.True, TriState.UseDefault, TriState.True)
            intCursor = 14
            ' The count is read back from SelectedIndices after the loop, so it reflects what the
            ' grid actually holds selected.
            lblSomaQtdSel.Value = lstVerbas.SelectedIndices.Count

            intCursor = 15
        Catch ex As Exception
            intCursor = 16
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 17
        End Try
    End Sub

    ''' <summary>
    ''' A double click goes through btnPedidoCompleto, so it gets the same three selection checks.
    ''' </summary>
    Private Sub lstVerbas_DoubleClick(sender As Object, e As EventArgs) Handles lstVerbas.DoubleClick
        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            btnPedidoCompleto.PerformClick()
            intCursor = 3
        Catch ex As Exception
            intCursor = 4
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 5
        End Try
    End Sub

    ''' <summary>
    ''' Handles picks from lstImprimeVerbas by comparing the item text exactly, so renaming an entry
    ''' in the designer stops its branch from running.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstImprimeVerbas.SelectedIndexChanged
        Dim intCursor As Integer = 1
        Dim intCont As Integer
        Dim strIDsAprovar As String
        Try
            intCursor = 2
            ' Printing for internal staff also approves. The selected ids are printed through
            ' RelVerbas; then only rows still at status 1 whose valorvendareal is at least
            ' vl_verba are logged and moved to status '3'. For example, if id 5 is at status 1
            ' with 1000 sold against 800, it is approved. If id 6 has 500 sold against 800, it is
            ' printed but left as is.
            If lstImprimeVerbas.SelectedItem = "Imprimir de A a Z (Internos)" Then

                intCursor = 3
                Dim rel As RelVerbas

                intCursor = 4
                strIDsAprovar = ""

                intCursor = 5
                If lstVerbas.SelectedIndices.Count = 0 Then
                    intCursor = 6
                    xMsgBox.Show("Não existe registro selecionado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    intCursor = 7
                    Exit Sub
                End If


                intCursor = 9
                For intCont = 0 To lstVerbas.SelectedIndices.Count - 1
                    intCursor = 10
                    lstVerbas.Row = lstVerbas.SelectedIndices(intCont)
                    intCursor = 11
                    strIDsAprovar = strIDsAprovar & lstVerbas.Columns(0).Value & ","
                    intCursor = 12
                Next
                intCursor = 13
                ' Removes the trailing comma. The selection check above ensures the list holds at
                ' least one id.
                strIDsAprovar = strIDsAprovar.Remove(strIDsAprovar.Length - 1)


                intCursor = 14
                rel = New RelVerbas
                intCursor = 15
                rel.Imprimir(False, False, strIDsAprovar)

                intCursor = 16
                Dim Dt As DataTable
                intCursor = 17
                Dim sql As String
                intCursor = 18
                Dim strIPMaquina As String = clsGeral.PegaIP(System.Net.Dns.GetHostName())

                intCursor = 19
                ' Selects only the rows the approval applies to. The UPDATE below repeats the same
                ' WHERE conditions, so the rows updated match the rows logged.
                sql = " select   t.id, t.supervisor, t.rca, t.tp_verba, t.cod_cli, t.vl_verba, t.valorvendareal, t.vl_total_vb,t.razao " &
                      " from     tbl_pedverbas t " &
                      " where    t.id in (" & strIDsAprovar & ") and t.status = 1 and " &
                      "          t.valorvendareal >= t.vl_verba "

                intCursor = 20
                Dt = Conexao.RetornaDT(sql)

                intCursor = 21
                sql = ""

                intCursor = 22
                ' Writes one log insert per qualifying row, timestamped by the database's
                ' current_timestamp and attributed to Conexao.Nome. btnDevolver_Click instead uses
                ' the client time and lblNome.
                For Each dr In Dt.Rows
                    intCursor = 23
                    sql = sql &
                        "INSERT INTO logs (hora,ip,mensagem, IdVerba) " &
                        "VALUES (current_timestamp,'" & strIPMaquina & "','Verba Aprovada: " & TextoSql(dr("id")) & " - usuário: " & Replace(Conexao.Nome, "'", "''") & " ','" & TextoSql(dr("id")) & "') ; "

                    intCursor = 24
                Next

                intCursor = 25
                ' If no selected row qualifies, the batch is empty and nothing is executed. The
                ' status UPDATE runs only when Executa reports that the log batch succeeded.
                If sql.Trim() <> "" Then
                    intCursor = 26
                    If Conexao.Executa(sql) Then
                        intCursor = 27
                        sql = "UPDATE tbl_pedverbas SET status = '3', dtAcaoInternos = current_timestamp WHERE " &
                                "id in(" & strIDsAprovar & ") and status = 1 and valorvendareal >= vl_verba "
                        intCursor = 28
                        Conexao.Executa(sql)
                        intCursor = 29
                    End If
                    intCursor = 30
                End If

                intCursor = 31
                ' Closes the shared connection and releases the fetched table once the approval
                ' step is over.
                Conexao.Close()

                intCursor = 32
                Dt.Dispose()
                intCursor = 33
            ElseIf lstImprimeVerbas.SelectedItem = "Protocolo em Excel (Supervisores)" Then
                intCursor = 34
                ' Passes the grid control itself to GerarProtocoloExcel rather than a list of ids.
                GerarProtocoloExcel(lstVerbas)
                intCursor = 35
            ElseIf lstImprimeVerbas.SelectedItem = "Cancelar" Then
                intCursor = 36
                ' Cancelar hides the menu and pushes it behind the other controls, undoing
                ' btnImprimir_Click.
                lstImprimeVerbas.Visible = False
                intCursor = 37
                lstImprimeVerbas.SendToBack()
                intCursor = 38
            End If
            intCursor = 39
        Catch ex As Exception
            intCursor = 40
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 41
        End Try
    End Sub

    ''' <summary>
    ''' Obtains the automatic-verification form through its Instance method and shows it modally, so
    ''' this screen waits until that form closes.
    ''' </summary>
    Private Sub btnVerificaçãoAutomatica_Click(sender As Object, e As EventArgs) Handles btnVerificaçãoAutomatica.Click

        Dim intCursor As Integer = 1
        Try
            intCursor = 2
            intCursor = 3
            Dim frm As frmSelVerbasPendentesAprovacaoAutomatica = frmSelVerbasPendentesAprovacaoAutomatica.Instance()
            intCursor = 4
            frm.ShowDialog()
            intCursor = 5
        Catch ex As Exception
            intCursor = 6
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 7
        End Try
    End Sub

    ''' <summary>
    ''' While booFormInicio is True the change is ignored. Otherwise any change of this option
    ''' reruns btnAtualizar_Click with no sender or arguments, reloading the list.
    ''' </summary>
    Private Sub rbDataAbertura_CheckedChanged(sender As Object, e As EventArgs) Handles rbDataAbertura.CheckedChanged
        Dim intCursor As Integer
        Try
            intCursor = 2
            If booFormInicio = True Then Exit Sub
            intCursor = 3
            btnAtualizar_Click(Nothing, Nothing)
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    ''' <summary>
    ''' Same booFormInicio guard and reload as rbDataAbertura_CheckedChanged.
    ''' </summary>
    Private Sub rbCodCliente_CheckedChanged(sender As Object, e As EventArgs) Handles rbCodCliente.CheckedChanged
        Dim intCursor As Integer
        Try
            intCursor = 2
            If booFormInicio = True Then Exit Sub
            intCursor = 3
            btnAtualizar_Click(Nothing, Nothing)
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    ''' <summary>
    ''' Same booFormInicio guard and reload as rbDataAbertura_CheckedChanged.
    ''' </summary>
    Private Sub rbRazaoSocial_CheckedChanged(sender As Object, e As EventArgs) Handles rbRazaoSocial.CheckedChanged
        Dim intCursor As Integer
        Try
            intCursor = 2
            If booFormInicio = True Then Exit Sub
            intCursor = 3
            btnAtualizar_Click(Nothing, Nothing)
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    ''' <summary>
    ''' Same booFormInicio guard and reload as rbDataAbertura_CheckedChanged.
    ''' </summary>
    Private Sub rbValorVerba_CheckedChanged(sender As Object, e As EventArgs) Handles rbValorVerba.CheckedChanged
        Dim intCursor As Integer
        Try
            intCursor = 2
            If booFormInicio = True Then Exit Sub
            intCursor = 3
            btnAtualizar_Click(Nothing, Nothing)
            intCursor = 4
        Catch ex As Exception
            intCursor = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
            intCursor = 6
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the date labels and the receipt button in step whenever the current row changes, not
    ''' only on a click.
    ''' </summary>
    Private Sub lstVerbas_RowChange(sender As Object, e As EventArgs) Handles lstVerbas.RowChange
        PreencheLancamento()
    End Sub

    ''' <summary>
    ''' Shows the current row's opening, supervisor and internal action dates (columns 11, 21, 22)
    ''' and enables the receipt button only when the row has a receipt (column 24). Does nothing
    ''' while the list has no columns (after Limpar Lista).
    ''' </summary>
    Private Sub PreencheLancamento()
        Try
            ' Column 24 is the highest index read, so 25 columns are required; fewer means the
            ' grid is not loaded.
            If lstVerbas.Columns.Count < 25 Then Exit Sub
            lblDtAbertura.Text = lstVerbas.Columns(11).Text
            lblDtAcaoSup.Text = lstVerbas.Columns(21).Text
            lblDtAcaoInternos.Text = lstVerbas.Columns(22).Text
            btnComprovantePgto.Enabled = lstVerbas.Columns(24).Text.Trim <> ""
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Search and refresh share one path: this only triggers btnAtualizar.
    ''' </summary>
    Private Sub btnPesquisar_Click(sender As Object, e As EventArgs) Handles btnPesquisar.Click
        btnAtualizar.PerformClick()
    End Sub

    ''' <summary>
    ''' Colours a row blue when column 2 (the value btnDevolver_Click logs as rca) equals a fixed
    ''' code and column 11 (the opening date shown by PreencheLancamento) compares greater than a
    ''' fixed date literal. Other rows keep the grid's default style, since the empty Else sets
    ''' nothing.
    ''' </summary>
    Private Sub lstVerbas_FetchRowStyle(sender As Object, e As FetchRowStyleEventArgs) Handles lstVerbas.FetchRowStyle
        If lstVerbas.Columns(2).CellValue(e.Row) = "2193" And lstVerbas.Columns(11).CellValue(e.Row) > "23/07/2020" Then
            e.CellStyle.BackColor = Color.DeepSkyBlue
            e.CellStyle.ForeColor = Color.Blue
        Else

        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the exact caption of the chosen entry to AprovaEnviaCompras, AprovaEnviaGGV or
    ''' AprovaEnviaPROCTER, while CANCELAR hides the menu again. The captions must match these
    ''' strings letter for letter.
    ''' </summary>
    Private Sub lstAprovaVerbas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstAprovaVerbas.SelectedIndexChanged
        Try
            If lstAprovaVerbas.SelectedItem = "APROVAR -> COMPRAS" Then

                AprovaEnviaCompras()
            ElseIf lstAprovaVerbas.SelectedItem = "APROVAR -> GGV" Then

                AprovaEnviaGGV()

            ElseIf lstAprovaVerbas.SelectedItem = "APROVAR -> P & G" Then

                AprovaEnviaPROCTER()
            ElseIf lstAprovaVerbas.SelectedItem = "CANCELAR" Then
                lstAprovaVerbas.Visible = False
                lstAprovaVerbas.SendToBack()
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString(), True)

        End Try
    End Sub
End Class
