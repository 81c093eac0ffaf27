' Prints a portrait A4 list of credit requests from a DataTable, one line per request, showing id,
' type, client, the request date, the supervisor and finance action dates, and a status label.
' Imprimir asks the report form whether to print or save, stores the table in dtSQL, and then
' calls Print, which raises prtSelecao_PrintPage once per page. The page handler keeps its place
' in the table in the class field intlinhas, so each call resumes where the previous page stopped.
' booInicio tells the first page to restart at row zero. dtSQL and myFrmRelatorio must be set
' before Print runs, because the handler reads both.
Imports System.Drawing.Printing
Public Class RelCreditoLista
#Region "Declaração do Objeto"

    Private intNumPag As Integer = 0
    ''' <summary>
    ''' Imprimir sets this to True, and so does the end of the last page; the next PrintPage call
    ''' then restarts intlinhas at zero.
    ''' </summary>
    Private booInicio As Boolean = True
    Private Conexao As New Conexao
    Private Mensagem As String = ""
    Private strSQL As String = ""
    Private intFicha As Integer = 0
    Private intLin As Integer = 0
    Private intLinG As Integer = 0
    ''' <summary>
    ''' The y position of the rule under the title, kept so the thin column separators start there
    ''' rather than at the top of the frame.
    ''' </summary>
    Private intLinCabecalho As Integer = 0
    Private intCol As Integer = 0
    Private booSair As Boolean
    Private dtRow As DataRow
    Private lngRow As Long
    Public Property dtSQL As DataTable
    Private drdDS As DataSet
    ''' <summary>
    ''' Declared WithEvents so that prtSelecao_PrintPage handles its PrintPage event.
    ''' </summary>
    Private WithEvents prtSelecao As New PrintDocument
    Private myFrmRelatorio As frmRelatorio
#End Region
#Region "Rotina Geral"
    ''' <summary>
    ''' Puts the counters and row state back to their starting values; the declarations above
    ''' already give these same values.
    ''' </summary>
    Public Sub New()
        Mensagem = ""
        strSQL = ""
        booInicio = True
        intNumPag = 0
        intLin = 0
        intLinG = 0
        intCol = 0
        dtRow = Nothing
        lngRow = Nothing
    End Sub
#End Region
#Region "Imprimir"
    ''' <summary>
    ''' Runs one report: an options dialog, then printing and/or saving to PDF of dtTable through
    ''' the report form. An empty table shows a warning instead of printing.
    ''' </summary>
    Public Sub Imprimir(dtTable As DataTable)
        Dim Etapa As Integer = 1
        Try
            Etapa = 2
            booInicio = True

            Etapa = 3
            myFrmRelatorio = New frmRelatorio(prtSelecao)

            Etapa = 4
            myFrmRelatorio.Relatorio = "Impressão de Verbas"

            Etapa = 5
            myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen


            Etapa = 6
            ' The dialog is modal, so execution waits here until the user closes it; its Imprimir
            ' and Salvar flags decide what follows.
            myFrmRelatorio.ShowDialog()

            Etapa = 7
            If myFrmRelatorio.Imprimir OrElse myFrmRelatorio.Salvar Then
                Etapa = 8
                myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen
                Etapa = 9
                ' The table is taken only after the user confirms, so cancelling leaves dtSQL as
                ' it was.
                dtSQL = dtTable

                Etapa = 10
                If dtSQL.Rows.Count > 0 Then
                    Etapa = 11
                    ' Shown modeless so it stays up as a progress window while Print runs the page
                    ' events.
                    myFrmRelatorio.Show()
                    Etapa = 12
                    myFrmRelatorio.QtdRegistros = dtSQL.Rows.Count
                    Etapa = 13
                    myFrmRelatorio.TrataFormStatus(True)
                    Etapa = 14
                    ' A4 portrait is the sheet that the page handler's millimetre layout is drawn
                    ' on.
                    prtSelecao.DefaultPageSettings.PaperSize = AlteraTamanhoPapel(PaperKind.A4)
                    Etapa = 15
                    prtSelecao.DefaultPageSettings.Landscape = False
                    Etapa = 16
                    prtSelecao.PrinterSettings.Copies = myFrmRelatorio.Copias
                    Etapa = 17
                    If myFrmRelatorio.Imprimir Then
                        ' Print raises PrintPage again and again until the handler sets
                        ' HasMorePages to False, and returns after the last page.
                        prtSelecao.Print()
                    End If
                    Etapa = 18
                    If myFrmRelatorio.Salvar Then
                        ' Saving runs after printing, so a run with both flags set prints first.
                        myFrmRelatorio.SalvarPDF(True, False)
                    End If
                    Etapa = 19
                    prtSelecao.Dispose()
                    Etapa = 20
                    myFrmRelatorio.TrataFormStatus(False)
                    Etapa = 21
                Else
                    Etapa = 22
                    xMsgBox.Show("Não existe registro para gerar o relatório !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    Etapa = 23
                End If
                Etapa = 24
            End If
            Etapa = 25
            ' This line is reached on every path that raises no exception, including a cancelled
            ' dialog and an empty table.
            myFrmRelatorio.Dispose()
            Etapa = 26
        Catch ex As Exception
            Etapa = 27
            ' Reports the exception text and closes the form if it was created.
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, "RelVerbas", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, "0", True)
            If myFrmRelatorio IsNot Nothing Then myFrmRelatorio.Dispose()
            Etapa = 28
        End Try
    End Sub
    ''' <summary>
    ''' Draws one page: title, column header, then rows from intlinhas onward until the page fills
    ''' or the table ends. Only the final page gets the closing rule and the vertical frame lines.
    ''' </summary>
    Private Sub prtSelecao_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prtSelecao.PrintPage
        Dim Etapa As Integer = 1

        Etapa = 2
        Dim intLinTopoQuadro As Integer = 0

        Etapa = 3
        Try
            Etapa = 4
            With e
                Etapa = 5
                ' booInicio is True only on the first page of a run, so intlinhas restarts at zero
                ' there and carries over on later pages.
                If booInicio = True Then
                    intlinhas = 0
                    booInicio = False
                End If


                Etapa = 6
                ' All coordinates below are millimetres from the top-left of the page.
                .Graphics.PageUnit = GraphicsUnit.Millimeter
                Etapa = 7
                ' Set to True up front: if the row loop leaves early at the page bottom, the event
                ' fires again for another page. Only the end of the table sets it to False.
                .HasMorePages = True
                Etapa = 8
                intNumPag += 1
                Etapa = 9
                With .Graphics
                    Etapa = 10
                    intLin = 5
                    Etapa = 11
                    intLinG = intLin

                    Etapa = 12
                    LinhaHorizontal(TpLinha.Grossa, 5, 205, intLin, e)

                    Etapa = 13
                    ' The top of the frame is kept so the outer vertical borders can be drawn from
                    ' here once the last row is known.
                    intLinTopoQuadro = intLin
                    Etapa = 14
                    intLin += 1
                    Etapa = 15
                    Mensagem = "Relatório de Solicitação de Crédito"
                    Etapa = 16
                    .DrawString(Mensagem, Fonte8B, Brushes.Black, 8, intLin)

                    Etapa = 17
                    intLin += 4
                    Etapa = 18
                    LinhaHorizontal(TpLinha.Grossa, 5, 205, intLin, e)
                    Etapa = 19
                    intLinCabecalho = intLin
                    Etapa = 20
                    intLin += 1
                    Etapa = 21
                    Mensagem = "Id"
                    Etapa = 22
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)
                    Etapa = 23
                    Mensagem = "Tipo"
                    Etapa = 24
                    ' Header x positions 18, 45, 120, 140, 160 and 180 each sit 1 mm right of the
                    ' thin separators drawn after the last row at 17, 44, 119, 139, 159 and 179.
                    ' Moving a column means moving both.
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 18, intLin)
                    Etapa = 25
                    Mensagem = "Cliente"
                    Etapa = 26
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 45, intLin)
                    Etapa = 27
                    Mensagem = "Solicitação"
                    Etapa = 28
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 120, intLin)
                    Etapa = 29
                    Mensagem = "Supervisor"
                    Etapa = 30
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 140, intLin)
                    Etapa = 31
                    Mensagem = "Financeiro"
                    Etapa = 32
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 160, intLin)
                    Etapa = 33
                    Mensagem = "Status"
                    Etapa = 34
                    .DrawString(Mensagem, Fonte9, Brushes.Black, 180, intLin)

                    Etapa = 35
                    intLin += 4
                    Etapa = 36
                    LinhaHorizontal(TpLinha.Grossa, 5, 205, intLin, e)
                    Etapa = 37
                    intLin += 1


                    Etapa = 38
                    ' Walks the rows from intlinhas. The first row sits at y 16 and each row adds
                    ' 5, so after 36 rows y reaches 196, past the 195 limit, and the page breaks;
                    ' 35 rows reach only 191.
                    Do While intlinhas < dtSQL.Rows.Count
                        Etapa = 39
                        ' Reports the current row index to the form's progress display before the
                        ' row is drawn.
                        myFrmRelatorio.Progresso(intlinhas, "")

                        Etapa = 40
                        Mensagem = dtSQL.Rows(intlinhas)("id")
                        Etapa = 41
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 8, intLin)

                        Etapa = 42
                        Mensagem = dtSQL.Rows(intlinhas)("tiposolicitacao")
                        Etapa = 43
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 18, intLin)


                        Etapa = 44
                        ' Client code and name are joined as "code - name" and cut to the first 47
                        ' characters.
                        Mensagem = Mid(dtSQL.Rows(intlinhas)("cod_cli") & " - " & dtSQL.Rows(intlinhas)("razao"), 1, 47)
                        Etapa = 45
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 45, intLin)


                        Etapa = 46
                        ' Dates print as a two-digit day, month and year followed by 24-hour time.
                        Mensagem = Format(CDate(dtSQL.Rows(intlinhas)("dtsolicitacao")), "dd/MM/yy HH:mm")
                        Etapa = 47
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 120, intLin)

                        Etapa = 48
                        Mensagem = Format(CDate(dtSQL.Rows(intlinhas)("dtacaosupervisor")), "dd/MM/yy HH:mm")
                        Etapa = 49
                        ' A date that formats to exactly this fixed text prints as a blank cell;
                        ' any other value prints as is.
                        If Mensagem = "01/05/21 00:00" Then Mensagem = ""
                        Etapa = 50
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 140, intLin)

                        Etapa = 51
                        Mensagem = Format(CDate(dtSQL.Rows(intlinhas)("dtacaofinanceiro")), "dd/MM/yy HH:mm")
                        Etapa = 52
                        If Mensagem = "01/05/21 00:00" Then Mensagem = ""
                        Etapa = 53
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 160, intLin)

                        Etapa = 54
                        ' The status is picked from situacao, compared as text, together with
                        ' LiberacaoGerFin. With "N", codes 0 to 5 each have a label; with "S",
                        ' only code 1 has one. Because And is used, both fields are read for every
                        ' test.
                        If (dtSQL.Rows(intlinhas)("situacao").ToString() = "0") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 55
                            Mensagem = "Pendente"
                            Etapa = 56
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "1") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 57
                            Mensagem = "Aprovado SV"
                            Etapa = 58
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "2") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 59
                            Mensagem = "Reprovado SV"
                            Etapa = 60
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "3") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 61
                            Mensagem = "Aprovado Financeiro"
                            Etapa = 62
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "4") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 63
                            Mensagem = "Reprovado Financeiro"
                            Etapa = 64
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "5") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "N") Then
                            Etapa = 65
                            Mensagem = "Aprovado Parcial Financeiro"
                            Etapa = 66
                        ElseIf (dtSQL.Rows(intlinhas)("situacao").ToString() = "1") And (dtSQL.Rows(intlinhas)("LiberacaoGerFin") = "S") Then
                            Etapa = 67
                            Mensagem = "Liveração Financeira"
                            Etapa = 68
                        End If

                        Etapa = 69
                        .DrawString(Mensagem, Fonte7, Brushes.Black, 180, intLin)

                        Etapa = 70
                        intLin += 5
                        Etapa = 71
                        intlinhas += 1

                        Etapa = 72
                        ' Page break: the footer is drawn one millimetre lower and the handler
                        ' leaves with HasMorePages still True. The next PrintPage call then
                        ' resumes at intlinhas, and this page gets no closing frame lines.
                        If intLin >= 195 Then
                            Etapa = 73
                            intLin += 1

                            Etapa = 74
                            Mensagem = ("Contoso Informática - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName.Version.ToString)
                            Etapa = 75
                            .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)
                            Etapa = 76
                            Mensagem = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
                            Etapa = 77
                            .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)
                            Etapa = 78
                            Exit Sub
                        End If

                        Etapa = 80
                    Loop

                    Etapa = 81
                    ' Reached only on the page where the table ends. The frame is closed under the
                    ' last row, then the outer borders are drawn from the frame top and the thin
                    ' separators from the title rule down to it.
                    LinhaHorizontal(TpLinha.Grossa, 5, 205, intLin, e)
                    Etapa = 82
                    LinhaVertical(TpLinha.Grossa, intLinTopoQuadro, intLin, "5,205", e)
                    Etapa = 83
                    LinhaVertical(TpLinha.Fina, intLinCabecalho, intLin, "17,44,119,139,159,179", e)

                    Etapa = 84
                    intLin += 3

                    Etapa = 85
                    Mensagem = ("Contoso Informática - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName.Version.ToString)
                    Etapa = 86
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)
                    Etapa = 87
                    ' Date.Now is turned into text in the current culture's default format, not
                    ' the fixed pattern used in the page-break footer.
                    Mensagem = Date.Now
                    Etapa = 88
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)
                    Etapa = 89
                End With
                Etapa = 90
                ' Reset so that a later Print on the same object starts from row zero again.
                intNumPag = 0
                Etapa = 91
                booInicio = True
                Etapa = 92
                .HasMorePages = False
                Etapa = 93
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Etapa = 94
            End With
            Etapa = 95
        Catch ex As Exception
            Etapa = 96
            ' Any exception ends the document at once by clearing HasMorePages and reports the
            ' error text. Imprimir sets booInicio back to True before each run, so the next run
            ' still restarts at row zero.
            e.HasMorePages = False
            Etapa = 97
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Etapa = 98
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, "RelVerbas", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, "0", True)
            Etapa = 99
            booInicio = True
            Etapa = 100
            dtRow = Nothing
            Etapa = 101
            intNumPag = 0
            Etapa = 102
            lngRow = Nothing
            Etapa = 103
            booInicio = False
            Etapa = 104
            e.HasMorePages = False
            Etapa = 105
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Etapa = 106
        End Try
    End Sub
    ''' <summary>
    ''' Index of the next table row to print. It is kept at class level so it survives between
    ''' PrintPage calls and is compared against dtSQL.Rows.Count.
    ''' </summary>
    Private intlinhas As Long = 0
#End Region

End Class
