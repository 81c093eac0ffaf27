' Prints or saves as PDF one contract page per selected row of tbl_pedverbas, each page built from
' fixed clause text and that row's client, bank and amount values. Imprimir cleans the id list,
' loads the rows into dtSQL and either prints straight to PDF or shows frmRelatorio to let the
' user choose printing and/or saving. Each page is drawn by the PrintDocument's PrintPage handler,
' which draws a single row and asks for another page until all rows are used. Page counters and
' the start flag live in fields and a Static local, so booInicio must be True before a run begins.
Imports System.Drawing.Printing
Imports System.IO
Public Class RelVerbasImprime

    ''' <summary>
    ''' Counts pages drawn in the current run; PrintPage adds one per page and sets it back to 0
    ''' when the last page is done or an error is caught.
    ''' </summary>
    Dim intNumPag As Integer = 0
    ''' <summary>
    ''' Start-of-run flag: while True, the next PrintPage call resets its row counter to 0 and then
    ''' clears the flag. Imprimir sets it to True before each run.
    ''' </summary>
    Dim booInicio As Boolean = True
    Dim Conexao As New Conexao
    Dim Mensagem As String = ""
    Dim strSQL As String = ""
    Dim intFicha As Integer = 0
    ''' <summary>
    ''' Vertical positions in millimeters on the page: intLin is the running line, intLinG is the
    ''' top rule where the page frame starts, intLinCabecalho is the position just below the title.
    ''' </summary>
    Dim intLin As Integer = 0, intLinG As Integer = 0, intLinCabecalho As Integer = 0, intCol As Integer = 0
    Dim booSair As Boolean
    Dim dtRow As DataRow = Nothing
    Dim lngRow As Long = 0
    Dim drdDS As DataSet
    ''' <summary>
    ''' Rows for the contracts, filled by Imprimir and read row by row in PrintPage. It must hold
    ''' data before any page is drawn.
    ''' </summary>
    Public Property dtSQL As DataTable
    ''' <summary>
    ''' Report form built around prtSelecao. It collects the user's choices (print, save, copies)
    ''' and shows progress. It is created and disposed within each Imprimir call.
    ''' </summary>
    Dim myFrmRelatorio As frmRelatorio
    ''' <summary>
    ''' Shared by all instances, so each new instance disposes the logo loaded earlier before it
    ''' tries to reload it.
    ''' </summary>
    Public Shared imgLogo As Image
    ''' <summary>
    ''' Declared WithEvents so that prtSelecao_PrintPage runs for every page that Print produces.
    ''' </summary>
    Private WithEvents prtSelecao As New System.Drawing.Printing.PrintDocument
    Public Sub New()

        ' Resets the output and pagination state so a new instance starts with no rows read and no
        ' pages counted.
        Mensagem = ""
        strSQL = ""
        booInicio = True
        intNumPag = 0
        intLin = 0
        intLinG = 0
        intCol = 0
        dtRow = Nothing
        lngRow = 0
        If imgLogo IsNot Nothing Then imgLogo.Dispose()
        imgLogo = Nothing
        ' The logo is optional. It is read from Logo.bmp in the application's startup folder, and
        ' pages are drawn without it if the file is absent or too large.
        Dim logoPath As String = Application.StartupPath + "\Logo.bmp"
        If File.Exists(logoPath) Then
            Dim b() As Byte = File.ReadAllBytes(logoPath)
            ' Only files up to 256 * 1024 = 262144 bytes are loaded. A 300 KB file leaves imgLogo
            ' as Nothing.
            If b.Length <= 256 * 1024 Then
                ' The bytes are read into memory first, so the file is not held open. The
                ' MemoryStream is left open because GDI+ images loaded from a stream read from it
                ' for their lifetime.
                imgLogo = Image.FromStream(New MemoryStream(b))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a comma-separated id list into one that holds only whole numbers. Each piece is
    ''' trimmed of spaces and single quotes and then parsed as a Long. Pieces that fail to parse are
    ''' dropped. For example, " '12', abc, 7" becomes "12,7". A Nothing or empty input gives "".
    ''' </summary>
    Private Function FiltraIds(strIds As String) As String
        Dim lstIds As New List(Of String)
        For Each strId As String In If(strIds, "").Split(","c)
            Dim lngId As Long
            ' Adding lngId.ToString, not the raw piece, means only the digits and optional minus
            ' sign of the parsed number reach the result. For example, "'007'" becomes "7".
            If Long.TryParse(strId.Trim.Trim("'"c), lngId) Then lstIds.Add(lngId.ToString)
        Next
        Return String.Join(",", lstIds)
    End Function

    ''' <summary>
    ''' Entry point. With booSalvarPDF it renders the selected rows straight to PDF with no dialog.
    ''' Otherwise it shows the report form and prints and/or saves depending on the user's choice.
    ''' strIds is the comma-separated list of tbl_pedverbas ids to include.
    ''' </summary>
    Public Sub Imprimir(Optional booSalvarPDF As Boolean = False, Optional strIds As String = "")
        Try

            ' Makes the first PrintPage of this run restart at row 0.
            booInicio = True
            Dim strIdsFiltrados As String = FiltraIds(strIds)
            ' An empty list would leave "in ()", which is invalid SQL. "in (NULL)" is valid and
            ' matches no row, so the query returns an empty table instead.
            If strIdsFiltrados = "" Then strIdsFiltrados = "NULL"

            ' The form is given the same PrintDocument, so its print and PDF actions draw the
            ' pages through prtSelecao_PrintPage.
            myFrmRelatorio = New frmRelatorio(prtSelecao)
            If booSalvarPDF Then
                myFrmRelatorio.lblRelatorio.Text = "Contrato"
                ' Selects the given ids whose arquivo is '' or 'N', oldest first by t.data. This
                ' order is the page order. Both amount columns are cast to decimal(18,2) so
                ' FormatNumber gets two-decimal values.
                Me.strSQL = " select t.id, t.supervisor, t.rca, t.tp_verba, t.razao, cast(t.vl_total_vb as decimal(18,2)) as vl_total_vb, " &
                  "t.banco, t.agencia, t.conta, t.data,  t.cod_cli, t.periodo, cast(t.vl_verba as decimal(18,2)) as vl_verba, t.procent, " &
                  "t.cnpj, t.negociacao, t.neg_realizada, t.n_pdido, prod_envolv, " &
                  "t.status, t.motivo,  t.dtAcaoSupervisor, t.dtAcaoInternos, t.dtAcaoSistema, " &
                  "t.inscricao, t.NomeRep, t.RGRep, t.CPFRep  " &
                  "from   tbl_pedverbas t  where  t.arquivo in ('','N') and t.id in (" & strIdsFiltrados & ") order by t.data ASC "
                Me.dtSQL = Conexao.RetornaDT(strSQL)
                ' Unchecks the form's option to open the document, then saves the PDF with both
                ' flags False, so this path runs without user interaction.
                myFrmRelatorio.chAbrirDocumento.Checked = False
                myFrmRelatorio.SalvarPDF(False, False)
            Else

                ' Interactive path: the modal dialog returns once the user has chosen the print
                ' and/or save options or closed the form.
                myFrmRelatorio.Relatorio = "Impressão de Verbas"
                myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen
                myFrmRelatorio.ShowDialog()
                ' If neither option was chosen, nothing is queried or drawn, and the form is just
                ' disposed below.
                If myFrmRelatorio.Imprimir OrElse myFrmRelatorio.Salvar Then


                    myFrmRelatorio.StartPosition = FormStartPosition.CenterScreen
                    Me.strSQL = " select t.id, t.supervisor, t.rca, t.tp_verba, t.razao, cast(t.vl_total_vb as decimal(18,2)) as vl_total_vb, " &
                      "t.banco, t.agencia, t.conta, t.data,  t.cod_cli, t.periodo, cast(t.vl_verba as decimal(18,2)) as vl_verba, t.procent, " &
                      "t.cnpj, t.negociacao, t.neg_realizada, t.n_pdido, prod_envolv, " &
                      "t.status, t.motivo,  t.dtAcaoSupervisor, t.dtAcaoInternos, t.dtAcaoSistema, " &
                      "t.inscricao, t.NomeRep, t.RGRep, t.CPFRep  " &
                      "from   tbl_pedverbas t  where  t.arquivo in ('','N') and t.id in (" & strIdsFiltrados & ") order by t.data ASC "
                    ' The query is the same as in the PDF path, run only after the user has
                    ' confirmed.
                    Me.dtSQL = Conexao.RetornaDT(strSQL)
                    ' An empty result shows a warning instead of starting a print job with no
                    ' pages.
                    If dtSQL.Rows.Count > 0 Then
                        myFrmRelatorio.Show()
                        ' Tells the form how many records to expect. PrintPage reports progress
                        ' through myFrmRelatorio.Progresso as it moves through the rows.
                        myFrmRelatorio.QtdRegistros = dtSQL.Rows.Count
                        myFrmRelatorio.TrataFormStatus(True)
                        ' The layout is in millimeters for portrait A4 (about 210 x 297 mm). The
                        ' fixed positions at 260 to 281 mm used in PrintPage depend on this page
                        ' height.
                        prtSelecao.DefaultPageSettings.PaperSize = AlteraTamanhoPapel(PaperKind.A4)
                        prtSelecao.DefaultPageSettings.Landscape = False
                        prtSelecao.PrinterSettings.Copies = myFrmRelatorio.Copias
                        If myFrmRelatorio.Imprimir Then
                            ' Print raises PrintPage once per page until HasMorePages is False, so
                            ' it returns only after all rows are drawn.
                            prtSelecao.Print()
                        End If
                        If myFrmRelatorio.Salvar Then
                            ' Runs after the print job when both options are chosen, using the
                            ' same PrintDocument.
                            myFrmRelatorio.SalvarPDF(True, False)
                        End If
                        ' Disposes the PrintDocument once the run is over. This instance cannot
                        ' print again after that.
                        prtSelecao.Dispose()
                        myFrmRelatorio.TrataFormStatus(False)
                    Else
                        xMsgBox.Show("Não existe registro para gerar o relatório !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    End If
                End If
            End If
            ' The form belongs to this call, so it is disposed on every path that completes
            ' normally.
            myFrmRelatorio.Dispose()
        Catch ex As Exception
            ' On any exception the form is still disposed if it was created, and the error is
            ' reported through xError together with the exception text.
            If myFrmRelatorio IsNot Nothing Then myFrmRelatorio.Dispose()
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "prtPaginaInteira", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, "0", True)
        End Try
    End Sub


    ''' <summary>
    ''' Draws one contract per page: the title and logo, a left column with supplier, client, bank,
    ''' representative, object and first clause, and a right column with clauses two to six and
    ''' signatures. It then sets HasMorePages to True while rows remain. iCont carries the row index
    ''' from one page to the next.
    ''' </summary>
    Private Sub prtSelecao_PrintPage(sender As Object, e As PrintPageEventArgs) Handles prtSelecao.PrintPage
        Dim strLinha As String = ""
        ' Static keeps the row index between the PrintPage calls of this instance. It is set back
        ' to 0 only when booInicio is True.
        Static iCont As Long = 0

        Try
            With e
                If booInicio = True Then
                    iCont = 0
                    booInicio = False
                End If

                ' Every coordinate below is in millimeters. For example, x 7 and 110 are the left
                ' and right column edges, and y 280 is the bottom frame line.
                .Graphics.PageUnit = GraphicsUnit.Millimeter
                ' Assume more pages by default. It is set to False only after the loop runs out of
                ' rows or on error.
                .HasMorePages = True
                intNumPag += 1
                With .Graphics

                    ' Header positions: the rule at 5 mm, then intLin becomes 10, then 8 for the
                    ' title, then 17 below it, then 18. y = 18 + 15 = 33, which is where both
                    ' columns start.
                    intLin = 5
                    intLinG = intLin
                    'linha de cima
                    CFGRelatorios.LinhaHorizontal(CFGRelatorios.TpLinha.Fina, 5, 200, intLin, e)
                    intLin += 5

                    ' logo e titulo
                    If imgLogo IsNot Nothing Then .DrawImage(imgLogo, 8, 8, 20, 15)
                    ' The title is drawn 2 mm higher, at 8 mm, so it lines up with the logo drawn
                    ' at (8, 8) with size 20 x 15 mm.
                    intLin -= 2
                    Mensagem = "CONTRATO DE FORNECIMENTO DE VERBAS"
                    .DrawString(Mensagem, CFGRelatorios.Fonte14B, Brushes.Black, 50, CSng(intLin))
                    intLin += 9
                    intLinCabecalho = intLin
                    intLin += 1
                    Dim x As Integer
                    Dim x1 As Integer
                    Dim y As Integer
                    ' x is the left column edge and x1 the right column edge. y records the top of
                    ' the body so the right column can restart at the same height.
                    x = 7
                    x1 = 110
                    y = intLin + 15

                    ' Each pass draws one row's whole contract. The pass exits the Sub early while
                    ' rows remain, so in practice the loop body runs once per page.
                    While iCont < dtSQL.Rows.Count

                        ' Reports the current row index to the form's progress display before
                        ' drawing.
                        myFrmRelatorio.Progresso(iCont, "")

                        ' The first row on each page starts at 18 + 15 = 33 mm, which equals y.
                        intLin += 15
                        Dim strNomeFornecedor As String = ""
                        Dim strFornecedorLinha1 As String = ""
                        Dim strFornecedorLinha2 As String = ""
                        Dim strLocalAssinatura As String = ""
                        Dim strCnpjFornecedor As String = ""

                        ' The supplier block printed in the header and signature is chosen by
                        ' whether SVNS.dll exists in the startup folder. All five texts switch
                        ' together.
                        If File.Exists(Application.StartupPath & "\SVNS.dll") Then
                            strNomeFornecedor = "Fornecedora Alfa Comércio Ltda."
                            strFornecedorLinha1 = "00.000.000/0001-00, I.E: 000000000, End.: Rod. Exemplo "
                            strFornecedorLinha2 = "S/N, Centro - Cidade Exemplo - MT - CEP: 00000-000"
                            strLocalAssinatura = " Cidade Exemplo "
                            strCnpjFornecedor = " 00.000.000/0001-00 "

                        Else
                            strNomeFornecedor = "Fornecedora Beta Comércio Ltda."
                            strFornecedorLinha1 = " 11.111.111-0001-11, e IE: 11111111, End.: Rua 01, esq. c/ 02, "
                            strFornecedorLinha2 = " Qd. 01 Lt. 01 - Polo Exemplo - CEP: 00.000-000 "
                            strLocalAssinatura = " Cidade Modelo "
                            strCnpjFornecedor = " 11.111.111-0001-11 "

                        End If


                        Mensagem = "FORNECEDOR: " & strNomeFornecedor & ", empresa "
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "com  personalidade  jurídica  de  direito  privado,  inscrita  no  CNPJ:"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = strFornecedorLinha1
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = strFornecedorLinha2
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 15
                        Mensagem = "CLIENTE ACORDANTE: "
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 5
                        ' The company name is wrapped at 55 characters per line, up to three
                        ' lines. For example, a 130-character "RAZÃO: ..." prints characters 1–55,
                        ' 56–110 and 111–130. Characters past 165 are not printed.
                        Dim Razao As String = "RAZÃO: " & dtSQL.Rows(iCont)("razao").ToString.Trim
                        ' Only the first two branches move intLin down inside the block. The
                        ' shared step after the If always adds one more 5 mm line.
                        If Razao.Length > 55 Then
                            Mensagem = Mid(Razao, 1, 55)
                            .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                            intLin += 5
                            Mensagem = Mid(Razao, 56, 55)
                            .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                            intLin += 5
                            ' A third line is drawn only when the text is longer than 110
                            ' characters.
                            If Razao.Length > 110 Then
                                Mensagem = Mid(Razao, 111, 55)
                                .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                            End If

                        Else
                            Mensagem = Razao
                            .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        End If
                        ' Moves past the last name line in either branch before the CNPJ line.
                        intLin += 5
                        Mensagem = "CNPJ: " & dtSQL.Rows(iCont)("cnpj")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "INSC. ESTADUAL: " & dtSQL.Rows(iCont)("Inscricao")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "COD. CLIENTE: " & dtSQL.Rows(iCont)("cod_cli")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 10
                        Mensagem = "DADOS BANCÁRIOS"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "BANCO: " & dtSQL.Rows(iCont)("banco")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "AGÊNCIA: " & dtSQL.Rows(iCont)("agencia")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        ' CONTA is drawn on the same line as AGÊNCIA, offset 32 mm to the right,
                        ' so intLin is not moved between them.
                        Mensagem = "CONTA: " & dtSQL.Rows(iCont)("conta")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x + 32, intLin)
                        intLin += 10
                        Mensagem = "REPRESENTANTE LEGAL (CLIENTE): "
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 8
                        Mensagem = "Nome: " & dtSQL.Rows(iCont)("NomeRep")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 8
                        Mensagem = "RG: " & dtSQL.Rows(iCont)("RGRep") & " | CPF: " & dtSQL.Rows(iCont)("CPFRep")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x, intLin)
                        intLin += 10

                        Mensagem = "As partes resolvem, nesta data e de comum acordo, ajustar o pretente"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "contrato de parceria comercial objetivando principalmente a fidelização e"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "o incremento das vendas."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "O contrato será regido pelas cláusulas e condições dispostas a seguir:"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 15

                        Mensagem = "OBJETIVO"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "Os valores estabelecidos neste contrato visam o incremento das vendas"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "e fidelização, e serão usados na divulgação dos produtos e campanhas"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        Mensagem = "promocionais"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 15


                        Mensagem = "CLÁUSULA PRIMEIRA - DA REMUNERAÇÃO"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x, intLin)
                        intLin += 5
                        ' FormatNumber gives two decimals, a leading zero and grouped digits in
                        ' the current culture. For example, 1234.5 becomes "1.234,50" under pt-BR.
                        Mensagem = "O fornecedor se compromete a integralizar verba, no valor de R$ " & FormatNumber(dtSQL.Rows(iCont)("vl_total_vb"), 2, TriState.True, TriState.UseDefault, TriState.True)
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5
                        ' The amount in words is built from the formatted string and put in
                        ' parentheses.
                        Dim strNumero As String = "(" & NumeroToExtenso(FormatNumber(dtSQL.Rows(iCont)("vl_total_vb"), 2, TriState.True, TriState.UseDefault, TriState.True)) & ")"
                        ' The amount in words in the left column wraps at 60 characters, up to
                        ' three lines. For example, a 75-character text prints characters 1–60 and
                        ' then 61–75.
                        If strNumero.Length > 60 Then
                            Mensagem = Mid(strNumero, 1, 60)
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, intLin)
                            intLin += 5
                            Mensagem = Mid(strNumero, 61, 60)
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, intLin)
                            intLin += 5
                            If strNumero.Length > 120 Then
                                Mensagem = Mid(strNumero, 121, 60)
                                .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, intLin)
                                intLin += 5
                            End If
                        Else
                            Mensagem = strNumero
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, intLin)
                            intLin += 5
                        End If

                        Mensagem = "calculados sobre os valores de venda líquida, descontadas as devoluções."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x, intLin)
                        intLin += 5

                        ' The left signature block is placed at fixed heights of 260, 265 and 270
                        ' mm, whatever intLin is, so it lines up with the right-hand block at the
                        ' same heights.
                        Mensagem = "____________________________________________"
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, 260)
                        intLin += 5
                        Mensagem = dtSQL.Rows(iCont)("razao").ToString.Trim
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, 265)
                        Mensagem = "CNPJ: " & dtSQL.Rows(iCont)("cnpj")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x, 270)
                        intLin += 3
                        intLin += 10

                        ' Moves back up to y (33 mm) so the right column's clauses start level
                        ' with the left column's top.
                        intLin = y
                        Mensagem = "CLÁUSULA SEGUNDA - VALIDADE"
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "O presente acordo comercial terá validade no período de"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        ' ProperCase capitalizes each word of the period. For example, "JANEIRO A
                        ' MARCO" becomes "Janeiro A Marco".
                        Mensagem = StrConv(dtSQL.Rows(iCont)("periodo"), VbStrConv.ProperCase)
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x1, intLin)
                        intLin += 10

                        Mensagem = "CLÁUSULA TERCEIRA - DA FORMA DE PAGAMENTO"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "O pagamento efetuado pelo fornecedor ao cliente acordante sera"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "efetivado através de depósito em contra"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 10

                        Mensagem = "CLÁUSULA QUARTA - DO PRAZO DE PAGAMENTO"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "O prazo para pagamento do contrato até dia 30 do mês"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "subsequente ao da assinatura do contrato."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 10

                        Mensagem = "CLÁUSULA QUINTA - DA META DE COMPRA"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "Fica estipulado o valor mínimo de compra para direito"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "a verba  estipulado na cláusula primeira o valor de: R$ " & FormatNumber(dtSQL.Rows(iCont)("vl_verba"), 2, TriState.True, TriState.UseDefault, TriState.True)
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        ' The right column is narrower, so its amount in words wraps at 52
                        ' characters instead of 60, again up to three lines. For example, a
                        ' 110-character text prints characters 1–52, 53–104 and 105–110.
                        strNumero = "(" & NumeroToExtenso(FormatNumber(dtSQL.Rows(iCont)("vl_verba"), 2, TriState.True, TriState.UseDefault, TriState.True)) & ")"
                        If strNumero.Length > 52 Then
                            Mensagem = Mid(strNumero, 1, 52)
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, intLin)
                            intLin += 5
                            Mensagem = Mid(strNumero, 53, 52)
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, intLin)
                            intLin += 5
                            If strNumero.Length > 104 Then
                                Mensagem = Mid(strNumero, 105, 52)
                                .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, intLin)
                                intLin += 5
                            End If
                        Else
                            Mensagem = strNumero
                            .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, intLin)
                            intLin += 5
                        End If
                        Mensagem = "N° Pedido(s): " & dtSQL.Rows(iCont)("n_pdido")
                        .DrawString(Mensagem, CFGRelatorios.Fonte9, Brushes.Black, x1, intLin)
                        intLin += 10

                        Mensagem = "CLÁUSULA SEXTA - CONDIÇÕES GERAIS"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8B, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "PARÁGRAFO PRIMEIRO - Todos os pagamentos relativos a"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "verbas, descontos ou que possuem qualquer outra finalidade,"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "EM CASO DE REDE, devem ser nominais a cada loja."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 20

                        Mensagem = "Fica eleito o foro de Cidade Modelo - GO para dirimir"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "quaisquer dúvidas ou controvérsias oriundas do presente instrumento."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "E, por estarem justos e contratados assinam o"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "o presente instrumento, na presença das testemunhas abaixo"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)
                        intLin += 5
                        Mensagem = "para que produzar seus deviso efeitos, em duas via de igual teor."
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, intLin)


                        ' The place and date line and the supplier signature are placed at fixed
                        ' heights (230, then 260 to 270 mm), mirroring the client signature in the
                        ' left column.
                        Mensagem = strLocalAssinatura & ": _____/_____/__________"
                        .DrawString(Mensagem, CFGRelatorios.Fonte8, Brushes.Black, x1, 230)
                        Mensagem = "____________________________________________"
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, 260)
                        Mensagem = strNomeFornecedor
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, 265)
                        Mensagem = strCnpjFornecedor
                        .DrawString(Mensagem, CFGRelatorios.Fonte9B, Brushes.Black, x1, 270)


                        If iCont <> Me.dtSQL.Rows.Count Then

                            ' Closes the page frame: a horizontal rule at 280 mm, plus vertical
                            ' rules from the top rule at intLinG down to 280 mm, at the positions
                            ' given in "5,200".
                            CFGRelatorios.LinhaHorizontal(CFGRelatorios.TpLinha.Fina, 5, 200, 280, e)
                            CFGRelatorios.LinhaVertical(CFGRelatorios.TpLinha.Fina, intLinG, 280, "5,200", e)
                            ' Moves on to the next row. The value is kept for the next PrintPage
                            ' call through the Static declaration.
                            iCont += 1

                            ' If rows remain, this page gets its footer and the Sub exits with
                            ' HasMorePages still True, which causes another PrintPage call for the
                            ' next row.
                            If iCont <> Me.dtSQL.Rows.Count Then


                                intLin += 1
                                ' The footer sits just below the frame at 281 mm and holds the
                                ' assembly version on the left and the current time on the right
                                ' at 182 mm.
                                Mensagem = "Sistemas Exemplo - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version().ToString
                                .DrawString(Mensagem, CFGRelatorios.Fonte5, Brushes.Black, 5, CSng(281))
                                Mensagem = Format(Date.Now, "dd/MM/yyyy HH:mm:ss")
                                .DrawString(Mensagem, CFGRelatorios.Fonte5, Brushes.Black, 182, CSng(281))

                                Exit Sub



                            End If
                        End If
                    End While
                    ' Reached once iCont equals the row count, that is, after the last contract.
                    ' This page gets the same footer before pagination ends.
                    intLin += 3
                    Mensagem = "Sistemas Exemplo - Versão : " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version().ToString
                    .DrawString(Mensagem, CFGRelatorios.Fonte5, Brushes.Black, 5, CSng(281))
                    Mensagem = Date.Now
                    .DrawString(Mensagem, CFGRelatorios.Fonte5, Brushes.Black, 182, CSng(281))
                End With
                ' Clears the page count and ends the job. The next run still needs Imprimir to set
                ' booInicio back to True so the row counter resets.
                intNumPag = 0
                booInicio = False
                e.HasMorePages = False
                ' Restores the default cursor once drawing has finished.
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            End With

        Catch ex As Exception
            ' On error the document stops asking for pages so the print job can finish, and the
            ' cursor is restored before the error is reported through xError.
            e.HasMorePages = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "frmClientesSeleciona", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, "0", True)
            ' Clears the row and page state after the error. booInicio is left False, so
            ' Imprimir's reset is what restarts the row counter on the next run.
            booInicio = True
            dtRow = Nothing
            intNumPag = 0
            lngRow = 0
            booInicio = False
            e.HasMorePages = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        End Try
    End Sub
End Class
