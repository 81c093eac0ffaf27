' Lets an operator load a customer by code, see its registration and bank data locked read-only,
' and register an e-mail address for digital contracts. Leaving the code box runs a lookup in the
' Entidades table that fills the fields, formats the tax number and sets a status label from the
' stored e-mail and its confirmation flag. The update button checks that both e-mail boxes match
' and pass the pattern check, and builds an activation key. It then resets the customer's e-mail
' flags, sends a confirmation message carrying the key and writes a log row. Enter in each text
' box is turned into Tab, so the focus-loss handlers run the lookup and the checks.
Imports System.IO
Imports System.Net.Mail
Imports System.Net
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports C1.Win.C1Input
Imports Oracle.ManagedDataAccess.Client
Imports System.ComponentModel
Public Class frmAtualizaClientes

    ''' <summary>
    ''' Shared connection for every query in the form; EmailVerbaDigital opens it before its log
    ''' insert.
    ''' </summary>
    Dim Conexao As New Conexao
    Dim Geral As New clsGeral


    ''' <summary>
    ''' Each character takes four bytes from the cryptographic generator, reads them as a UInt32 and
    ''' uses the remainder by 62 as an index into Chars. For example, a value of 100 gives 100 mod
    ''' 62 = 38, which is "M". A Letras of zero or less returns an empty string.
    ''' </summary>
    Public Function Gerar(ByVal Letras As Integer) As String
        Dim Chars As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        Dim sRet As String = String.Empty
        ' Four elements, exactly the bytes that ToUInt32 reads.
        Dim Buffer(3) As Byte

        Using Gera As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
            For i As Integer = 1 To Letras
                Gera.GetBytes(Buffer)
                sRet = sRet & Chars.Substring(CInt(BitConverter.ToUInt32(Buffer, 0) Mod CUInt(Chars.Length)), 1)
            Next
        End Using
        Return sRet
    End Function

    Private Sub BuscaEntidade()
        Dim sSql As String
        Dim dt As DataTable
        Dim ConfEmail As String = ""

        Try
            ' The bank name comes from a subquery on tbl_bancos matched by bank number; LIMIT 1
            ' keeps several matches to one value, and a missing bank yields NULL, handled below.
            ' The customer code is escaped before it is placed inside quotes.
            sSql = "SELECT e.CodEnt, e.RazaoSocial, e.CNPJ, e.Banco, e.Agencia, e.Conta, e.inscricao, EmailVerbaDig, EmailConfirmado, " _
            & " (select b.nomeBanco from tbl_bancos b where e.banco = b.numero limit 1) as NomeBanco " _
            & "FROM Entidades e " _
            & "WHERE e.CodEnt = '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "' "

            dt = Conexao.RetornaDT(sSql)

            ' Only the first returned row is used.
            If dt.Rows.Count > 0 Then
                ' RazaoSocial, CNPJ, Inscricao and EmailConfirmado are read through ToString, so a
                ' NULL in any of them becomes an empty string.
                txtRazaoSocial.Text = dt.Rows(0)("RazaoSocial").ToString()
                txtCNPJ.Text = Trim(dt.Rows(0)("CNPJ").ToString())
                txtIE.Text = dt.Rows(0)("Inscricao").ToString()
                ' IIf with IsDBNull maps a NULL column to an empty string before it reaches the
                ' control.
                cmbBanco.Text = IIf(IsDBNull(dt.Rows(0)("NomeBanco")) = True, "", dt.Rows(0)("NomeBanco"))
                txtAgencia.Text = IIf(IsDBNull(dt.Rows(0)("Agencia")) = True, "", dt.Rows(0)("Agencia"))
                txtConta.Text = IIf(IsDBNull(dt.Rows(0)("Conta")) = True, "", dt.Rows(0)("Conta"))
                txtEmailCliente.Text = IIf(IsDBNull(dt.Rows(0)("EmailVerbaDig")) = True, "", dt.Rows(0)("EmailVerbaDig"))
                ' The confirmation box is prefilled with the stored address, so both boxes match
                ' until the user edits one.
                txtEmailClienteConf.Text = txtEmailCliente.Text
                ConfEmail = Trim(dt.Rows(0)("EmailConfirmado").ToString())

                ' Only three combinations set the label. An empty e-mail with flag "S", or a flag
                ' other than "S" or "N", matches none, and the label keeps its previous text.
                If txtEmailCliente.Text = "" And ConfEmail = "N" Then
                    lblVerbasDigitais.Text = "Cliente sem e-mail cadastrado."
                    lblVerbasDigitais.ForeColor = Color.Red
                ElseIf txtEmailCliente.Text <> "" And ConfEmail = "N" Then
                    lblVerbasDigitais.Text = "Cliente não confirmou e-mail."
                    lblVerbasDigitais.ForeColor = Color.Orange
                ElseIf txtEmailCliente.Text <> "" And ConfEmail = "S" Then
                    lblVerbasDigitais.Text = "Cliente apto as verbas digitais!"
                    lblVerbasDigitais.ForeColor = Color.Green
                End If

                ' The trimmed length picks the mask: 14 digits such as "12345678000195" become
                ' "12.345.678/0001-95", and 11 digits such as "12345678901" become
                ' "123.456.789-01". Any other length is shown as stored.
                If Len(txtCNPJ.Text) = 14 Then
                    txtCNPJ.Text = Mid(txtCNPJ.Text, 1, 2) + "." + Mid(txtCNPJ.Text, 3, 3) + "." + Mid(txtCNPJ.Text, 6, 3) + "/" + Mid(txtCNPJ.Text, 9, 4) + "-" + Mid(txtCNPJ.Text, 13, 2)
                ElseIf Len(txtCNPJ.Text) = 11 Then
                    txtCNPJ.Text = Mid(txtCNPJ.Text, 1, 3) + "." + Mid(txtCNPJ.Text, 4, 3) + "." + Mid(txtCNPJ.Text, 7, 3) + "-" + Mid(txtCNPJ.Text, 10, 2)
                End If

                ' Once a customer is found, its registration and bank fields become read-only and
                ' only the e-mail boxes stay editable.
                BloqAlteracao()
            Else
                MsgBox("CLIENTE NÃO CADASTRADO OU SEM OS DADOS BANCÁRIOS!!" & vbNewLine _
                       & "Para cadastrar ou atualizar os dados bancários desse cliente, entre em contato com a equipe de apoio da Exemplo Comercial", vbExclamation + vbOKOnly, "Cliente não encontrado!")
                ' Clearing the code stops the next focus loss from searching again, because
                ' txtCodCliente_LostFocus skips empty text.
                txtCodCliente.Text = ""
                Exit Sub
            End If
            txtEmailCliente.Select()
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString(), True)
        End Try
    End Sub

    Private Sub EmailDuplicado()

    End Sub

    Public Shared Function VerificaEmail(ByVal emailAddress As String) As Boolean

        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            VerificaEmail = True
        Else
            VerificaEmail = False
        End If

    End Function

    ''' <summary>
    ''' Sends the HTML confirmation message with strChave in the link, then inserts a row into logs.
    ''' It returns True only when both steps finish, and False on any exception.
    ''' </summary>
    Function EmailVerbaDigital(ByVal strEmail As String, strRazaoSocial As String, strCNPJ As String, strChave As String) As Boolean
        Dim strSQL As String
        Dim erro As Integer = 6
        Dim sData As DateTime

        sData = Now()
        erro = 1
        Dim smtp As SmtpClient = Nothing
        Dim MailMsg As MailMessage = Nothing

        Try
            erro = 2

            erro = 3
            erro = 5
            ' This recipient is removed by To.Clear below, so the message goes only to strEmail.
            Dim mailAddressTo As New System.Net.Mail.MailAddress("verbas@comercial.example", "Confirmação de Cadastro!")
            erro = 7 : Dim mail As MailAddress = Nothing
            erro = 8 : MailMsg = Nothing
            erro = 9 : Dim cred As NetworkCredential = Nothing
            erro = 10 : Dim mailAddressFrom As New MailAddress("verbas@comercial.example", "Exemplo Comercial")
            erro = 11 : smtp = New SmtpClient()
            erro = 12 : smtp.Host = "smtp.comercial.example"
            ' The password is read from application settings; port 587 with EnableSsl upgrades the
            ' connection with STARTTLS.
            erro = 14 : smtp.Credentials = New NetworkCredential("verbas@comercial.example", My.Settings.SenhaEmailVerbas)
            erro = 15 : smtp.Port = 587
            erro = 16 : smtp.TargetName = "Sistema de Verbas"
            erro = 17 : smtp.EnableSsl = True

            erro = 18 : MailMsg = New MailMessage(mailAddressFrom, mailAddressTo)
            erro = 19 : MailMsg.To.Clear()
            ' To.Add parses strEmail; a malformed address throws and the method returns False.
            erro = 20 : MailMsg.To.Add(strEmail)
            erro = 21 : MailMsg.CC.Clear()
            erro = 22 : MailMsg.IsBodyHtml = True
            erro = 23 : MailMsg.Subject = "Verba Digital - Confirmação"


            Dim _body As String
            erro = 24
            ' strEmail appears in the greeting and strChave in the link's query string.
            _body = "<link href='https://fonts.googleapis.com/css?family=Open+Sans&display=swap' rel='stylesheet'>" _
                & "<tr>" _
                & " <td colspan='2'><img src='https://www.comercial.example/imagens/logo-digital.png' width='500' height='80' /></td>" _
                & " </tr>" _
                & "<p style='font-family: Open Sans, sans-serif;'><strong>Não responda este e-mail. Enviado de forma automática!</strong></p> <br/>" & vbCrLf +
"<p style='font-family: Open Sans, sans-serif;'>Exemplo Comercial - <strong>Verbas Digitais</strong></p><br/>" +
"<p style='font-family: Open Sans, sans-serif;'>Prezado(a): " & strEmail + " </p>" & vbCrLf +
"<p style='font-family: Open Sans, sans-serif;'>A <strong style='color:red;'>Exemplo Comercial </strong> tem uma grande <strong>NOVIDADE!" + "</strong><br/>" & vbCrLf +
"Agora os contratos de verbas são <strong>100% digitais</strong>, e para você participar é necessário confirmar o seu email clicanco no link abaixo:</p><br/>" & vbCrLf _
                         + "<h2 style='font-family: Open Sans, sans-serif; background:#f4f4f4; padding:20px;'><a href='https://www.comercial.example/verbas/confirmacao.php?chave=" & strChave & "' target='_blank'>CLIQUE PARA CONFIRMAR SEU E-MAIL</a></h2><br/>" & vbCrLf +
"" + ""

            erro = 25 : MailMsg.Body = _body
            erro = 26 : smtp.Send(MailMsg)
            erro = 27 : MailMsg.Dispose()
            erro = 28 : smtp.Dispose() : smtp = Nothing
            erro = 29 : mail = Nothing

            ' The hora column joins the converted current date with the short time captured when
            ' the method started, and ip is the fixed text "Desktop". The e-mail and customer code
            ' are escaped before being embedded.
            strSQL = "INSERT INTO logs (hora,ip,mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) " &
                                                  "VALUES ('" & clsGeral.ConverteData(DateTime.Now) & " " & sData.ToShortTimeString & "', " &
                                                  " 'Desktop','E-mail de confirmação enviado para: " & MySqlHelper.EscapeString(If(strEmail, "")) + " ','0', " &
                                                  " '', '', '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "', '0' ); "
            ' The connection must be open before Executa runs the insert.
            Conexao.Open()
            erro = 36
            Conexao.Executa(strSQL)

            EmailVerbaDigital = True

        Catch ex As Exception
            ' Failures at any step, including the send or the log insert, end here with False and
            ' no message shown.
            erro = 32
            EmailVerbaDigital = False
        Finally
            ' The message is disposed again here; smtp was set to Nothing after its own Dispose,
            ' so it is disposed only once.
            If MailMsg IsNot Nothing Then MailMsg.Dispose()
            If smtp IsNot Nothing Then smtp.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Called after a successful lookup so the loaded data cannot be edited.
    ''' </summary>
    Private Sub BloqAlteracao()
        txtRazaoSocial.ReadOnly = True
        txtCNPJ.ReadOnly = True
        txtIE.ReadOnly = True
        cmbBanco.ReadOnly = True
        txtAgencia.ReadOnly = True
        txtConta.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Reverses BloqAlteracao and empties the fields; cmbBanco is unlocked but its text is kept.
    ''' </summary>
    Private Sub DesbloqAlteracao()
        txtRazaoSocial.ReadOnly = False
        txtCNPJ.ReadOnly = False
        txtIE.ReadOnly = False
        cmbBanco.ReadOnly = False
        txtAgencia.ReadOnly = False
        txtConta.ReadOnly = False

        txtRazaoSocial.Text = ""
        txtCNPJ.Text = ""
        txtIE.Text = ""
        txtAgencia.Text = ""
        txtConta.Text = ""
    End Sub


    ''' <summary>
    ''' Enter becomes Tab, so focus leaves the box and txtCodCliente_LostFocus runs the lookup;
    ''' Handled stops the Enter key from being processed further.
    ''' </summary>
    Private Sub txtCodCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodCliente.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCodCliente_LostFocus(sender As Object, e As EventArgs) Handles txtCodCliente.LostFocus
        ' Blank or whitespace-only codes do not trigger a lookup.
        If txtCodCliente.Text.Trim() <> "" Then
            BuscaEntidade()
        End If
    End Sub

    Private Sub btnAtualizaEmailDigital_Click(sender As Object, e As EventArgs) Handles btnAtualizaEmailDigital.Click

        Dim vSql As String
        Dim sData As DateTime
        Dim vRazao As String = txtRazaoSocial.Text
        Dim vCnpj As String = txtCNPJ.Text
        Dim ChaveAtivacao As String = ""
        Dim Email As String = ""

        sData = Now()

        Try

            Dim sagora As String = clsGeral.ConverteData(DateTime.Now) & " " & sData.ToShortTimeString

            Email = txtEmailClienteConf.Text
            ' The match compares the untrimmed text exactly, while the pattern check uses the
            ' trimmed text. An address with a trailing space in only one box therefore fails.
            If Email <> txtEmailCliente.Text Or Not VerificaEmail(Trim(Email)) Then
                xMsgBox.Show("O e-mail de confirmação:" & Email & " está diferente do email principal ou não é válido. Corrija antes de continuar!",
                    xMsgBox.Contexto.Warning, "E-mail Diferente!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                Exit Sub
            End If
            ChaveAtivacao = Gerar(8)
            ' The key is 8 random characters followed by the digits of the masked tax number. For
            ' example, "12.345.678/0001-95" adds 14 digits, giving a 22-character key.
            ChaveAtivacao = ChaveAtivacao & Replace(Replace(Replace(txtCNPJ.Text, "/", ""), "-", ""), ".", "")
            ' Both EmailEnviado and EmailConfirmado are reset to "N", so a later lookup of this
            ' customer shows the orange "not confirmed" label until the flag becomes "S".
            vSql = "UPDATE Entidades SET " _
                & " EmailVerbaDig = '" & MySqlHelper.EscapeString(Email) & "', " _
                & " EmailEnviado = 'N', " _
                & " EmailConfirmado = 'N', " _
                & " DtNow = '" & sagora & "' " _
                & " WHERE CodEnt = '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "'"


            ' The message is sent only when the update reports success; the form then closes.
            If Conexao.Executa(vSql) = True Then
                EmailVerbaDigital(Email, vRazao, vCnpj, ChaveAtivacao)
                xMsgBox.Show("Parabéns! " & Email & " receberá um e-mail de confirmação " & vbNewLine & " para estar ativo no sistema de Verbas Digitais!",
                    xMsgBox.Contexto.OK, "Ok!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                MyBase.Dispose()
                Me.Close()

            Else
                xMsgBox.Show("Whoooops! Algo não saiu certo nessa tentativa #AtualizaCliente " & vbNewLine & "Tente novamente mais tarde ou informe " & vbNewLine & "através do Whatsapp (11) 9 5555-0100",
                    xMsgBox.Contexto.Warning, "Atenção, Algo saiu errado =/", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                Exit Sub
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString(), True)
        End Try
    End Sub

    Private Sub txtEmailCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmailCliente.KeyPress
        ' Same Enter-to-Tab handling, which moves on and fires txtEmailCliente_LostFocus.
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtEmailCliente_LostFocus(sender As Object, e As EventArgs) Handles txtEmailCliente.LostFocus
        ' An empty box is allowed to lose focus without a check.
        If txtEmailCliente.Text <> "" Then

            If VerificaEmail(Trim(txtEmailCliente.Text)) Then
                txtEmailCliente.BorderColor = Color.Green
                txtEmailCliente.BackColor = Color.Honeydew
            Else
                ' On an invalid address the text is cleared and focus is pulled back, so the user
                ' cannot move on with it.
                txtEmailCliente.BorderColor = Color.Red
                txtEmailCliente.BackColor = Color.MistyRose
                xMsgBox.Show("O e-mail:" & txtEmailCliente.Text & " não é um e-mail válido. Corrija antes de continuar!",
                    xMsgBox.Contexto.Erro, "E-mail inválido!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                txtEmailCliente.Text = ""
                txtEmailCliente.Focus()
            End If
        End If
    End Sub

    Private Sub txtEmailClienteConf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmailClienteConf.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub


    Private Sub txtEmailClienteConf_LostFocus(sender As Object, e As EventArgs) Handles txtEmailClienteConf.LostFocus
        Try
            If txtEmailClienteConf.Text <> "" Then
                ' The comparison is exact and case-sensitive. On a mismatch the text is kept and
                ' focus returns to the box.
                If txtEmailClienteConf.Text = txtEmailCliente.Text Then
                    txtEmailClienteConf.BorderColor = Color.Green
                    txtEmailClienteConf.BackColor = Color.Honeydew
                Else
                    xMsgBox.Show("O e-mail de confirmação:" & txtEmailClienteConf.Text & " está diferente do email principal. Corrija antes de continuar!",
                        xMsgBox.Contexto.Warning, "E-mail Diferente!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    txtEmailClienteConf.BorderColor = Color.Red
                    txtEmailClienteConf.BackColor = Color.MistyRose
                    txtEmailClienteConf.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the form and closes it without saving anything.
    ''' </summary>
    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        MyBase.Dispose()
        Me.Close()
    End Sub
End Class
