' Prints credit requests chosen by id on A4 portrait pages, one request per page. Imprimir asks
' the report form whether to print or save, loads the matching rows of the Credito table into
' dtSQL, and then starts the PrintDocument. The PrintPage handler reads dtSQL row by row, using a
' static counter that keeps its place between pages. booInicio is the shared flag that tells the
' handler to restart that counter, so Imprimir must set it before any printing begins. The report
' form is shown for the choices and for progress, and it is disposed at the end of Imprimir.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows

Public Class RelCredito

    ''' <summary>
    ''' Counts the pages drawn in the current job: PrintPage adds one per page and sets it back to 0
    ''' after the last page or after an error.
    ''' </summary>
    Private intNumPag As Integer = 0
    ''' <summary>
    ''' Set to True by Imprimir before printing so the first PrintPage call resets its static row
    ''' counter to 0. PrintPage then sets it to False, so later pages keep the counter.
    ''' </summary>
    Private booInicio As Boolean = True

    Private Conexao As New Conexao
    Private Mensagem As String = ""
    Private strSQL As String = ""
    Private intFicha As Integer = 0
    Private intLin As Integer = 0
    Private intLinG As Integer = 0
    Private intLinCabecalho As Integer = 0
    Private intCol As Integer = 0
    Private booSair As Boolean
    Private dtRow As DataRow = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Long stores 0.
    ''' </summary>
    Private lngRow As Long = Nothing
    Private drdDS As DataSet

    ''' <summary>
    ''' Holds the rows loaded by Imprimir, which PrintPage reads. It is empty, with no columns, when
    ''' no valid id was given.
    ''' </summary>
    Public Property dtSQL As DataTable

    ''' <summary>
    ''' Declared WithEvents so prtSelecao_PrintPage runs once for each page that Print produces.
    ''' </summary>
    Private WithEvents prtSelecao As New PrintDocument
    Private myFrmRelatorio As frmRelatorio

    ''' <summary>
    ''' Sets the report state back to the same starting values the field initializers give.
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

    ''' <summary>
    ''' Id is a comma-separated list of credit ids. booVisualizar and booSalvarPDF are not read in
    ''' this method; the report form's Imprimir and Salvar flags decide whether to print or save.
    ''' </summary>
    Public Sub Imprimir(booVisualizar As Boolean, Optional booSalvarPDF As Boolean = False, Optional Id As String = "")
        Dim intFase As Integer = 1

        Try

            intFase = 2
            booInicio = True

            intFase = 3
            myFrmRelatorio = New frmRelatorio(prtSelecao)

            intFase = 4
            myFrmRelatorio.ImprimirSelecionado = True

            intFase = 5
            myFrmRelatorio.Relatorio = "Impressão de Verbas"

            intFase = 6
            myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen

            intFase = 7
            ' Modal: the code below runs only after the user closes the form, and it then reads
            ' the choices made on it.
            myFrmRelatorio.ShowDialog()

            intFase = 8
            ' When neither print nor save was chosen, nothing is queried and the method goes
            ' straight to disposing the form.
            If myFrmRelatorio.Imprimir OrElse myFrmRelatorio.Salvar Then

                intFase = 9
                myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen

                intFase = 10
                Dim lstIds As New List(Of String)
                ' Each part is trimmed and kept only if it parses as a Long, in its normalised
                ' form. For example, "12, abc, 007" gives the list 12 and 7, so the query below
                ' ends with "in (12,7)".
                If Not String.IsNullOrEmpty(Id) Then
                    For Each strParte As String In Id.Split(","c)
                        Dim lngId As Long
                        If Long.TryParse(strParte.Trim, lngId) Then lstIds.Add(lngId.ToString)
                    Next
                End If

                ' The list is joined into the IN clause. When the list is empty the clause would
                ' read "in ()", so the next step skips the query in that case.
                strSQL = " select " _
                 & "c.id, c.Supervisor, c.Rca, c.TipoSolicitacao, c.Cnpj, c.CnpjMatriz, c.Cod_Cli, " _
                 & "c.Razao, c.LimiteAtual, c.LimiteSolicitado,  c.LimiteUtilizado, c.LimiteDisp, c.PrazoAtual, " _
                 & "c.PrazoSolicitado, c.CobrancaAtual, c.CobrancaSolicitada, c.DtSolicitacao,  c.DtAcaoSupervisor, " _
                 & "c.Obs1, c.Obs2, c.Situacao, c.MotivoReprovado, c.LiberacaoGerFin  from Credito c " _
                & " where c.id in (" & String.Join(",", lstIds) & ")"

                intFase = 11
                ' With no valid id, an empty DataTable takes the place of a query, and the
                ' no-records warning below is shown.
                If lstIds.Count > 0 Then dtSQL = Conexao.RetornaDT(strSQL) Else dtSQL = New DataTable

                intFase = 12
                If dtSQL.Rows.Count > 0 Then

                    intFase = 13
                    ' Shown again without a dialog, so the form stays open as a progress window
                    ' while PrintPage runs.
                    myFrmRelatorio.Show()

                    intFase = 14
                    ' Set before printing so the form knows the total when PrintPage reports each
                    ' row through Progresso.
                    myFrmRelatorio.QtdRegistros = dtSQL.Rows.Count

                    intFase = 15
                    myFrmRelatorio.TrataFormStatus(True)

                    intFase = 16
                    ' PageUnit is set to millimeters in PrintPage, so every coordinate there is in
                    ' millimeters on this 210 by 297 mm A4 page.
                    prtSelecao.DefaultPageSettings.PaperSize = AlteraTamanhoPapel(Drawing.Printing.PaperKind.A4)

                    intFase = 17
                    prtSelecao.DefaultPageSettings.Landscape = False

                    intFase = 18
                    ' The number of copies comes from the choice made on the report form.
                    prtSelecao.PrinterSettings.Copies = myFrmRelatorio.Copias

                    intFase = 19
                    ' Print runs the whole job at once, calling PrintPage once per page until it
                    ' sets HasMorePages to False.
                    If myFrmRelatorio.Imprimir Then prtSelecao.Print()

                    intFase = 20
                    If myFrmRelatorio.Salvar Then myFrmRelatorio.SalvarPDF(True, False)

                    intFase = 21
                    prtSelecao.Dispose()

                    intFase = 22
                    myFrmRelatorio.TrataFormStatus(False)

                    intFase = 23
                Else

                    intFase = 24
                    xMsgBox.Show("Não existe registro para gerar o relatório !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                    intFase = 25
                End If
                intFase = 26

            End If
            intFase = 27

            ' This disposes the form on every path that reaches here, including when the dialog
            ' was cancelled. On an exception the Catch disposes it.
            myFrmRelatorio.Dispose()

            intFase = 28

        Catch ex As Exception
            intFase = 29
            ' Reports the full exception text with the assembly and method name. The Catch then
            ' disposes the form, if it was created, because the Dispose at the end of the Try is
            ' skipped.
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "RelVerbas", System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, "0", True)

            If myFrmRelatorio IsNot Nothing Then myFrmRelatorio.Dispose()

            intFase = 30
        End Try
    End Sub

    ''' <summary>
    ''' Draws one page: a title box, then the next credit row. When more rows remain, it adds a
    ''' footer and returns with HasMorePages True, so the next call draws the next row. For 3 rows,
    ''' the first call draws row 0 and sets iCont to 1, then exits. The second call draws row 1. The
    ''' third draws row 2 and sets iCont to 3, which equals the row count, so the loop ends. The
    ''' last-page footer is drawn and HasMorePages is set to False.
    ''' </summary>
    Private Sub prtSelecao_PrintPage(ByVal sender As Object, _
                                    ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                                    Handles prtSelecao.PrintPage

        Dim intFase As Integer = 1
        ' Local to each call, so a Situacao outside 0 to 5 prints "Status : " with empty text.
        Dim Status As String = ""
        ' Static, so it keeps its value between PrintPage calls. This is how each page continues
        ' at the row where the last one stopped.
        Static iCont As Long = 0

        intFase = 2
        Try

            intFase = 3
            With e

                intFase = 4
                If booInicio Then

                    iCont = 0
                    booInicio = False
                End If

                intFase = 5
                .Graphics.PageUnit = GraphicsUnit.Millimeter

                intFase = 6
                ' Assumed at first, because the loop can leave the method early to ask for another
                ' page. Only the path after the loop clears it.
                .HasMorePages = True

                intFase = 7
                intNumPag += 1

                intFase = 8
                With .Graphics

                    intFase = 9
                    ' Positions run downward in millimeters. The title line is at 5 and the line
                    ' under the title is at 10, so the first field starts at 11.
                    intLin = 5

                    intFase = 10
                    ' Keeps the top of the box so the vertical borders drawn after the row can
                    ' span from here to the last line of the row.
                    intLinG = intLin

                    intFase = 11
                    ' The arguments 5 and 205 match 5 mm margins on the 210 mm wide A4 page. The
                    ' same span is used for every horizontal rule on the page.
                    LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                    intFase = 12
                    intLin += 1

                    intFase = 13
                    Mensagem = "Solicitação de Crédito"

                    intFase = 14
                    .DrawString(Mensagem, Fonte8B, Brushes.Black, 8, intLin)

                    intFase = 15
                    intLin += 4

                    intFase = 16
                    LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                    intFase = 17
                    ' Holds the y position just below the title.
                    intLinCabecalho = intLin

                    intFase = 18
                    intLin += 1

                    intFase = 19
                    While iCont < dtSQL.Rows.Count

                        intFase = 20
                        ' Reports the zero-based row index to the progress window before the row
                        ' is drawn.
                        myFrmRelatorio.Progresso(iCont, "")

                        intFase = 21
                        ' Each field is drawn at x = 8 and moves down 5 mm. Thin rules, each
                        ' followed by a 2 mm gap, split the row into groups: identification,
                        ' limits, terms and billing, then dates, notes and status. Traced from 11,
                        ' the rules fall at 46, 63 and 80, and the row ends at 117, far above the
                        ' bottom of the page.
                        Mensagem = "Id: " & dtSQL.Rows(iCont).Item("id")

                        intFase = 22
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 23
                        intLin += 5

                        intFase = 24
                        Mensagem = "Supervisor: " & dtSQL.Rows(iCont).Item("Supervisor")

                        intFase = 25
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 26
                        intLin += 5

                        intFase = 27
                        Mensagem = "RCA: " & dtSQL.Rows(iCont).Item("RCA")

                        intFase = 28
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 29
                        intLin += 5

                        intFase = 30
                        Mensagem = "Tipo de Solicitação: " & dtSQL.Rows(iCont).Item("TipoSolicitacao")

                        intFase = 31
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 32
                        intLin += 5

                        intFase = 33
                        Mensagem = "CNPJ: " & dtSQL.Rows(iCont).Item("Cnpj")

                        intFase = 34
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 35
                        intLin += 5

                        intFase = 36
                        Mensagem = "CNPJ Matriz: " & dtSQL.Rows(iCont).Item("CnpjMatriz")

                        intFase = 37
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 38
                        intLin += 5

                        intFase = 39
                        Mensagem = "Código Cliente: " & dtSQL.Rows(iCont).Item("Cod_Cli")

                        intFase = 40
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 41
                        intLin += 5

                        intFase = 42
                        LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                        intFase = 43
                        intLin += 2

                        intFase = 44
                        ' FormatNumber is set to two decimals, a leading zero, a minus sign rather
                        ' than parentheses, and digit grouping. The separators follow the current
                        ' culture; for example 1234.5 becomes "1,234.50" under en-US.
                        Mensagem = "Limite Atual: " & FormatNumber(dtSQL.Rows(iCont).Item("LimiteAtual"), 2, True, False, True)

                        intFase = 45
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 46
                        intLin += 5

                        intFase = 47
                        Mensagem = "Limite Solicitado: " & FormatNumber(dtSQL.Rows(iCont).Item("LimiteSolicitado"), 2, True, False, True)

                        intFase = 48
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 49
                        intLin += 5

                        intFase = 50
                        Mensagem = "Limite Utilizado: " & FormatNumber(dtSQL.Rows(iCont).Item("LimiteUtilizado"), 2, True, False, True)

                        intFase = 51
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 52
                        intLin += 5

                        intFase = 53
                        LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                        intFase = 54
                        intLin += 2

                        intFase = 55
                        Mensagem = "Prazo Atual: " & dtSQL.Rows(iCont).Item("PrazoAtual")

                        intFase = 56
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 57
                        intLin += 5

                        intFase = 58
                        Mensagem = "Prazo Solicitado: " & dtSQL.Rows(iCont).Item("PrazoSolicitado")

                        intFase = 59
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 60
                        intLin += 5

                        intFase = 61
                        Mensagem = "Cobrança Atual: " & dtSQL.Rows(iCont).Item("CobrancaAtual")

                        intFase = 62
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 63
                        intLin += 5

                        intFase = 64
                        LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                        intFase = 65
                        intLin += 2

                        intFase = 66
                        Mensagem = "Cobrança Solicitada: " & dtSQL.Rows(iCont).Item("CobrancaSolicitada")

                        intFase = 67
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 68
                        intLin += 5

                        intFase = 69
                        Mensagem = "Data Solicitação: " & dtSQL.Rows(iCont).Item("DtSolicitacao")

                        intFase = 70
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 71
                        intLin += 5

                        intFase = 72
                        Mensagem = "Data Ação SV: " & dtSQL.Rows(iCont).Item("DtAcaoSupervisor")

                        intFase = 73
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 74
                        intLin += 5

                        intFase = 75
                        Mensagem = "Observação RCA: " & dtSQL.Rows(iCont).Item("Obs1")

                        intFase = 76
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 77
                        intLin += 5

                        intFase = 78
                        Mensagem = "Observação Crédito: " & dtSQL.Rows(iCont).Item("Obs2")

                        intFase = 79
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 80
                        intLin += 5

                        intFase = 81
                        Mensagem = "Liberação Financeira: " & dtSQL.Rows(iCont).Item("LiberacaoGerFin")

                        intFase = 82
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 83
                        intLin += 5

                        intFase = 84
                        ' Maps the numeric Situacao code from 0 to 5 to its label. Each branch
                        ' reads the field again and compares it as a number.
                        If dtSQL.Rows(iCont).Item("Situacao") = 0 Then
                            intFase = 85
                            Status = "Pendente"
                            intFase = 86
                        ElseIf dtSQL.Rows(iCont).Item("Situacao") = 1 Then
                            intFase = 87
                            Status = "Aprovado pelo Supervisor(a)"
                            intFase = 88
                        ElseIf dtSQL.Rows(iCont).Item("Situacao") = 2 Then
                            intFase = 89
                            Status = "Reprovado pelo Supervisor(a)"
                            intFase = 90
                        ElseIf dtSQL.Rows(iCont).Item("Situacao") = 3 Then
                            intFase = 91
                            Status = "Aprovado Depto. Crédito"
                            intFase = 92
                        ElseIf dtSQL.Rows(iCont).Item("Situacao") = 4 Then
                            intFase = 93
                            Status = "Reprovado Depto. Crédito"
                            intFase = 94
                        ElseIf dtSQL.Rows(iCont).Item("Situacao") = 5 Then
                            intFase = 95
                            Status = "Aprovado parcialmente Depto. Crédito"
                            intFase = 96
                        End If

                        intFase = 97
                        Mensagem = "Status : " & Status

                        intFase = 98
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        intFase = 99
                        intLin += 5


                        intFase = 100
                        ' iCont is always below the row count inside the loop, so this branch runs
                        ' for every row. It closes the box and advances to the next row.
                        If iCont <> dtSQL.Rows.Count Then
                            intFase = 101
                            LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                            intFase = 102
                            ' Draws the borders at x 5 and 205 from the top of the box (intLinG)
                            ' to the current line, so the box fits the height of the row.
                            LinhaVertical(TpLinha.Fina, intLinG, intLin, "5,205", e)

                            intFase = 103
                            iCont += 1

                            intFase = 104
                            ' When more rows remain, the page gets the version and timestamp
                            ' footer and the method returns with HasMorePages still True. This
                            ' gives exactly one row per page.
                            If iCont <> dtSQL.Rows.Count Then
                                intFase = 105
                                intLin += 1

                                intFase = 106
                                Mensagem = "Contoso Sistemas - Versão : " & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString

                                intFase = 107
                                ' The small footer text starts at the left margin, with the
                                ' timestamp set near the right edge at x = 185.
                                .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)

                                intFase = 108
                                Mensagem = Format(DateTime.Now, "dd/MM/yyyy HH:mm:ss")

                                intFase = 109
                                .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)

                                intFase = 110
                                Exit Sub
                            End If
                            intFase = 112
                        End If
                        intFase = 113
                    End While

                    ' Reached only once every row has been drawn, so this footer belongs to the
                    ' last page. It sits 3 mm lower than the footers of the other pages.
                    intFase = 114
                    intLin += 3

                    intFase = 115
                    Mensagem = "Contoso Sistemas - Versão : " & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString

                    intFase = 116
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)

                    intFase = 117
                    ' Unlike the fixed dd/MM/yyyy format on the other pages, this date is turned
                    ' into text by the current culture.
                    Mensagem = DateTime.Now

                    intFase = 118
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)


                    intFase = 119

                End With

                intFase = 120
                ' Resets the page count and leaves booInicio False, so any later PrintPage call
                ' does not restart the rows unless Imprimir sets the flag again.
                intNumPag = 0

                intFase = 121
                booInicio = False

                intFase = 122
                ' Ends the print job; Print in Imprimir then returns.
                .HasMorePages = False

                intFase = 123
                Cursor.Current = Cursors.Default

                intFase = 124

            End With

            intFase = 125

        Catch ex As Exception
            intFase = 126
            ' Clearing HasMorePages here stops the job after the error instead of calling
            ' PrintPage again, and the page state is set back after the error is reported.
            e.HasMorePages = False

            intFase = 127
            Cursor.Current = Cursors.Default

            intFase = 128
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "RelVerbas", System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.ToString, "0", True)

            intFase = 129
            booInicio = True

            intFase = 130
            dtRow = Nothing

            intFase = 131
            intNumPag = 0

            intFase = 132
            lngRow = Nothing

            intFase = 133
            booInicio = False

            intFase = 134
            e.HasMorePages = False

            intFase = 135
            Cursor.Current = Cursors.Default

            intFase = 136

        End Try
    End Sub

End Class
