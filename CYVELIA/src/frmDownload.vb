Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Environment
Imports System.IO
Imports System.Net

Public Class frmDownload
    ''' <summary>
    ''' Target path that the worker thread writes to. It is copied from _LocalSalvar each time a
    ''' download starts.
    ''' </summary>
    Dim whereToSave As String
    Public Property NomeAtualizacao As String
    Public Property LinkAtualizacao As String

    ''' <summary>
    ''' _LinkDownload is taken from LinkAtualizacao in Load. _LocalSalvar is the desktop folder
    ''' joined with NomeAtualizacao, so both properties must be set before the form loads.
    ''' </summary>
    Private _LinkDownload As String
    Private _LocalSalvar As String

    ''' <summary>
    ''' The worker thread must not touch controls directly, so it wraps these UI methods in these
    ''' delegates and runs them on the form's thread through Invoke.
    ''' </summary>
    Delegate Sub AlterarTextosSafe(length As Long, position As Integer, percent As Integer, speed As Double)
    Delegate Sub DownloadCompletoSafe(cancelled As Boolean)

    ''' <summary>
    ''' Called through Invoke when the worker ends. True restores the buttons and warns. False asks
    ''' whether to run the saved file. Either way, Finally resets the button text so the next click
    ''' starts a download again.
    ''' </summary>
    Public Sub DownloadComplete(cancelled As Boolean)
        Try
            If cancelled Then
                btnFechar.Visible = True
                btnDownload.Visible = True
                xMsgBox.Show("Download Cancelado !", xMsgBox.Contexto.Warning, "Abortado", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            Else
                If xMsgBox.Show("Download relizado com sucesso ! Deseja iniciar a atualização ?", xMsgBox.Contexto.YesNo, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro) = xMsgBox.enRetorno.Botao1 Then

                    ' The saved file is launched before the application exits, so the update
                    ' program is already running when this process shuts down.
                    Process.Start(_LocalSalvar)
                    Application.Exit()
                    Application.ExitThread()
                Else
                    Me.Close()
                End If
            End If
        Finally
            ' Restaurar controles
            btnDownload.Text = "&Iniciar Download"
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the UI thread and uses only percent, which must stay within the progress bar's range
    ''' or the assignment throws. The message is chosen by band: 20 picks the second text, while 80
    ''' matches no branch and leaves the previous text until 98 is reached.
    ''' </summary>
    Public Sub AlterarTextos(length As Long, position As Integer, percent As Integer, speed As Double)
        ProgressBar1.Value = percent
        lblpercent.Text = (ProgressBar1.Value) & " %"
        If ProgressBar1.Value > 0 And ProgressBar1.Value < 15 Then
            lblMsg.Text = "Aguarde, dentro de alguns minutos você já estará com a mais nova atualização do Sistema disponível no seu computador."
            Application.DoEvents()
        ElseIf ProgressBar1.Value > 15 And ProgressBar1.Value < 30 Then
            lblMsg.Text = "Prezado(a) Cliente, evite aborrecimentos pague a sua manutenção em Dia. Você pode acompanhar a data de Validade da sua Licença no Rodapé."
            Application.DoEvents()
        ElseIf ProgressBar1.Value > 30 And ProgressBar1.Value < 50 Then
            lblMsg.Text = "Aguarde, dentro de alguns minutos você já estará com a mais nova atualização do Sistema disponível no seu computador."
            Application.DoEvents()
        ElseIf ProgressBar1.Value > 50 And ProgressBar1.Value < 70 Then
            lblMsg.Text = "Prezado(a) Cliente, obrigado por manter o seu Sistema Atualizado, lembre-se de fazer a atualização nos demais computadores que utilizam o Sistema."
            Application.DoEvents()
        ElseIf ProgressBar1.Value >= 98 Then
            lblMsg.Text = "Download da Atualização Concluído com Sucesso. Aguarde que o Programa de Atualização irá iniciar automaticamente no seu computador."
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the background thread. It opens the response, reports 0%, then reads 4096-byte
    ''' blocks into whereToSave, reporting after every read. It stops when a read returns 0 bytes or
    ''' cancellation is requested.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Configura o download
        Dim req As HttpWebRequest
        Dim resp As HttpWebResponse

        Try
            ' Any failure creating the request or getting the response lands in Catch. That path
            ' shows the error, calls DownloadComplete(True) and re-shows both buttons before
            ' leaving.
            req = WebRequest.Create(_LinkDownload)
            resp = req.GetResponse
        Catch ex As Exception
            Invoke(New MethodInvoker(Sub()
                                         xMsgBox.Show("Um erro ocorreu durante o download do arquivo. Possíveis causas :" & vbCrLf & _
                                                         "1) Arquivo não existe" & vbCrLf & _
                                                         "2) Erro no sevidor remoto ", xMsgBox.Contexto.Erro, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                                     End Sub))

            ' Atualiza tela
            Dim delDownloadCompleto As New DownloadCompletoSafe(AddressOf DownloadComplete)
            Invoke(delDownloadCompleto, True)

            Invoke(New MethodInvoker(Sub()
                                         btnFechar.Visible = True
                                         btnDownload.Visible = True
                                     End Sub))
            Exit Sub
        End Try

        ' ContentLength is -1 when the server omits it, and then percent stays 0. Otherwise, for
        ' example, 8192 of 40960 bytes gives 8192 / 40960 * 100 = 20.
        Dim length As Long = resp.ContentLength
        Dim delAlterarTextos As New AlterarTextosSafe(AddressOf AlterarTextos)
        Invoke(delAlterarTextos, length, 0, 0, 0.0)

        Dim fs As FileStream = Nothing
        Dim ts As New Stopwatch
        Dim numbytes As Integer
        Dim speed As Double = -1
        Dim i As Integer = 0
        Dim falhou As Boolean = False

        Try
        ' FileMode.Create overwrites any existing file at this path.
        fs = New FileStream(whereToSave, FileMode.Create)

        ' Download em andamento
        Do
            'If the user has clicked cancel
            If BackgroundWorker1.CancellationPending Then
                Exit Do
            End If

            ' The stopwatch runs only during the read and write, accumulating time across five
            ' passes before speed is computed.
            ts.Start()

            ' Leitura bloco a bloco
            Dim buffer(4095) As Byte
            ' Read may return fewer than 4096 bytes, so only bytesread bytes are counted and
            ' written. Zero means the stream has ended.
            Dim bytesread As Integer = resp.GetResponseStream().Read(buffer, 0, 4096)
            numbytes += bytesread

            ' Calculate speed and values
            Dim percent As Int16 = If(length > 0, CShort(numbytes / length * 100), 0S)

            ' Atualiza tela
            Invoke(delAlterarTextos, length, numbytes, percent, speed)

            ' The progress update above is sent before this check, so the final percentage is
            ' reported on the zero-byte read.
            If bytesread = 0 Then Exit Do
            fs.Write(buffer, 0, bytesread)

            ts.Stop()

            i += 1
            If i >= 5 Then
                ' Example: five blocks in 400 ms give 20480 / 0.4 = 51200 bytes per second. Speed
                ' stays -1 until the first five blocks are done.
                speed = (4096 * 5) / (ts.ElapsedMilliseconds / 1000)
                ts.Reset()
                i = 0
            End If
        Loop
        Catch ex As Exception
            ' An exception while reading or writing only sets this flag, so the partial file is
            ' deleted below.
            falhou = True
        Finally
            ' Fecha conexoes
            If fs IsNot Nothing Then fs.Close()
            ' The response is closed whether the loop finished, was cancelled or threw.
            resp.Close()
        End Try

        ' A failed or cancelled download leaves no file behind. DownloadComplete(True) then puts
        ' the buttons back.
        If falhou OrElse BackgroundWorker1.CancellationPending Then
            File.Delete(whereToSave)
            ' Atualiza tela
            Dim delDownloadCompleto As New DownloadCompletoSafe(AddressOf DownloadComplete)
            Invoke(delDownloadCompleto, True)
        Else
            Dim delDownloadCompleto As New DownloadCompletoSafe(AddressOf DownloadComplete)
            Invoke(delDownloadCompleto, False)
        End If
    End Sub

    ''' <summary>
    ''' Fades the form by stepping opacity down by 0.1 every 50 ms until it passes 0. That is about
    ''' eleven steps, blocking the UI thread for roughly half a second.
    ''' </summary>
    Private Sub frmDownload_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim dblOpacidade As Double = 1.1

        Do
            Me.Opacity = dblOpacidade
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
            dblOpacidade = dblOpacidade - 0.1
        Loop While dblOpacidade >= 0
    End Sub

    ''' <summary>
    ''' Removes any leftover file with the same name on the desktop so each download starts fresh.
    ''' </summary>
    Private Sub frmDownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        _LinkDownload = LinkAtualizacao
        ' Apaga o arquivo de Atualização caso exista
        If File.Exists(GetFolderPath(SpecialFolder.DesktopDirectory) & "\" & NomeAtualizacao) Then
            File.Delete(GetFolderPath(SpecialFolder.DesktopDirectory) & "\" & NomeAtualizacao)
        End If

        _LocalSalvar = GetFolderPath(SpecialFolder.DesktopDirectory) & "\" & NomeAtualizacao

    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

#Region "Download"

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If btnDownload.Text = "&Iniciar Download" Then
            ' A blank link shows a warning and starts nothing.
            If Not _LinkDownload.Trim = "" Then
                ' Altera botões
                btnFechar.Visible = False
                btnDownload.Visible = False

                whereToSave = _LocalSalvar
                SaveFileDialog1.FileName = ""

                lblsloc.Text = whereToSave

                ' Inicia download
                BackgroundWorker1.WorkerSupportsCancellation = True
                BackgroundWorker1.RunWorkerAsync()

                ' The button text doubles as state: later clicks compare it to decide between
                ' starting and cancelling.
                btnDownload.Text = "&Cancelar Download"
                btnDownload.Visible = True
            Else
                MessageBox.Show("URL Inválida ", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Cancela download
        ElseIf btnDownload.Text = "&Cancelar Download" Then
            ' CancelAsync only sets CancellationPending. The worker sees it at the top of its next
            ' pass, then deletes the file and calls DownloadComplete(True).
            BackgroundWorker1.CancelAsync()
            xMsgBox.Show("Download Cancelado !", xMsgBox.Contexto.Warning, "Abortado", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            btnDownload.Text = "&Iniciar Download"
        End If
    End Sub
#End Region

End Class
