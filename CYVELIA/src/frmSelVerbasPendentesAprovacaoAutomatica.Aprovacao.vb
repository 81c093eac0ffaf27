' Loads the supervisor and industry filter combos, shows a list of pending entries, and approves
' the selected ones in bulk. Approval reads the selected ids back from tbl_pedverbas, keeping only
' rows with status 1 whose valorvendareal covers vl_verba. It writes one logs row per kept entry,
' sets those entries to status 3, and then refreshes the list through the refresh button. Row
' colouring, a columns panel, a sync dialog and a print menu round out the form. The handlers
' share the user level intNivel, the selection in lstVerbas and the Conexao connection.
Imports System.Net
Imports C1.Win.C1List

Partial Public Class frmSelVerbasPendentesAprovacaoAutomatica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captured once when the form instance is created and written into every approval log message,
    ''' with single quotes doubled so the name cannot break the SQL literal.
    ''' </summary>
    Private strNome As String = Conexao.Nome


    ''' <summary>
    ''' Fills cmbCodSupervisor and cmbCodIndustria in the same way for each: set the column layout,
    ''' bind a DataTable, then size the dropdown and preselect the first row. Any failure is
    ''' reported through xError instead of being thrown to the caller.
    ''' </summary>
    Sub ComboSupervisor()
        Dim intLinha As Integer = 1
        Dim strSQL As String

        intLinha = 2
        Dim Conexao As New Conexao
        intLinha = 3
        Dim ComboLista As New ListaCombo
        intLinha = 4
        intLinha = 5

        Try
            intLinha = 6
            strSQL = " select 0 as supervisor, 'TODOS' as nome union " & _
                     "select t.supervisor, t.nome " & _
                     " from   tbl_usuarios t " & _
                     " where  t.nivel in(3) and t.status = 1 " & _
                     " order by 1 "

            intLinha = 7
            ' Column 0 is narrow (35) and column 1 is wide (300), which together fit inside the
            ' 340 dropdown width set later.
            ComboLista.QtdColunas = 2
            intLinha = 8
            ComboLista.Col0Nome = "Supervisor"
            intLinha = 9
            ComboLista.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            intLinha = 10
            ComboLista.Col0Tamanho = 35D
            intLinha = 11
            ComboLista.Col1Nome = "Nome"
            intLinha = 12
            ComboLista.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            intLinha = 13
            ComboLista.Col1Tamanho = 300D

            intLinha = 14
            cmbCodSupervisor.DisplayMember = "nome"
            intLinha = 15
            cmbCodSupervisor.ValueMember = "supervisor"
            intLinha = 16
            ' The order is build (Montar), then bind the DataSource, then Configurar. Keep that
            ' order when adding columns or changing the query.
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Montar, cmbCodSupervisor, DataModeEnum.Normal)
            intLinha = 17
            cmbCodSupervisor.DataSource = Conexao.RetornaDT(strSQL)
            intLinha = 18
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbCodSupervisor, DataModeEnum.Normal)
            intLinha = 19
            cmbCodSupervisor.MaxDropDownItems = cmbCodSupervisor.ListCount + 1
            intLinha = 20
            cmbCodSupervisor.SelectedIndex = 0
            intLinha = 21
            cmbCodSupervisor.DropDownWidth = 340
            intLinha = 22
            cmbCodSupervisor.DropdownPosition = DropdownPositionEnum.ForceRight


            ' A fresh ListaCombo is used so no settings from the supervisor combo carry over.
            ComboLista = New ListaCombo
            ' The leading space in ' TODAS' makes it sort ahead of names beginning with letters or
            ' digits under "order by 2". Only industries with entries in the last 90 days appear,
            ' and the group by collapses them to one row each.
            strSQL = " select  0 as Codigo, ' TODAS' as Nome union " & _
                     "select 	t.codforn as Codigo, i.NomeIndustria as Nome " & _
                     " from     tbl_pedverbas t, Industrias i " & _
                     " where    t.codforn = i.CodIndustria and t.data > DATE_ADD(CURDATE(),interval -90 day) " & _
                     " group by t.codforn, i.NomeIndustria " & _
                     " order by 2 "

            ComboLista.QtdColunas = 2
            ComboLista.Col0Nome = "Codigo"
            ComboLista.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ComboLista.Col0Tamanho = 35D
            ComboLista.Col1Nome = "Nome"
            ComboLista.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ComboLista.Col1Tamanho = 300D

            cmbCodIndustria.DisplayMember = "Nome"
            cmbCodIndustria.ValueMember = "Codigo"
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Montar, cmbCodIndustria, DataModeEnum.Normal)
            cmbCodIndustria.DataSource = Conexao.RetornaDT(strSQL)
            ComboLista.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbCodIndustria, DataModeEnum.Normal)
            cmbCodIndustria.MaxDropDownItems = cmbCodIndustria.ListCount + 1
            cmbCodIndustria.SelectedIndex = 0
            cmbCodIndustria.DropDownWidth = 340
            cmbCodIndustria.DropdownPosition = DropdownPositionEnum.ForceRight

            intLinha = 23

        Catch ex As Exception
            intLinha = 24
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 25
        End Try
    End Sub

    Private Sub btnAprovar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAprovar.Click
        Dim intLinha As Integer = 1

        Dim dblSoma As Double
        Dim strSQL As String = ""
        Dim strVerbas As String = ""
        Dim strIP As String = clsGeral.PegaIP(Dns.GetHostName())
        Dim dtHoraAprov As Date = Now
        Dim intCodSupervisorVerba As Integer = 0
        Dim strDesSupervisor As String = ""
        Dim strDesVerbaPend As String = ""
        Dim strDesCliente As String = ""
        Dim intCodCliente As Integer = 0

        Dim DT As DataTable
        Dim strFiltroSupervisor As String = ""

        Try
            intLinha = 14
            If intNivel = 1 Or intNivel = 4 Then
                intLinha = 15
                If cmbCodSupervisor.Text = "TODOS" Then
                    intLinha = 16
                    strFiltroSupervisor = ""
                    intLinha = 17
                Else
                    intLinha = 18
                    strFiltroSupervisor = " and t.supervisor in (" & cmbCodSupervisor.Columns(0).Text & ")"
                    intLinha = 19
                End If
                intLinha = 20
            ElseIf intNivel = 3 Then
                intLinha = 21
                cmbCodSupervisor.Text = intCodSupervisor
                intLinha = 22
                cmbCodSupervisor.Enabled = False
                intLinha = 23
                strFiltroSupervisor = " and t.supervisor in (" & CYVELIA.Conexao.CodSupervisor & ") "
                intLinha = 24
            End If

            intLinha = 25

            'busca id(s) de verba(s) selecionada(s)
            strVerbas = ""
            intLinha = 26
            ' Setting lstVerbas.Row moves the current row, so Columns(0).Value reads the id of
            ' each selected row in turn. For example, selected rows with ids 12 and 15 produce
            ' "12,15".
            For i As Integer = 0 To lstVerbas.SelectedIndices.Count - 1
                intLinha = 27
                lstVerbas.Row = lstVerbas.SelectedIndices(i)

                If strVerbas.Trim = "" Then
                    strVerbas = lstVerbas.Columns(0).Value
                Else
                    strVerbas = strVerbas & "," & lstVerbas.Columns(0).Value
                End If
                intLinha = 29
            Next

            intLinha = 30
            ' Selected entries that are not status 1, or whose valorvendareal is below vl_verba,
            ' are left out here and so are not approved. For example, vl_verba 500 with
            ' valorvendareal 450 is dropped.
            strSQL = " select   t.id, t.supervisor, t.rca, t.tp_verba, t.cod_cli, t.vl_verba, " & _
                     "t.valorvendareal, t.vl_total_vb,t.razao " & _
                     " from     tbl_pedverbas t " & _
                     " where    t.id in (" & strVerbas & ") and t.status = 1 and" & _
                     "           t.valorvendareal >= t.vl_verba "

            intLinha = 31
            DT = Conexao.RetornaDT(strSQL)
            intLinha = 32
            ' The confirmation comes after the read but before any write, so answering No changes
            ' nothing in the database.
            If MsgBox("Atenção ! Você confirma que vai APROVAR Automaticamente as Verba(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ateção!") = MsgBoxResult.No Then
                intLinha = 33
                Exit Sub
            End If
            intLinha = 35
            strSQL = ""
            intLinha = 36
            strVerbas = ""
            intLinha = 37
            ' For each qualifying row this adds vl_total_vb to the total, appends the id with a
            ' trailing comma, and queues one INSERT into logs. All INSERTs are joined with ";" and
            ' run in a single Executa call.
            For Each _Row As Object In DT.Rows
                intLinha = 38
                intCodSupervisorVerba = _Row("supervisor")
                intLinha = 39
                dblSoma = dblSoma + _Row("vl_total_vb")

                intLinha = 40
                strVerbas = strVerbas & _Row("id") & ","
                intLinha = 41
                intCodCliente = _Row("cod_cli")
                intLinha = 42
                strDesCliente = _Row("razao")
                intLinha = 43
                strDesVerbaPend = strDesVerbaPend + ("✔️ " + CStr(intCodCliente) + " | " + strDesCliente + " | Valor: " & _Row("vl_total_vb") & " <br/>")
                intLinha = 44
                ' The timestamp takes its date from Date.Now through clsGeral.ConverteData and its
                ' time from dtHoraAprov, which is captured once at the start of the click. Every
                ' log row and the status update therefore carry the same time.
                strSQL = strSQL & "INSERT INTO logs (hora,ip,mensagem, IdVerba) VALUES ('" & clsGeral.ConverteData(CStr(Date.Now)) & " " & dtHoraAprov.ToShortTimeString & "','" & strIP & "','Verba Aprovada: " & _Row("id") & " - usuário: " & Replace(strNome, "'", "''") & " ','" & _Row("id") & "') ; "
                intLinha = 45
            Next

            intLinha = 46
            ' An empty strSQL means no selected row qualified. In that case nothing is written and
            ' no success message appears, but the list is still refreshed below.
            If strSQL.Trim <> "" Then
                intLinha = 47
                ' The logs are written first, and the status update runs only when that batch
                ' reports success through Executa.
                If Conexao.Executa(strSQL) Then
                    intLinha = 48
                    ' Drops the trailing comma left by the loop, turning "12,15," into "12,15" for
                    ' the IN clause.
                    strVerbas = strVerbas.Remove(strVerbas.Length - 1)

                    'aprova pedido de verba
                    intLinha = 49
                    ' Status '3' marks the entry as approved, and dtAcaoInternos records when that
                    ' happened. Only the ids that passed the filter above are updated.
                    strSQL = "UPDATE tbl_pedverbas SET status = '3', dtAcaoInternos = '" & clsGeral.ConverteData(CStr(Date.Now)) & " " & dtHoraAprov.ToShortTimeString & "' WHERE id in(" & strVerbas & ")"

                    intLinha = 50
                    If Conexao.Executa(strSQL) Then

                        intLinha = 51

                        ' Reports the row count, the ids and the summed vl_total_vb. FormatNumber
                        ' gives two decimals, a leading zero and digit grouping, so 0.5 shows as
                        ' "0.50" under the current culture's separators.
                        xMsgBox.Show(DT.Rows.Count & " - VERBAS APROVADAS COM SUCESSO!" & vbCrLf & "Id(s) de Verba(s) Aprovada(s) : " & strVerbas & vbCrLf & "Total de Verba(s) Aprovada(s) : " & FormatNumber(dblSoma, 2, TriState.True, TriState.UseDefault, TriState.True), xMsgBox.Contexto.OK, "APROVADAS COM SUCESSO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                        intLinha = 52
                    End If

                    intLinha = 53
                End If

                intLinha = 54
            End If

            intLinha = 55
            Conexao.Close()
            intLinha = 56
            DT.Dispose()

            intLinha = 57
            ' Reloads the list through the refresh button's own handler so approved entries
            ' disappear. This happens whether or not anything was approved.
            btnAtualizar.PerformClick()
            intLinha = 58
        Catch ex As Exception
            intLinha = 59
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 60
        End Try
    End Sub

    Private Sub btnLimparLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimparLista.Click
        Dim intLinha As Integer = 1

        Try

            intLinha = 2
            ' Empties the list and resets the quantity and value totals to zero.
            lstVerbas.ClearFields()
            intLinha = 3
            lblSomaQtd.Value = 0
            intLinha = 4
            lblSomaVerbas.Value = 0
            intLinha = 5

        Catch ex As Exception
            intLinha = 6
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 7
        End Try
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Dim intLinha As Integer = 1

        Try

            intLinha = 2
            Me.Close()

            intLinha = 4
        Catch ex As Exception
            intLinha = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 6
        End Try
    End Sub

    Private Sub btnSincronizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSincronizar.Click
        Dim intLinha As Integer = 1

        Try

            intLinha = 2

            intLinha = 3
            ' Uses the shared Instance of the sync form and shows it modally, so this form waits
            ' until it closes.
            Dim frm As frmSincronizaVendasOracle = frmSincronizaVendasOracle.Instance
            intLinha = 4
            frm.ShowDialog()
            intLinha = 5
        Catch ex As Exception
            intLinha = 6
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 7
        End Try
    End Sub

    Private Sub lstVerbas_FetchRowStyle(ByVal sender As Object, ByVal e As C1.Win.C1List.FetchRowStyleEventArgs) Handles lstVerbas.FetchRowStyle
        Dim intLinha As Integer = 1

        Try

            ' Both column 6 and column 8 must be non-null before they are compared. Otherwise the
            ' row gets the default blue style.
            If Not IsDBNull(lstVerbas.Columns(6).CellValue(e.Row)) And Not IsDBNull(lstVerbas.Columns(8).CellValue(e.Row)) Then
                intLinha = 2
                ' When column 6 exceeds column 8, the row is highlighted coral with white text.
                ' For example, 600 against 500 turns coral, while 500 against 500 stays blue.
                If lstVerbas.Columns(6).CellValue(e.Row) > lstVerbas.Columns(8).CellValue(e.Row) Then
                    intLinha = 3
                    e.CellStyle.BackColor = System.Drawing.Color.LightCoral
                    intLinha = 4
                    e.CellStyle.ForeColor = Color.White
                    intLinha = 5
                Else
                    intLinha = 6
                    e.CellStyle.BackColor = System.Drawing.Color.LightSteelBlue
                    intLinha = 7
                    e.CellStyle.ForeColor = System.Drawing.Color.Black
                    intLinha = 8
                End If
            Else
                e.CellStyle.BackColor = System.Drawing.Color.LightSteelBlue
                e.CellStyle.ForeColor = System.Drawing.Color.Black
            End If

            intLinha = 9
        Catch ex As Exception
            intLinha = 10
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 11
        End Try
    End Sub

    Private Sub ColunasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColunasToolStripMenuItem.Click
        Dim intLinha As Integer = 1

        Try
            intLinha = 2

            ' Only reveals the column panel. Hiding it is left to the panel's own controls.
            pnColunas.Visible = True

            intLinha = 3
        Catch ex As Exception
            intLinha = 4
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 5
        End Try
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim intLinha As Integer

        Try

            intLinha = 2

            ' Shows the print option list on top of the other controls. Picking an item in it
            ' triggers lstImprimeVerbas_SelectedIndexChanged.
            lstImprimeVerbas.Visible = True

            intLinha = 3

            lstImprimeVerbas.BringToFront()

            intLinha = 4
        Catch ex As Exception
            intLinha = 5
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 6
        End Try
    End Sub

    Private Sub lstImprimeVerbas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstImprimeVerbas.SelectedIndexChanged
        Dim intLinha As Integer

        Try

            intLinha = 2
            ' Options are matched by their exact displayed text, so renaming an item in the list
            ' requires changing these comparisons too.
            If lstImprimeVerbas.SelectedItem = "Imprimir de A a Z (Internos)" Then
                intLinha = 3

                intLinha = 4
                Dim intCont As Integer
                Dim strVerbas As String = ""

                intLinha = 5

                ' Only level 4 may print the A to Z report. It needs at least one selected row and
                ' a Botao1 answer to the confirmation, and any other answer leaves without
                ' printing.
                If intNivel = 4 Then
                    intLinha = 6
                    If lstVerbas.SelectedIndices.Count = 0 Then
                        intLinha = 7
                        xMsgBox.Show("Não existe registro selecionado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                        intLinha = 8
                        Exit Sub
                    End If

                    intLinha = 10
                    If xMsgBox.Show("Confirma a impressão da(s) Verba(s) Selecionada(s) ?", xMsgBox.Contexto.YesNo, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro) = xMsgBox.enRetorno.Botao1 Then
                        intLinha = 11
                        ' Builds the same comma-separated id list as the approval routine, then
                        ' removes the trailing comma. The selection is known to be non-empty here,
                        ' so Remove always has a character to drop.
                        For intCont = 0 To lstVerbas.SelectedIndices.Count - 1
                            intLinha = 12
                            lstVerbas.Row = lstVerbas.SelectedIndices(intCont)
                            intLinha = 13
                            strVerbas = strVerbas & (lstVerbas.Columns(0).Value & ",")
                            intLinha = 14
                        Next
                        intLinha = 15
                        strVerbas = strVerbas.Remove(strVerbas.Length - 1)
                        intLinha = 16
                    Else
                        Exit Sub
                    End If

                    intLinha = 17
                    Dim Rel As New RelVerbas

                    intLinha = 18
                    Rel.Imprimir(False, False, strVerbas)
                    intLinha = 19
                Else
                    intLinha = 20
                    MsgBox("Opssss! Essa permissão é apenas para usuários internos da Exemplo...", MsgBoxStyle.Exclamation)
                    intLinha = 21
                    Exit Sub
                End If
                intLinha = 23
            ElseIf lstImprimeVerbas.SelectedItem = "Protocolo em Excel (Supervisores)" Then

                intLinha = 24
                If intNivel = 3 Or intNivel = 4 Then
                    intLinha = 25
                    ' Levels 3 and 4 may produce the Excel protocol, which is delegated to
                    ' frmSelVerbasPendentes.GerarProtocoloExcel with this form's list and the
                    ' value 16.
                    frmSelVerbasPendentes.GerarProtocoloExcel(lstVerbas, 16)
                    intLinha = 26
                Else
                    intLinha = 27
                    MsgBox("Opssss! Essa permissão é apenas para supervisores...", MsgBoxStyle.Exclamation)
                    intLinha = 28
                    Exit Sub
                End If

                intLinha = 30
            ElseIf lstImprimeVerbas.SelectedItem = "Cancelar" Then

                intLinha = 31
                ' Cancelar hides the option list and sends it behind the other controls, undoing
                ' what btnImprimir_Click did.
                lstImprimeVerbas.Visible = False

                intLinha = 32

                lstImprimeVerbas.SendToBack()

                intLinha = 33

            End If
            intLinha = 34
        Catch ex As Exception
            intLinha = 35
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
            intLinha = 36
        End Try
    End Sub
End Class
