''' <summary>
''' Pairs uploaded receipts that have no verba yet with verba records that still have no receipt.
''' BtnSelecionarComprovantes_Click fills lstNaoIdentificados with Comprovantes rows whose IdVerba
''' is 0. BtnSelecionarVerbas_Click fills lstVerbas with tbl_pedverbas rows in status 1 or 3, from
''' the last few days, that have an empty or null comprovante. Both queries restyle their grid in a
''' Finally, and both are narrowed by supervisor when Conexao.Nivel is 3, using the client list that
''' AtualizarClientes caches in strClientes. BtnIdentificarVerbas_Click writes the selected
''' receipt's address into the selected verbas and the verba id back into the receipt, then reloads
''' both grids; text and radio changes re-run the searches.
''' </summary>
Public Class FrmVerbasNaoIdentificadas
    Dim _BooFecharSistema As Boolean = False
    ''' <summary>
    ''' When True, the Fechar button ends the whole application instead of closing only this form.
    ''' </summary>
    Public Property BooFecharSistema() As Boolean
        Get
            Return _BooFecharSistema
        End Get
        Set(ByVal Value As Boolean)
            _BooFecharSistema = Value
        End Set
    End Property

    Dim Conexao As New Conexao
    Dim Geral As New clsGeral
    ''' <summary>
    ''' Stays True until Load finishes, so the radio CheckedChanged events raised while the form is
    ''' being built start no search.
    ''' </summary>
    Dim booInicioForm As Boolean = True
    ''' <summary>
    ''' Comma-separated client codes spliced straight into an IN list. An empty value means not
    ''' loaded yet or no clients, so both search buttons call AtualizarClientes again while it is
    ''' empty.
    ''' </summary>
    Dim strClientes As String

    Private Sub FrmVerbasNaoIdentificadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CfgForm.Configura(Me, False)
            ' Default window of 30 days. BtnSelecionarVerbas_Click falls back to 60 if this text
            ' is not an integer.
            txtDias.Text = 30
            booInicioForm = False

        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' MySQL's GROUP_CONCAT collapses the supervisor's clients from the last 180 days into one row,
    ''' such as "12,40,57". When nothing matches, the value is NULL, and the &amp; "" on the loop
    ''' line turns it into an empty string. The query filters by CodSupervisor whatever the user's
    ''' level is.
    ''' </summary>
    Public Sub AtualizarClientes()
        Try

            strClientes = ""

            Dim SQL As String = " select GROUP_CONCAT(distinct(t.cod_cli)) as Clientes " & _
                                " from   tbl_pedverbas t " & _
                                " where  t.data between  NOW() + interval - 180 day and  NOW() and t.supervisor = " & Conexao.CodSupervisor
            Dim DT As DataTable = Conexao.RetornaDT(SQL)
            For Each DR In DT.Rows
                strClientes = DR("Clientes") & ""
            Next
            DT.Dispose()

        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Catch, so a failing query propagates to the caller after the Finally has still run
    ''' ConfiguraGrid.
    ''' </summary>
    Private Sub BtnSelecionarComprovantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelecionarComprovantes.Click
        Dim SQL As String
        Dim DT As DataTable
        Dim strRazaoSocial As String = ""
        Dim strSupervisor As String = ""
        Try

            If strClientes = "" Then
                AtualizarClientes()
            End If

            If txtClienteNaoIdentificados.Text.Trim <> "" Then
                ' Backslashes are doubled before quotes are doubled, so typed text stays literal
                ' inside the MySQL string. The surrounding % makes it a substring match.
                strRazaoSocial = " and c.RazaoSocial like '%" & txtClienteNaoIdentificados.Text.Replace("\", "\\").Replace("'", "''") & "%'"
            End If
            ' At level 3, receipts with CodEnt 0 are always visible, plus those of the cached
            ' clients. For example, "12,40" gives " and (c.CodEnt = 0 or c.CodEnt in (12,40)) ".
            ' An empty list keeps only CodEnt 0 and avoids an empty IN ().
            If Conexao.Nivel = 3 Then
                If strClientes = "" Then
                    strSupervisor = " and c.CodEnt = 0 "
                Else
                    strSupervisor = " and (c.CodEnt = 0 or c.CodEnt in (" & strClientes & ")) "
                End If
            End If
            SQL = " select   id, RazaoSocial, valor, Arquivo, dtNow " & _
                  " from     Comprovantes c " & _
                  " where    c.IdVerba = 0 " & strRazaoSocial & strSupervisor & _
                  "  order by c.dtNow DESC "
            DT = Conexao.RetornaDT(SQL)
            ' Clearing the columns before rebinding makes the grid auto-generate them in the
            ' select's order, and ConfiguraGrid addresses them by that order as indexes 0–4.
            lstNaoIdentificados.Columns.Clear()
            lstNaoIdentificados.DataSource = DT
            lblSomaQtd.Value = lstNaoIdentificados.Rows.Count
            If DT.Rows.Count > 0 Then
                ' Compute returns DBNull on an empty table, so zero is formatted explicitly
                ' instead. Both branches give two decimals with a leading digit and digit grouping
                ' in the current culture, for example 1234.5 as 1,234.50.
                lblSomaVerbas.Value = FormatNumber(DT.Compute("SUM(Valor)", ""), 2, TriState.True, TriState.UseDefault, TriState.True)
            Else
                lblSomaVerbas.Value = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Finally
            ConfiguraGrid()
        End Try
    End Sub

    ''' <summary>
    ''' Styles the five columns of BtnSelecionarComprovantes_Click's select: id, RazaoSocial, valor,
    ''' Arquivo, dtNow. ID and Arquivo are hidden, but the code elsewhere still reads Arquivo as
    ''' cell 3.
    ''' </summary>
    Sub ConfiguraGrid()
1:
        Dim gridCFG As New CfgGrid(5)
2:
        ' The grid's own child vertical scroll bar, used to keep the total column width the same
        ' whether or not it is showing.
        Dim vsb As VScrollBar = lstNaoIdentificados.Controls.OfType(Of VScrollBar)().SingleOrDefault()
3:
        Try
4:
            With gridCFG
                ' Seta os nomes
5:              .ColNome(0) = "ID"
6:              .ColNome(1) = "Razão Social"
7:              .ColNome(2) = "Valor"
8:              .ColNome(3) = "Arquivo"
                .ColNome(4) = "Data"
9:              .ColFormato(2) = CfgGrid.EnFormato.Moeda
                .ColFormato(4) = CfgGrid.EnFormato.Data
10:             .ColVisivel(0) = False
11:             .ColVisivel(3) = False
12:
13:
14:
15:             .ColTamanho(1) = If(vsb.Visible = True, 289, 289 + vsb.Width)
16:             .ColTamanho(2) = 109
                ' The Razão Social width set just above is 289 when the scroll bar is visible and
                ' 289 plus the bar's width when it is not, so the columns fill the space the bar
                ' would take.
                .ColTamanho(4) = 95
17:             .ColAlinhamento(1) = CfgGrid.EnAlinhamento.Esquerda
18:             .ColAlinhamento(2) = CfgGrid.EnAlinhamento.Direita
                .ColAlinhamento(4) = CfgGrid.EnAlinhamento.Centro
19:             .Configura(lstNaoIdentificados, True, False)
20:             .EnableDoubleBuffered(lstNaoIdentificados)
21:
            End With
22:
        Catch ex As Exception
23:         xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
24:
        End Try
    End Sub

    ''' <summary>
    ''' Styles the columns of BtnSelecionarVerbas_Click's select (id, razao, valor, data, status)
    ''' and adds a sixth image column that shows a colour legend derived from the hidden status.
    ''' </summary>
    Sub ConfiguraGridVerbas()
        Dim gridCFG As New CfgGrid(5)
        Dim vsb As VScrollBar = lstVerbas.Controls.OfType(Of VScrollBar)().SingleOrDefault()
        Try
            With gridCFG
                ' Seta os nomes
                .ColNome(0) = "ID"
                .ColNome(1) = "Razão Social"
                .ColNome(2) = "Valor"
                .ColNome(3) = "Data"
                .ColNome(4) = "Status"
                ' Seta os formatos
                .ColFormato(2) = CfgGrid.EnFormato.Moeda
                .ColFormato(3) = CfgGrid.EnFormato.Data
                ' Seta a visibilidade das colunas
                .ColVisivel(0) = False
                .ColVisivel(4) = False

                ' Same rule as in ConfiguraGrid: 482 when the scroll bar shows, widened by the
                ' bar's width otherwise.
                .ColTamanho(1) = If(vsb.Visible = True, 482, 482 + vsb.Width)
                .ColTamanho(2) = 100
                .ColTamanho(3) = 80
                .ColTamanho(4) = 50
                .ColAlinhamento(1) = CfgGrid.EnAlinhamento.Esquerda
                .ColAlinhamento(2) = CfgGrid.EnAlinhamento.Direita
                .ColAlinhamento(3) = CfgGrid.EnAlinhamento.Centro
                .Configura(lstVerbas, True, False)

                ' Mudamos a imagem das legendas
                Dim image As New DataGridViewImageColumn()
                ' Added after Configura, so it lands at index 5 after the five data columns.
                ' BtnSelecionarVerbas_Click clears it with the other columns, so it is re-added on
                ' each load.
                lstVerbas.Columns.Add(image)
                image.HeaderText = ""
                image.Name = "image"
                ' Kept hidden while the images are assigned and shown only after the loop has set
                ' every row.
                lstVerbas.Columns(5).Visible = False
                lstVerbas.Columns(5).Width = 20
                .EnableDoubleBuffered(lstVerbas)

                Application.DoEvents()

                ' Status 0 maps to yellow, 1 to green, 2 and 4 to red, and 3 to blue; other values
                ' leave the cell empty. Because the search selects only status 1 or 3, rows loaded
                ' by it show green or blue.
                For Each row As DataGridViewRow In lstVerbas.Rows
                    If row.Cells("Status").Value = 0 Then
                        'AMARELO
                        row.Cells("image").Value = My.Resources.Amarelo
                    ElseIf row.Cells("Status").Value = 1 Then
                        'VERDE
                        row.Cells("image").Value = My.Resources.Verde
                    ElseIf row.Cells("Status").Value = 2 Then
                        'VERMELHO 
                        row.Cells("image").Value = My.Resources.Vermelho
                    ElseIf row.Cells("Status").Value = 3 Then
                        'AZUL
                        row.Cells("image").Value = My.Resources.Azul
                    ElseIf row.Cells("Status").Value = 4 Then
                        'VERMELHO planilha 
                        row.Cells("image").Value = My.Resources.Vermelho
                    End If
                Next

                lstVerbas.Columns(5).Visible = True

                Application.DoEvents()
            End With

        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the Identificar button only when a receipt row is selected. The Tag receives that
    ''' receipt's address, built from the hidden Arquivo column (index 3).
    ''' </summary>
    Private Sub LstNaoIdentificados_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles lstNaoIdentificados.CellClick
        Try
            BtnVisualizarPDF.Tag = ""
            BtnIdentificarVerbas.Visible = False
            If lstNaoIdentificados.SelectedRows.Count > 0 Then
                BtnIdentificarVerbas.Visible = True
                BtnVisualizarPDF.Tag = "http://verbas.empresa.example/comprovantes/" & lstNaoIdentificados.SelectedRows(0).Cells(3).Value
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    Private Sub TxtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Searches automatically when the trimmed text is exactly 3 or 5 characters long, not on
        ' every keystroke. Typing "ABCDEF" triggers at "ABC" and "ABCDE" only.
        If txtCliente.Text.Trim.Length = 3 Or txtCliente.Text.Trim.Length = 5 Then
            BtnSelecionarVerbas.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked.
    ''' Testing Checked lets only the newly chosen button search, so each switch runs one search.
    ''' </summary>
    Private Sub rdTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdTodos.CheckedChanged
        If Not booInicioForm And rdTodos.Checked Then
            BtnSelecionarVerbas.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as rdTodos; selecting it limits the search to status 1.
    ''' </summary>
    Private Sub rdVerde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdVerde.CheckedChanged
        If Not booInicioForm And rdVerde.Checked Then
            BtnSelecionarVerbas.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as rdTodos; selecting it limits the search to status 3.
    ''' </summary>
    Private Sub rdAzul_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAzul.CheckedChanged
        If Not booInicioForm And rdAzul.Checked Then
            BtnSelecionarVerbas.PerformClick()
        End If
    End Sub

    Private Sub BtnVisualizarPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnVisualizarPDF.Click
        Dim url As String
2:
        ' With no selected receipt, SelectedRows(0) throws and the Catch reports only the message.
        ' The address is wrapped in single quotes, and an embedded ' becomes '\'', so a'b is
        ' passed as 'a'\''b'.
        Try
3:          url = "http://verbas.empresa.example/comprovantes/" & lstNaoIdentificados.SelectedRows(0).Cells(3).Value
4:          Process.Start("xdg-open", "'" & url.Replace("'", "'\''") & "'")
5:
        Catch ex As Exception
6:          xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
7:
        End Try
    End Sub

    Private Sub BtnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFechar.Click
        Try

            ' ExitThread ends this thread's message loop, then Exit closes the application's
            ' remaining forms.
            If BooFecharSistema Then
                Application.ExitThread()
                Application.Exit()
            Else
                Me.Close()
            End If

        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists verbas still without a receipt, filtered by status, day window, name, CNPJ, exact
    ''' value and, at level 3, supervisor. The grid is then restyled in the Finally even if the
    ''' query fails.
    ''' </summary>
    Private Sub BtnSelecionarVerbas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelecionarVerbas.Click
        Dim SQL As String
        Dim strCliente As String = ""
        Dim strValor As String = ""
        Dim strCNPJ As String = ""
        Dim DT As DataTable
        Dim strStatus As String
        Dim strSupervisor As String = ""
        Dim intDias As Integer
        Try
            If strClientes = "" Then
                AtualizarClientes()
            End If

            ' Parses with the invariant culture. Invalid text such as "abc" becomes 60, and 60 is
            ' written back to the box so the user sees the window that was used.
            If Not Integer.TryParse(txtDias.Text.Trim, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, intDias) Then
                intDias = 60
                txtDias.Text = 60
            End If
            If Conexao.Nivel = 3 Then
                strSupervisor = " And t.Supervisor = " & Conexao.CodSupervisor
            End If
            If txtCliente.Text.Trim <> "" Then
                strCliente = " And t.razao Like '%" & txtCliente.Text.Replace("\", "\\").Replace("'", "''") & "%'"
            End If
            If TxtCNPJ.Text.Trim <> "" Then
                ' CNPJ is matched exactly, unlike the razão social, which uses LIKE.
                strCNPJ = " and t.cnpj = '" & TxtCNPJ.Text.Replace("\", "\\").Replace("'", "''") & "'"
            End If
            If rdAzul.Checked Then
                strStatus = " t.status = 3 and "
            ElseIf rdVerde.Checked Then
                strStatus = " t.status = 1 and "
            Else
                strStatus = " t.status in (1,3) and "
            End If
            ' Turns a Brazilian-formatted amount into a numeric literal. "R$ 1.234,50" loses "R$"
            ' and the dots, giving " 1234,50". The comma becomes a dot, Val reads 1234.5, and the
            ' filter is " and t.vl_total_vb = 1234.5". The box keeps the stripped text. A blank or
            ' zero amount adds no filter.
            txtValorVerba.Text = Replace(txtValorVerba.Text, "R$", "")
            If txtValorVerba.Text.Trim <> "" And Val(txtValorVerba.Text.Trim) <> 0 Then
                txtValorVerba.Text = txtValorVerba.Text.Replace(".", "")
                strValor = " and t.vl_total_vb = " & Val(txtValorVerba.Text.Replace(",", ".")).ToString(Globalization.CultureInfo.InvariantCulture)
            End If
            ' valor is cast to two decimals and aliased so Compute("SUM(valor)") can find it. The
            ' days are inserted as an invariant integer, so 30 gives "NOW() + interval - 30 day".
            SQL = " select   t.id, t.razao, cast(t.vl_total_vb as decimal(18,2)) as valor, t.`data`, t.status  " & _
                    " from     tbl_pedverbas t " & _
                    " where    " & strStatus & " t.data between  NOW() + interval - " & intDias.ToString(Globalization.CultureInfo.InvariantCulture) & " day and  NOW() and (t.comprovante = '' or t.comprovante is null) " & strCliente & strValor & strCNPJ & strSupervisor & _
                    "  order by t.id desc "
            DT = Conexao.RetornaDT(SQL)
            lstVerbas.Columns.Clear()
            lstVerbas.DataSource = DT
            lblSomaQtdFiltro.Value = lstVerbas.Rows.Count
            If DT.Rows.Count > 0 Then
                lblSomaVerbasFiltro.Value = FormatNumber(DT.Compute("SUM(valor)", ""), 2, TriState.True, TriState.UseDefault, TriState.True)
            Else
                lblSomaVerbasFiltro.Value = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If
            ' Full-row selection is what fills SelectedRows, which BtnIdentificarVerbas_Click
            ' iterates.
            lstVerbas.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        Finally
            ConfiguraGridVerbas()
        End Try
    End Sub

    ''' <summary>
    ''' Needs a selected receipt and a confirmation. With no verba selected, the loop updates
    ''' nothing, but both grids are still reloaded.
    ''' </summary>
    Private Sub BtnIdentificarVerbas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIdentificarVerbas.Click
        Dim strSQL As String
        Dim I As Integer
        Dim IDVerba As Long
        Try
            If lstNaoIdentificados.SelectedRows.Count > 0 Then
                If xMsgBox.Show("Confirma a Identificação das Verbas Selecionadas com o Comprovante Selecionado ?", xMsgBox.Contexto.YesNo, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro) = xMsgBox.enRetorno.Botao1 Then
                    ' Captured once, so every verba updated in this pass gets the same time of day
                    ' in dtPgto.
                    Dim agora As DateTime = Now
                    Dim strPDF As String = lstNaoIdentificados.SelectedRows(0).Cells(3).Value
                    Dim url As String
                    ' The presence of SVNS.dll in the startup folder selects a different base
                    ' address for the stored receipt link.
                    If IO.File.Exists(Application.StartupPath & "\" & "SVNS" & ".dll") Then
                        url = "http://filial.example/verbas/comprovantes/" & strPDF
                    Else
                        url = "http://verbas.empresa.example/comprovantes/" & strPDF
                    End If
                    For I = 0 To lstVerbas.SelectedRows.Count - 1
                        IDVerba = lstVerbas.SelectedRows(I).Cells(0).Value
                        strSQL = " update tbl_pedverbas " & _
                                 " set    comprovante = '" & url.Replace("\", "\\").Replace("'", "''") & "', dtPgto = '" & clsGeral.ConverteData(Date.Now) & " " & agora.ToShortTimeString & "' " & _
                                 " where  id = " & IDVerba
                        Conexao.Executa(strSQL)
                        ' Matches the receipt by file name. Each pass overwrites IdVerba, so with
                        ' several verbas selected the receipt ends linked to the last one. Because
                        ' its IdVerba is no longer 0, it drops out of the unidentified list on
                        ' reload.
                        strSQL = " update Comprovantes " & _
                                 " set    IdVerba = " & IDVerba & _
                                 " where  Arquivo = '" & Replace(Replace(strPDF, "\", "\\"), "'", "''") & "'"
                        Conexao.Executa(strSQL)
                    Next
                    ' BtnSelecionarComprovantes_Click has no Catch of its own, so a failure during
                    ' this reload is reported by this method's Catch and the success message is
                    ' skipped.
                    BtnSelecionarComprovantes_Click(Nothing, Nothing)
                    BtnSelecionarVerbas_Click(Nothing, Nothing)
                    xMsgBox.Show("Verba Identificada com Sucesso !", xMsgBox.Contexto.Informations, "Sucesso", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                End If
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub

    Private Sub txtClienteNaoIdentificados_TextChanged(sender As Object, e As EventArgs) Handles txtClienteNaoIdentificados.TextChanged
        ' Same 3-or-5-character rule as the verba search, applied to the receipt list.
        If txtClienteNaoIdentificados.Text.Trim.Length = 3 Or txtClienteNaoIdentificados.Text.Trim.Length = 5 Then
            BtnSelecionarComprovantes.PerformClick()
        End If
    End Sub

    Private Sub txtCliente_TextChanged_1(sender As Object, e As EventArgs) Handles txtCliente.TextChanged
        If txtCliente.Text.Trim.Length = 3 Or txtCliente.Text.Trim.Length = 5 Then
            BtnSelecionarVerbas.PerformClick()
        End If
    End Sub
End Class
