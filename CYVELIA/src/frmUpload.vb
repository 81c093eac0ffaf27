' Lets the user pick a PDF, uploads it over FTP under a timestamped name, then emails a notice
' that names the uploaded file. BtnArquivo_Click stores the full local path in lblArquivo.Tag and
' the display name in lblArquivo.Text, and btnEnviar_Click reads both, so a file must be chosen
' before sending. All work runs on the UI thread, so status updates are followed by
' Application.DoEvents to let the label repaint.
Imports System.Net
Imports System.Net.Mail
Imports LanviVio
Public Class frmUpload

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Close()
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        Try

            lblStatus.Text = "Tentando Conectar no Servidor"
            ' Repaints the status label before the connection work blocks the UI thread.
            Application.DoEvents()

            Dim MinhaConexao As New FtpLib.FtpConnection("ftp.empresa.example", My.Settings.UsuarioFTP, My.Settings.SenhaFTP)

            lblStatus.Text = "Conectando no Servidor"
            Application.DoEvents()

            MinhaConexao.Open()

            lblStatus.Text = "Efetuando Login no Servidor"
            Application.DoEvents()

            MinhaConexao.Login(My.Settings.UsuarioFTP, My.Settings.SenhaFTP)

            lblStatus.Text = "Aguarde.... Enviando Arquivo - " & lblArquivo.Text
            Application.DoEvents()

            ' The ddMMyyyyHHmmss pattern yields 14 digits, day first, so names look like Arquivo
            ' plus those digits plus .pdf. Two uploads within the same second would get the same
            ' name.
            Dim serverDestination As String = "Arquivo" & Format(Date.Now, "ddMMyyyyHHmmss") & ".pdf"

            ' Tag holds the full path set by BtnArquivo_Click. If no file was picked, Tag is
            ' Nothing and CStr turns it into an empty string.
            MinhaConexao.PutFile(CStr(lblArquivo.Tag), "/web/verbas/comprovantes/ArquivoMensal/" & serverDestination)

            MinhaConexao.Close()

            lblStatus.Text = "Desconectando do Servidor"
            Application.DoEvents()

            lblStatus.Text = "Notificando Suporte sobre o Envio do Arquivo"
            Application.DoEvents()

            ' The Boolean result is discarded, so the success message below appears even when the
            ' notice fails.
            Email(serverDestination)

            xMsgBox.Show("Envio Finalizado com Sucesso", xMsgBox.Contexto.Informations, "Sucesso", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

            Me.Close()

        Catch ex As Exception
            ' Every failure in the try block shows this same message, including upload and mail
            ' failures, and the form stays open so the user can retry.
            lblStatus.Text = "Erro ao Tentar Conectar com o Servidor"
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Sends an HTML notice over SMTP on port 587 with SSL. Returns True only if Send completes;
    ''' any exception returns False.
    ''' </summary>
    Function Email(strArquivo As String) As Boolean

        Dim sender As System.Net.Mail.MailAddress

        Dim user As System.Net.Mail.MailAddress

        Dim mensagem As System.Net.Mail.MailMessage

        Dim smtp As System.Net.Mail.SmtpClient

        user = New System.Net.Mail.MailAddress("remetente@empresa.example", "Empresa.Sistema - Arquivo de Verbas")

        sender = Nothing

        mensagem = Nothing

        sender = New System.Net.Mail.MailAddress("remetente@empresa.example")

        Try

            smtp = New System.Net.Mail.SmtpClient

            smtp.Host = "smtp.gmail.com"

            smtp.Credentials = New System.Net.NetworkCredential("remetente@empresa.example", My.Settings.SenhaEmailRemetente)

            smtp.Port = 587

            smtp.TargetName = "Contrato"

            smtp.EnableSsl = True

            mensagem = New System.Net.Mail.MailMessage(sender, user)

            ' The constructor put the user address in To, and clearing it leaves the support
            ' address as the only To recipient, alongside the CC.
            mensagem.To.Clear()

            mensagem.To.Add("suporte@empresa.example")

            Dim CCEmail As String = "copia@empresa.example"

            mensagem.CC.Clear()

            mensagem.CC.Add(CCEmail)

            mensagem.IsBodyHtml = True

            mensagem.Subject = "Sistema - Arquivo de Verbas"

            ' strArquivo is the timestamped server name, not the local file name.
            Dim textBody As String = "<br><font size = '2' face='Verdana'</font>Prezado(a),</br>" & vbNewLine &
                                     "<br></br>" & vbNewLine &
                                     "<br>Foi realizado o Upload do Arquivo de Verbas (" & strArquivo & ").</br>" & vbNewLine &
                                     "<br>    </br>" & vbNewLine &
                                     "<br>Atenciosamente,</br>" & vbNewLine &
                                     "<br>    </br>" & vbNewLine &
                                     "<br>Empresa Exemplo Ltda</br>" & vbNewLine &
                                     "<br>    </br>" & vbNewLine &
                                     "<br>    </br>" & vbNewLine &
                                     "<br><font size = '1' face='Verdana'</font>Fornecedor Exemplo</br>"

            mensagem.Body = textBody

            smtp.Send(mensagem)

            mensagem.Dispose()

            smtp = Nothing

            sender = Nothing

            Email = True

        Catch ex As Exception

            Email = False

        End Try

    End Function

    Private Sub BtnArquivo_Click(sender As Object, e As EventArgs) Handles BtnArquivo.Click

        Dim dlgArquivo As New OpenFileDialog()

        dlgArquivo.Filter = "Arquivos Válidos (*.pdf)|*.pdf"

        dlgArquivo.Title = "Selecione o Arquivo para Envio"

        If dlgArquivo.ShowDialog() = DialogResult.OK Then
            ' If the file is missing, the earlier selection in Tag and Text is kept.
            If System.IO.File.Exists(dlgArquivo.FileName) Then
                lblArquivo.Tag = dlgArquivo.FileName
                ' Joining the name and extension gives the plain file name, so report.pdf is shown
                ' without its folder.
                lblArquivo.Text = System.IO.Path.GetFileNameWithoutExtension(dlgArquivo.FileName) &
                                          System.IO.Path.GetExtension(dlgArquivo.FileName)
            Else
                xMsgBox.Show("Arquivo não localizado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            End If
        End If

    End Sub

End Class
