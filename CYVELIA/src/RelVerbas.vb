' Prints, or saves as PDF, a report of selected verba requests from tbl_pedverbas, one request per
' A4 page. Imprimir first shows frmRelatorio as a modal dialog built around the shared
' PrintDocument prtSelecao. If the user chose to print or save, it cleans the id list with
' FiltraIds, loads the matching rows into dtSQL through Conexao, sets the paper and copy count,
' and calls Print. Print raises PrintPage once per page, and prtSelecao_PrintPage walks dtSQL with
' the static cursor lngProximo, asking for another page while rows remain. booInicio must be True
' before Print so that the first page restarts the cursor at row zero.
Option Explicit On
Imports System.Drawing.Printing

Public Class RelVerbas

    ''' <summary>
    ''' Page counter. PrintPage adds one at the start of each call, and it goes back to zero after
    ''' the last page or on an error.
    ''' </summary>
    Private intNumPag As Integer = 0
    ''' <summary>
    ''' Marks that the next PrintPage call is the first page of a new job, so the row cursor must be
    ''' reset. Imprimir sets it to True, and PrintPage clears it.
    ''' </summary>
    Private booInicio As Boolean = True
    Private Conexao As New Conexao
    ''' <summary>
    ''' Scratch text reused for every string drawn on the page.
    ''' </summary>
    Private Mensagem As String = ""
    Private strSQL As String = ""
    Private intFicha As Integer = 0
    ''' <summary>
    ''' Current vertical drawing position in millimetres. It restarts at 5 on each page and moves
    ''' down after every drawn line.
    ''' </summary>
    Private intLin As Integer = 0
    ''' <summary>
    ''' Top y of the page's framed block. The vertical border lines under each record start from
    ''' here.
    ''' </summary>
    Private intLinG As Integer = 0
    Private intLinCabecalho As Integer = 0
    Private intCol As Integer = 0
    Private booSair As Boolean
    ''' <summary>
    ''' Rows loaded by Imprimir and read by the PrintPage handler. They must be filled before
    ''' prtSelecao.Print is called.
    ''' </summary>
    Public Property dtSQL As System.Data.DataTable
    Private dtRow As DataRow
    Private lngRow As Long
    Private drdDS As DataSet
    ''' <summary>
    ''' Dialog that supplies the print, save and copy choices and shows progress. It is created at
    ''' the start of each Imprimir call and disposed at its end.
    ''' </summary>
    Private myFrmRelatorio As frmRelatorio
    ''' <summary>
    ''' Declared WithEvents so that prtSelecao_PrintPage receives its pages. The same instance is
    ''' handed to the dialog.
    ''' </summary>
    Private WithEvents prtSelecao As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Puts the state fields at their starting values, the same ones their declarations already
    ''' give.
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
        lngRow = 0

    End Sub

    ''' <summary>
    ''' Turns a comma-separated id list into plain integers for the SQL IN clause. It trims spaces
    ''' and single quotes and drops any entry that does not parse as Long. For example, "'12', 7,
    ''' abc,'3'" gives "12,7,3". Empty or null input gives an empty string.
    ''' </summary>
    Private Function FiltraIds(strIds As String) As String

        If String.IsNullOrEmpty(strIds) Then
            Return ""
        End If

        Dim lstIds As New List(Of String)

        ' Empty pieces, such as those from ",," or a trailing comma, fail TryParse below and are
        ' skipped.
        For Each strId As String In strIds.Split(","c)
            Dim lngId As Long = 0
            ' Outer spaces are trimmed before the quotes, so " '5' " becomes 5.
            If Long.TryParse(strId.Trim.Trim("'"c), lngId) Then
                ' The parsed number is written back, not the input text, so only the number's own
                ' text reaches the SQL string.
                lstIds.Add(lngId.ToString)
            End If
        Next

        Return String.Join(",", lstIds)

    End Function

    ''' <summary>
    ''' strIds picks which requests go into the report. An empty or entirely invalid list yields no
    ''' rows, and the user sees the no-record warning.
    ''' </summary>
    Public Sub Imprimir(booVisualizar As Boolean, Optional booSalvarPDF As Boolean = False, Optional strIds As String = "")

        Dim i As Integer = 1

        Try

            '   Se certifica caso tenha problema
            i = 2

            ' Set before any Print so the PrintPage handler starts again at the first row, even if
            ' an earlier job stopped partway through the table.
            booInicio = True

            i = 3
            myFrmRelatorio = New frmRelatorio(prtSelecao)
            myFrmRelatorio.ImprimirSelecionado = True

            i = 4
            myFrmRelatorio.Relatorio = "Impressão de Verbas"

            i = 5
            myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen

            i = 6
            ' Modal call: execution waits here until the user closes the dialog. After that, its
            ' Imprimir and Salvar flags decide whether to continue.
            myFrmRelatorio.ShowDialog()

            i = 7
            If myFrmRelatorio.Imprimir OrElse myFrmRelatorio.Salvar Then

                i = 8
                myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen

                '   Carrega informações
                i = 9
                ' Selects only rows whose arquivo is empty or 'N' and whose id is in the filtered
                ' list, sorted by razao. When FiltraIds returns empty, the clause becomes "in
                ' (NULL)", which matches no row, so the Else branch runs. Money columns are cast
                ' to decimal(18,2).
                strSQL = " select t.id, t.supervisor, t.rca, t.tp_verba, t.razao, cast(t.vl_total_vb as decimal(18,2)) as vl_total_vb, t.banco, t.agencia, t.conta, t.data, " &
                         " t.cod_cli, t.periodo, cast(t.vl_verba as decimal(18,2)) as vl_verba, t.procent, t.cnpj, t.negociacao, t.neg_realizada, t.n_pdido, prod_envolv, t.status, t.motivo, " &
                         " t.dtAcaoSupervisor, t.dtAcaoInternos, t.dtAcaoSistema " &
                         " from   tbl_pedverbas t " &
                         " where  t.arquivo in ('','N') and t.id in (" & If(FiltraIds(strIds) = "", "NULL", FiltraIds(strIds)) & ") order by t.razao ASC "

                i = 10
                dtSQL = Conexao.RetornaDT(strSQL)

                i = 11
                If dtSQL.Rows.Count > 0 Then

                    i = 12
                    ' Shown again, this time non-modally, so it can display progress while the
                    ' PrintPage calls run.
                    myFrmRelatorio.Show()

                    i = 13
                    myFrmRelatorio.QtdRegistros = dtSQL.Rows.Count

                    i = 14
                    myFrmRelatorio.TrataFormStatus(True)

                    i = 15
                    ' A4 portrait, which the 5 to 205 mm line span drawn in PrintPage fits inside.
                    prtSelecao.DefaultPageSettings.PaperSize = AlteraTamanhoPapel(PaperKind.A4)

                    i = 16
                    prtSelecao.DefaultPageSettings.Landscape = False

                    i = 17
                    prtSelecao.PrinterSettings.Copies = myFrmRelatorio.Copias

                    i = 18
                    If myFrmRelatorio.Imprimir Then
                        ' Print runs synchronously, calling prtSelecao_PrintPage once per page
                        ' until that handler sets HasMorePages to False.
                        prtSelecao.Print()
                    End If

                    i = 19
                    If myFrmRelatorio.Salvar Then
                        ' PDF output is left to the dialog. When both print and save were chosen,
                        ' both branches run in the same call.
                        myFrmRelatorio.SalvarPDF(True, False)
                    End If

                    i = 20
                    prtSelecao.Dispose()

                    i = 21
                    myFrmRelatorio.TrataFormStatus(False)

                    i = 22

                Else

                    i = 23
                    xMsgBox.Show("Não existe registro para gerar o relatório !",
                                 xMsgBox.Contexto.Warning,
                                 "Atenção",
                                 xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                    i = 24

                End If

                i = 25

            End If

            i = 26
            ' Reached on the path with rows, on the path with no rows, and when the user closed
            ' the dialog without choosing to print or save.
            myFrmRelatorio.Dispose()

            i = 27

        Catch ex As Exception

            i = 28
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name,
                        "RelVerbas",
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        ex.ToString, "0", True)

            ' myFrmRelatorio is Nothing if the failure happened before the dialog was created.
            If myFrmRelatorio IsNot Nothing Then
                myFrmRelatorio.Dispose()
            End If

            i = 29

        End Try

    End Sub

    ''' <summary>
    ''' Draws one page: a header, a single record, then a footer. lngProximo is Static, so the row
    ''' position survives between the PrintPage calls of one print job.
    ''' </summary>
    Private Sub prtSelecao_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles prtSelecao.PrintPage
        Dim i As Integer = 1
        Dim strStatus As String = ""
        Static lngProximo As Long = 0

        i = 2
        Try
            i = 3
            With e

                i = 4
                If booInicio Then
                    lngProximo = 0
                    booInicio = False
                End If

                i = 5
                ' All coordinates below are millimetres, so x values from 5 to 205 fit within A4's
                ' 210 mm width.
                .Graphics.PageUnit = GraphicsUnit.Millimeter

                '   Mude para True para imprimir em mais de uma folha
                i = 6
                ' The handler assumes more pages until the table runs out. The early Exit Sub
                ' below leaves this value True.
                .HasMorePages = True

                i = 7
                intNumPag += 1

                i = 8
                With .Graphics

                    i = 9
                    ' Every page starts 5 mm from the top. The "Verba" header is drawn at y 6,
                    ' between lines at y 5 and y 10, and the first record starts at y 11.
                    intLin = 5

                    i = 10
                    intLinG = intLin

                    i = 11
                    Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                    i = 12
                    intLin += 1

                    i = 13
                    Mensagem = "Verba"
                    i = 14
                    .DrawString(Mensagem, Fonte8B, Brushes.Black, 8, intLin)
                    i = 15
                    intLin += 4

                    i = 16
                    Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                    i = 17
                    intLinCabecalho = intLin

                    i = 18
                    intLin += 1

                    i = 19
                    ' Each pass draws one record and then leaves the sub while rows remain, so one
                    ' record prints per page. The loop only finishes after the last record.
                    While lngProximo < dtSQL.Rows.Count

                        i = 20
                        myFrmRelatorio.Progresso(lngProximo, "")

                        i = 21
                        ' Item values are joined to the labels through Visual Basic's implicit
                        ' string conversion. Each field line takes 5 mm.
                        Mensagem = "Id : " & dtSQL.Rows(lngProximo).Item("id")

                        i = 22
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 23
                        intLin += 5

                        i = 24
                        Mensagem = "Supervisor : " & dtSQL.Rows(lngProximo).Item("Supervisor")

                        i = 25
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 26
                        intLin += 5

                        i = 27
                        Mensagem = "RCA : " & dtSQL.Rows(lngProximo).Item("RCA")

                        i = 28
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 29
                        intLin += 5

                        i = 30
                        Mensagem = "Tipo de Verba : " & dtSQL.Rows(lngProximo).Item("tp_verba")

                        i = 31
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 32
                        intLin += 5

                        i = 33
                        Mensagem = "Cliente : " & dtSQL.Rows(lngProximo).Item("cod_cli") & " - " & dtSQL.Rows(lngProximo).Item("razao")

                        i = 34
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 35
                        intLin += 5

                        i = 36
                        Mensagem = "CNPJ : " & dtSQL.Rows(lngProximo).Item("cnpj")

                        i = 37
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 38
                        intLin += 5

                        i = 39
                        Mensagem = "Período : " & dtSQL.Rows(lngProximo).Item("periodo")

                        i = 40
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 41
                        intLin += 5

                        i = 42
                        ' Each group of fields is closed by a line, followed by a 2 mm gap before
                        ' the next group.
                        Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)
                        i = 43
                        intLin += 2

                        i = 44
                        ' FormatNumber is given two decimals, a leading zero and digit grouping,
                        ' in the current culture. With en-US settings, 1234.5 prints as "1,234.50"
                        ' and 0.5 as "0.50".
                        Mensagem = "Valor da Compra : " & FormatNumber(dtSQL.Rows(lngProximo).Item("vl_verba"), 2, TriState.True, , TriState.True)

                        i = 45
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 46
                        intLin += 5

                        i = 47
                        Mensagem = "Valor da Verba : " & FormatNumber(dtSQL.Rows(lngProximo).Item("vl_total_vb"), 2, TriState.True, , TriState.True)

                        i = 48
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 49
                        intLin += 5

                        i = 50
                        Mensagem = "Porcentagem : " & dtSQL.Rows(lngProximo).Item("procent")

                        i = 51
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 52
                        intLin += 5

                        i = 53
                        Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)
                        i = 54
                        intLin += 2

                        i = 55
                        Mensagem = "Banco : " & dtSQL.Rows(lngProximo).Item("banco")

                        i = 56
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 57
                        intLin += 5

                        i = 58
                        Mensagem = "Agência : " & dtSQL.Rows(lngProximo).Item("agencia")

                        i = 59
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 60
                        intLin += 5

                        i = 61
                        Mensagem = "Conta : " & dtSQL.Rows(lngProximo).Item("conta")

                        i = 62
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 63
                        intLin += 5

                        i = 64
                        Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)
                        i = 65
                        intLin += 2

                        i = 66
                        Mensagem = "Negociação : " & dtSQL.Rows(lngProximo).Item("negociacao")

                        i = 67
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 68
                        intLin += 5

                        i = 69
                        Mensagem = "Negociação Realizada : " & dtSQL.Rows(lngProximo).Item("neg_realizada")

                        i = 70
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 71
                        intLin += 5

                        i = 72
                        Mensagem = "N.º Pedido : " & dtSQL.Rows(lngProximo).Item("n_pdido")

                        i = 73
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 74
                        intLin += 5

                        i = 75
                        Mensagem = "Produtos : " & dtSQL.Rows(lngProximo).Item("prod_envolv")

                        i = 76
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 77
                        intLin += 5

                        i = 78
                        Mensagem = "Abertura : " & dtSQL.Rows(lngProximo).Item("data")

                        i = 79
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 80
                        intLin += 5

                        i = 81
                        ' Status codes 0 to 4 map to fixed labels. Any other code leaves strStatus
                        ' empty, so only "Status : " is printed.
                        If dtSQL.Rows(lngProximo).Item("status") = 0 Then
                            i = 82
                            strStatus = "Pendente"
                            i = 83
                        ElseIf dtSQL.Rows(lngProximo).Item("status") = 1 Then
                            i = 84
                            strStatus = "Aprovado pelo Supervisor(a)"
                            i = 85
                        ElseIf dtSQL.Rows(lngProximo).Item("status") = 2 Then
                            i = 86
                            strStatus = "Reprovado pelo Supervisor(a)"
                            i = 87
                        ElseIf dtSQL.Rows(lngProximo).Item("status") = 3 Then
                            i = 88
                            strStatus = "Aprovado por usuários internos"
                            i = 89
                        ElseIf dtSQL.Rows(lngProximo).Item("status") = 4 Then
                            i = 90
                            strStatus = "Reprovado por usuários internos"
                            i = 91
                        End If

                        i = 92
                        Mensagem = "Status : " & strStatus

                        i = 93
                        .DrawString(Mensagem, Fonte9, Brushes.Black, 8, intLin)

                        i = 94
                        intLin += 5

                        i = 95
                        ' Closes the record: a bottom line, then vertical borders from the page
                        ' top intLinG down to the current y. After that, the cursor moves to the
                        ' next row.
                        If lngProximo <> dtSQL.Rows.Count Then

                            i = 96
                            Call LinhaHorizontal(TpLinha.Fina, 5, 205, intLin, e)

                            i = 97
                            Call LinhaVertical(TpLinha.Fina, intLinG, intLin, "5,205", e)

                            i = 98
                            lngProximo += 1

                            i = 99
                            ' If rows remain, the footer (assembly version plus a timestamp at x
                            ' 185) is drawn 1 mm below the frame. The sub then returns with
                            ' HasMorePages still True, so the next call prints the next row. With
                            ' 3 rows, pages 1 and 2 leave here and page 3 falls through to the
                            ' final footer.
                            If lngProximo <> dtSQL.Rows.Count Then
                                i = 100
                                intLin += 1
                                i = 101
                                Mensagem = "SybeRix - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
                                i = 102
                                .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)
                                i = 103
                                Mensagem = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
                                i = 104
                                .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)
                                i = 105
                                Exit Sub
                            End If

                            i = 107
                        End If

                        i = 108
                    End While

                    i = 109
                    ' Footer for the last record, drawn 3 mm below the frame.
                    intLin += 3
                    i = 110
                    Mensagem = "SybeRix - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
                    i = 111
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 5, intLin)
                    i = 112
                    ' Date.Now is converted using the current culture's default format, not the
                    ' fixed dd/MM/yyyy pattern used on the earlier pages.
                    Mensagem = Date.Now
                    i = 113
                    .DrawString(Mensagem, Fonte5, Brushes.Black, 185, intLin)

                    i = 114
                End With

                i = 115
                ' Clears the page counter for the next job and tells Print that this page is the
                ' last.
                intNumPag = 0

                i = 116
                booInicio = False

                i = 117
                e.HasMorePages = False

                i = 118
                Cursor.Current = Cursors.Default

                i = 119
            End With

            i = 120

        Catch ex As Exception
            i = 121
            ' On any drawing or data error, the job ends at once so that Print returns. The error
            ' is reported, and the page and row state is cleared.
            e.HasMorePages = False

            i = 122
            Cursor.Current = Cursors.Default

            i = 123
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name,
                        "RelVerbas",
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        ex.ToString, "0", True)

            i = 124
            booInicio = True
            i = 125
            dtRow = Nothing
            i = 126
            intNumPag = 0
            i = 127
            lngRow = 0
            i = 128
            booInicio = False
            i = 129
            e.HasMorePages = False
            i = 130
            Cursor.Current = Cursors.Default

            i = 131
        End Try

    End Sub

End Class
