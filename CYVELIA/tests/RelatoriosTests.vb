Imports PdfSharp.Pdf.IO

''' <summary>The reports: their pages drawn on the PrintDocument and saved as PDF through frmRelatorio.</summary>
Public Class RelatoriosTests

    Private Shared Function Paginas(arquivo As String) As Integer
        ' Opened in Import mode only to count pages.
        Using pdf = PdfReader.Open(arquivo, PdfDocumentOpenMode.Import)
            Return pdf.PageCount
        End Using
    End Function

    <Fact>
    Public Sub ListaDeCreditoLongaContinuaNaSegundaPagina()
        Ui.ResetDb()
        Ui.Run(Sub()
                   Ui.Responder()
                   ' Lists every Credito column except id, so the insert-select copies rows while
                   ' the ids are assigned anew.
                   Dim colunas As String = Ui.Sql("select group_concat(column_name order by ordinal_position) from information_schema.columns where table_schema = 'BANCO_BD' and table_name = 'Credito' and column_name <> 'id'").Rows(0)(0)
                   For i As Integer = 1 To 4
                       ' Four doublings of the 6 seeded rows give 6 × 16 = 96, enough to spill
                       ' past one page.
                       Call New Conexao().Executa("insert into Credito (" & colunas & ") select " & colunas & " from Credito")
                   Next
                   Dim dt As DataTable = Ui.Sql("select * from Credito")
                   Dim arquivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "lista" & Now.Ticks & ".pdf")
                   Dim impressora As String = IO.Path.Combine(Ui.Stubs, "printer")
                   Dim impressos As Integer = IO.Directory.GetFiles(impressora, "*.pdf").Length
                   Dim tm As New Timer With {.Interval = 50}
                   AddHandler tm.Tick, Sub()
                                           ' Matches only a visible modal report dialog.
                                           Dim r = Application.OpenForms.OfType(Of frmRelatorio)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                           If r Is Nothing OrElse r.ArquivoPDF <> "" Then Return
                                           ' Printing and saving are both on, so one run yields
                                           ' the PDF file and a printer job.
                                           r.chImprimir.Checked = True
                                           r.chSalvar.Checked = True
                                           r.chAbrirDocumento.Checked = False
                                           r.ArquivoPDF = arquivo
                                           r.btnOk.PerformClick()
                                       End Sub
                   tm.Start()
                   Call New RelCreditoLista().Imprimir(dt)
                   tm.Dispose()
                   Assert.Equal(96, dt.Rows.Count)
                   Assert.True(Paginas(arquivo) >= 2)
                   IO.File.Delete(arquivo)
                   ' Printer output can arrive late, so the test waits up to 30 s for a new PDF in
                   ' that folder.
                   Assert.True(Ui.Aguardar(Function() IO.Directory.GetFiles(impressora, "*.pdf").Length > impressos, 30000), "nothing reached the printer")
               End Sub)
        ' The reset removes the duplicated rows.
        Ui.ResetDb()
    End Sub

    <Fact>
    Public Sub ContratoSaiUmaPaginaPorVerbaSemDialogo()
        Ui.Run(Sub()
                   Ui.Responder()
                   Dim pasta As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                   Dim antes = IO.Directory.GetFiles(pasta, "*.pdf")
                   ' The call runs without the report dialog and saves into My Documents, one page
                   ' per verba, so "1,2" gives two pages.
                   Call New RelVerbasImprime().Imprimir(True, "1,2")
                   Dim novo As String = IO.Directory.GetFiles(pasta, "*.pdf").Except(antes).Single()
                   Assert.Equal(2, Paginas(novo))
                   IO.File.Delete(novo)
               End Sub)
    End Sub
End Class
