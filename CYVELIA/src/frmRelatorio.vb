Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

''' <summary>
''' Options dialog and progress window of the reports. Shown with ShowDialog it asks whether to
''' print and/or save as PDF and how many copies (read back through Imprimir, Salvar and Copias);
''' shown again with Show it follows the job (TrataFormStatus, Progresso). SalvarPDF writes the
''' pages of the report's PrintDocument to a PDF file.
''' </summary>
Public Class frmRelatorio

    Private ReadOnly mDocumento As PrintDocument
    Private ReadOnly mPaginas As New ControladorPaginas

    Public Property ImprimirSelecionado As Boolean
    Public Property QtdRegistros As Integer
    Public Property Imprimir As Boolean
    Public Property Salvar As Boolean
    Public Property Copias As Short = 1
    ''' <summary>
    ''' Path of the PDF. SalvarPDF asks for it only while it is empty; without the dialog an empty
    ''' path becomes "title_yyyyMMdd_HHmmss.pdf" in the user's documents folder.
    ''' </summary>
    Public Property ArquivoPDF As String = ""

    Public Property Relatorio As String
        Get
            Return lblRelatorio.Text
        End Get
        Set(value As String)
            lblRelatorio.Text = value
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Every Print of doc goes through ControladorPaginas from here on, so the pages printed are
    ''' kept and SalvarPDF reuses them instead of running the report a second time.
    ''' </summary>
    Public Sub New(doc As PrintDocument)
        InitializeComponent()
        mDocumento = doc
        mPaginas.Impressora = doc.PrintController
        doc.PrintController = mPaginas
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Imprimir = chImprimir.Checked
        Salvar = chSalvar.Checked
        Copias = CShort(nudCopias.Value)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Imprimir = False
        Salvar = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' True turns the window into the progress window (options locked, bar from 0 to
    ''' QtdRegistros); False gives the options back.
    ''' </summary>
    Public Sub TrataFormStatus(booProcessando As Boolean)
        grpOpcoes.Enabled = Not booProcessando
        btnOk.Enabled = Not booProcessando
        btnCancelar.Enabled = Not booProcessando
        lblProgresso.Visible = booProcessando
        pbProgresso.Visible = booProcessando
        pbProgresso.Maximum = Math.Max(QtdRegistros, 1)
        pbProgresso.Value = 0
        lblProgresso.Text = ""
        Cursor.Current = If(booProcessando, Cursors.WaitCursor, Cursors.Default)
        If Me.Visible Then Me.Refresh()
    End Sub

    ''' <summary>
    ''' registro is the zero-based index of the row being drawn.
    ''' </summary>
    Public Sub Progresso(registro As Long, texto As String)
        pbProgresso.Value = CInt(Math.Min(registro + 1, pbProgresso.Maximum))
        lblProgresso.Text = If(String.IsNullOrEmpty(texto), "Registro " & (registro + 1) & " de " & QtdRegistros, texto)
        If Me.Visible Then Me.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the document's pages to ArquivoPDF, one PDF page per printed page: the pages of the
    ''' Print just made, or else the document is run here without a printer. booDialogo asks for the
    ''' path with the save dialog, booMensagem tells the user where the file went, and
    ''' chAbrirDocumento opens it.
    ''' </summary>
    Public Sub SalvarPDF(booDialogo As Boolean, booMensagem As Boolean)
        Try
            If booDialogo AndAlso ArquivoPDF = "" Then
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                SaveFileDialog1.FileName = NomeArquivo()
                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                ArquivoPDF = SaveFileDialog1.FileName
            ElseIf ArquivoPDF = "" Then
                ArquivoPDF = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), NomeArquivo())
            End If

            If mPaginas.Paginas.Count = 0 Then
                Dim ctlImpressora As PrintController = mPaginas.Impressora
                mPaginas.Impressora = Nothing
                Try
                    mDocumento.Print()
                Finally
                    mPaginas.Impressora = ctlImpressora
                End Try
            End If

            Using pdf As New PdfDocument
                pdf.Info.Title = lblRelatorio.Text
                For Each pg As KeyValuePair(Of Size, Byte()) In mPaginas.Paginas
                    Dim pagina As PdfPage = pdf.AddPage()
                    pagina.Width = XUnit.FromInch(pg.Key.Width / 100)
                    pagina.Height = XUnit.FromInch(pg.Key.Height / 100)
                    Using xg As XGraphics = XGraphics.FromPdfPage(pagina)
                        xg.DrawImage(XImage.FromStream(New MemoryStream(pg.Value)), 0, 0, pagina.Width.Point, pagina.Height.Point)
                    End Using
                Next
                pdf.Save(ArquivoPDF)
            End Using

            If booMensagem Then
                xMsgBox.Show("Relatório salvo em " & ArquivoPDF, xMsgBox.Contexto.Informations, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            End If
            If chAbrirDocumento.Checked Then
                Process.Start("xdg-open", "'" & ArquivoPDF.Replace("'", "'\''") & "'")
            End If

        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, "0", True)
        End Try
    End Sub

    Private Function NomeArquivo() As String
        Dim strNome As String = If(lblRelatorio.Text.Trim = "", "Relatorio", lblRelatorio.Text.Trim)
        For Each c As Char In Path.GetInvalidFileNameChars()
            strNome = strNome.Replace(c, "_"c)
        Next
        Return strNome & "_" & Format(Date.Now, "yyyyMMdd_HHmmss") & ".pdf"
    End Function

    ''' <summary>
    ''' Draws each page the document asks for on a bitmap of the paper's size and keeps it as PNG
    ''' (Paginas: size in hundredths of an inch, image); with Impressora (the document's own
    ''' controller) set, the same bitmap is what goes to the printer. Under Mono, libgdiplus draws
    ''' text in world units whatever PageUnit the report sets (Millimeter) and sizes fonts at the
    ''' display's dpi; the bitmap is therefore given 25.4 dpi (1 mm = 1 unit) and scaled up, and
    ''' while the pages are drawn the CFGRelatorios fonts are swapped for copies shrunk by
    ''' 25.4 / display dpi, then put back.
    ''' </summary>
    Private Class ControladorPaginas
        Inherits PrintController

        Private Const DPI As Single = 300
        Private Shared ReadOnly booMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Public Impressora As PrintController
        Public ReadOnly Paginas As New List(Of KeyValuePair(Of Size, Byte()))
        Private ReadOnly mFontes As New Dictionary(Of FieldInfo, Font)
        Private mBitmap As Bitmap
        Private mGraphics As Graphics
        Private mGraphicsImpressora As Graphics

        Public Overrides Sub OnStartPrint(document As PrintDocument, e As PrintEventArgs)
            Paginas.Clear()
            If booMono Then TrocaFontes()
            If Impressora IsNot Nothing Then Impressora.OnStartPrint(document, e)
        End Sub

        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            If Impressora IsNot Nothing Then mGraphicsImpressora = Impressora.OnStartPage(document, e)
            mBitmap = New Bitmap(CInt(e.PageBounds.Width * DPI / 100), CInt(e.PageBounds.Height * DPI / 100), PixelFormat.Format24bppRgb)
            mBitmap.SetResolution(If(booMono, 25.4F, DPI), If(booMono, 25.4F, DPI))
            mGraphics = Graphics.FromImage(mBitmap)
            mGraphics.Clear(Color.White)
            If booMono Then mGraphics.ScaleTransform(DPI / 25.4F, DPI / 25.4F)
            Return mGraphics
        End Function

        Public Overrides Sub OnEndPage(document As PrintDocument, e As PrintPageEventArgs)
            mGraphics.Dispose()
            Using ms As New MemoryStream
                mBitmap.Save(ms, ImageFormat.Png)
                Paginas.Add(New KeyValuePair(Of Size, Byte())(e.PageBounds.Size, ms.ToArray()))
            End Using
            If Impressora IsNot Nothing Then
                mGraphicsImpressora.ResetTransform()
                mGraphicsImpressora.PageUnit = GraphicsUnit.Millimeter
                mGraphicsImpressora.DrawImage(mBitmap, 0, 0, e.PageBounds.Width * 0.254F, e.PageBounds.Height * 0.254F)
                Impressora.OnEndPage(document, e)
            End If
            mBitmap.Dispose()
        End Sub

        Public Overrides Sub OnEndPrint(document As PrintDocument, e As PrintEventArgs)
            For Each par As KeyValuePair(Of FieldInfo, Font) In mFontes
                CType(par.Key.GetValue(Nothing), Font).Dispose()
                par.Key.SetValue(Nothing, par.Value)
            Next
            mFontes.Clear()
            If Impressora IsNot Nothing Then Impressora.OnEndPrint(document, e)
        End Sub

        Private Sub TrocaFontes()
            Dim sngFator As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                sngFator = 25.4F / g.DpiY
            End Using
            For Each campo As FieldInfo In GetType(CFGRelatorios).GetFields(BindingFlags.Public Or BindingFlags.Static)
                If campo.FieldType Is GetType(Font) AndAlso Not mFontes.ContainsKey(campo) Then
                    Dim f As Font = CType(campo.GetValue(Nothing), Font)
                    mFontes(campo) = f
                    campo.SetValue(Nothing, New Font(f.FontFamily, f.SizeInPoints * sngFator, f.Style, GraphicsUnit.Point))
                End If
            Next
        End Sub
    End Class

End Class
