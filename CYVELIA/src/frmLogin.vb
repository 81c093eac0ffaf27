Imports System.Text
Imports System.IO
Imports System.Reflection

''' <summary>
''' Login form: at load it fills the email and password boxes from an INI file. On Entrar it checks
''' the program version against the database and validates the email and password against
''' tbl_usuarios. It then records the access and opens the next form, chosen by the user's nivel.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' Database helper for every query in this form. After a successful login, the user's id, name,
    ''' email, supervisor, representative, department and nivel are assigned through this field,
    ''' where other forms can read them.
    ''' </summary>
    Private Conexao As Conexao = New Conexao
    ''' <summary>
    ''' INI file in the startup folder. Load reads it and Salvar deletes and rewrites it. The
    ''' section name and the stored value both go through Cript.Encrypt, so a reader must pass the
    ''' same encrypted section name and key "1" to find the entry.
    ''' </summary>
    Private strArquivo As String = Application.StartupPath & "\SV.ini"

    ''' <summary>
    ''' clsGeral.ValidaKeyPress receives the character code, the active control's Tag and the
    ''' control itself. A result of 0 sets Handled, which discards the key. If no control is active,
    ''' reading ActiveControl.Tag throws, and the error goes to xError.
    ''' </summary>
    Private Sub frmLogin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
1:
        ' In this form, every caught error goes to xError.Show with the assembly name, form name,
        ' method name, message and Erl() position, so the user sees it and the handler ends
        ' quietly.
        Try
2:          If clsGeral.ValidaKeyPress(Asc(e.KeyChar), ActiveControl.Tag, ActiveControl) = 0 Then e.Handled = True
3:
        Catch EX As Exception
4:          xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
5:
        End Try
    End Sub

    ''' <summary>
    ''' The presence of SVNS.dll beside the executable picks one of two logo, phone and company-name
    ''' sets. UsuarioCredito makes the same check to pick its address list.
    ''' </summary>
    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
1:
        ' The saved value decrypts to "email|senha". Split gives the email at index 0 and the
        ' password at index 1, so text without "|" throws and skips the version and regional
        ' steps. chSalvarSenha is checked only when the password part is non-empty. The version
        ' label is Major.Minor(2 digits)-Build(2 digits); version 3.7.12 gives "3.07-12". This
        ' exact text is later compared with versaosistema.Versao. A non-Portuguese regional
        ' setting ends the process.
        Try
2:          CfgForm.IconePadrao = Me.Icon
3:          If File.Exists(Application.StartupPath & "\SVNS.dll") Then
4:              Me.picLogoReal.Image = My.Resources.TallaBex
5:              Me.lblSuporte.Text = "(11) 5555-0200"
6:              Me.lblNome.Text = "Empresa Modelo S.A."
7:
            Else
8:              Me.picLogoReal.Image = My.Resources.Real
9:              Me.lblSuporte.Text = "(11) 5555-0100"
10:             Me.lblNome.Text = "Empresa Exemplo S.A."
11:
            End If

12:         If File.Exists(strArquivo) Then
13:             txtEmail.Text = ""
14:             txtSenha.Text = ""
15:             txtEmail.Text = Cript.Decrypt(frmLogin.LeArquivoIni(strArquivo, Cript.Encrypt("Login Automático"), "1", "")).Split("|"c).GetValue(0)
16:             txtSenha.Text = Cript.Decrypt(frmLogin.LeArquivoIni(strArquivo, Cript.Encrypt("Login Automático"), "1", "")).Split("|"c).GetValue(1)
17:             chSalvarEmail.Checked = True
18:             chSalvarSenha.Checked = txtSenha.Text <> ""
19:
            End If
20:         lblversao.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major & "." & Format(System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor, "00") & "-" & Format(System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build, "00")
21:         Geral.VersaoSistema = lblversao.Text
22:         If clsGeral.ConfiguracaoRegional() <> clsGeral.enConfigRegional.Portugues Then
23:             xMsgBox.Show("Para abrir este programa e necessário Alterar nas Configurações Regionais ! " & vbCrLf & "Português Brasil, no Painel de Controle !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
24:             Environment.Exit(0)
25:             Exit Sub
            End If
27:
        Catch EX As Exception
28:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
29:
        End Try
    End Sub

    ''' <summary>
    ''' Win32 INI reader. It copies at most nSize characters, including the terminator, into the
    ''' buffer, and falls back to lpDefault when the section or key is missing.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "Kernel32" ( _
ByVal lpAppName As String, _
ByVal lpKeyName As String, _
ByVal lpDefault As String, _
ByVal lpReturnedString As StringBuilder, _
ByVal nSize As Int32, _
ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' Win32 INI writer. It creates the file when it does not exist, so Salvar can delete the file
    ''' first.
    ''' </summary>
    Private Declare Auto Function WritePrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Shared, so Load calls it through the class name. The 500-character buffer truncates longer
    ''' values, and any exception returns "" after xError reports it.
    ''' </summary>
    Public Shared Function LeArquivoIni(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String) As String
1:
        Try
2:          Dim result As StringBuilder = New StringBuilder(500)
3:          GetPrivateProfileString(section_name, key_name, default_value, result, 500, file_name)
4:          Return result.ToString
        Catch EX As Exception
6:          xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, "frmLogin", System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
7:          Return ""
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a '...' SQL literal. For
    ''' example, O'Neil\A becomes O''Neil\\A. Convert.ToString turns Nothing and DBNull into "", so
    ''' a missing column value is written as ''.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Deleting the file first leaves exactly one entry. When the password is not saved, the value
    ''' is "email|", which Load reads back as an empty password with chSalvarSenha unchecked.
    ''' </summary>
    Sub Salvar(strEmail As String, strSenha As String)
1:
        Try
2:          If File.Exists(strArquivo) Then File.Delete(strArquivo)
3:          WritePrivateProfileString(Cript.Encrypt("Login Automático"), "1", Cript.Encrypt(strEmail & "|" & strSenha), strArquivo)
4:
        Catch EX As Exception
5:          xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
6:
        End Try
    End Sub

    ''' <summary>
    ''' For every tbl_pedverbas row with status 1, it reads the bank name (Entidades.Banco matched
    ''' to tbl_bancos.numero), agency and account from the Entidades row whose CodEnt equals
    ''' cod_cli. It then rewrites that row by id, issuing one UPDATE per row. If no Entidades row
    ''' matches, the subqueries return NULL, which EscapaSql writes as ''.
    ''' </summary>
    Sub AtualizaInformacaoBancos()
1:      Dim strSQL As String = ""
2:      Dim dtConsulta As DataTable = New DataTable
3:      Try
4:          strSQL = " select   id, cod_cli, banco, agencia,conta,           (select t.nomeBanco from Entidades e, tbl_bancos t where  e.Banco = t.numero and e.CodEnt = x.cod_cli limit 1) as BancoNovo,            (select e.Agencia from Entidades e where  e.CodEnt = x.cod_cli) as AgenciaNovo,           (select e.Conta" & vbTab & "  from Entidades e where  e.CodEnt = x.cod_cli) as ContaNovo  from   tbl_pedverbas x  where  status = 1 "
5:          dtConsulta = Conexao.RetornaDT(strSQL)
6:          For Each oRow In dtConsulta.Rows
7:              strSQL = " update tbl_pedverbas  set    banco = '" & EscapaSql(oRow("BancoNovo")) & "', agencia = '" & EscapaSql(oRow("AgenciaNovo")) & "', conta = '" & EscapaSql(oRow("ContaNovo")) & "' " &
                                      " where  id = " & oRow("id")
8:              Conexao.Executa(strSQL)
9:
            Next
10:         dtConsulta.Dispose()
11:
        Catch EX As Exception
12:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
13:
        End Try
    End Sub

    ''' <summary>
    ''' Application.Exit closes every open form and ends the message loop.
    ''' </summary>
    Private Sub btnSair2_Click(sender As Object, e As EventArgs) Handles btnSair2.Click
1:
        Try
3:          Application.Exit()
4:
        Catch EX As Exception
5:          xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
6:
        End Try
    End Sub

    ''' <summary>
    ''' The version check runs before the credentials check, so an outdated copy cannot log in
    ''' unless the user accepts the download. Otherwise the program exits. The installer name joins
    ''' Sistema, ".Versao." and the version with "-" turned into "."; Sistema "App" with Versao
    ''' "3.07-12" gives "App.Versao.3.07.12.exe". After the modal download window closes, login
    ''' continues.
    ''' </summary>
    Private Sub btnEntrar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEntrar1.Click
        Dim strSQL As String
        Dim dtConsulta As DataTable
        Dim strVersao As String
        ' Captured before any query. Its time of day is stored in UltimoAcesso, while the date
        ' part comes from a fresh DateTime.Now at update time.
        Dim now1 As Date
1:
2:
3:
4:      now1 = Now()
5:
        ' The password is compared as text with the code column. Routing is by nivel: 1 or 4 opens
        ' credit selection for addresses in UsuarioCredito and the dashboard otherwise; 2, 3 or 5
        ' opens the dashboard; 6 opens FrmVerbasNaoIdentificadas. For any other nivel, no form
        ' opens and login stays visible. Errors whose message contains 0x80004005, "Referência de
        ' objeto" or "Timeout" get the connection-help box. Finally restores the cursor even after
        ' Exit Sub.
        Try
6:          Me.Cursor = Cursors.WaitCursor
7:          strSQL = "SELECT v.Sistema, v.Versao, v.Link FROM versaosistema v "
8:          dtConsulta = Conexao.RetornaDT(strSQL)
9:          If dtConsulta.Rows.Count > 0 Then
10:             strVersao = dtConsulta.Rows(0)("versao")
11:             If lblversao.Text <> strVersao Then
12:                 If xMsgBox.Show("Existe uma nova versão do Sistema (" & dtConsulta.Rows(0)("Versao") & ") !" & vbCrLf & "Deseja Atualizar Agora ?", xMsgBox.Contexto.YesNo, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro) = xMsgBox.enRetorno.Botao1 Then
13:                     Dim obj As New frmDownload
14:                     obj.NomeAtualizacao = dtConsulta.Rows(0)("Sistema") & ".Versao." & dtConsulta.Rows(0)("Versao").ToString.Replace("-", ".") & ".exe"
15:                     obj.LinkAtualizacao = dtConsulta.Rows(0)("Link")
16:                     obj.ShowDialog()
17:
                    Else
18:                     MsgBox("O sistema está sendo atualizado para melhorar cada vez mais!" & vbCrLf & "Impossível continuar nessa versão desatualizada!", vbExclamation, "SISTEMA SERÁ FECHADO!")
19:                     Application.Exit()
                        ' Application.Exit does not stop the running handler, so this return keeps
                        ' the login steps from executing.
                        Exit Sub
20:
                    End If
21:
                End If
22:
            End If
23:         dtConsulta.Dispose()
24:         strSQL = " select id,email,code,nivel,nome, rca, supervisor, nivel, CodGGV , status, Departamento  from   tbl_usuarios  where  email = '" & EscapaSql(txtEmail.Text.ToLower) & "' and status = 1 "

25:         dtConsulta = Conexao.RetornaDT(strSQL)
26:         If dtConsulta.Rows.Count > 0 Then
27:             If txtSenha.Text = dtConsulta.Rows(0)("code") Then
28:                 Conexao.id = dtConsulta.Rows(0)("id")
29:                 Conexao.Nome = dtConsulta.Rows(0)("nome")
30:                 Conexao.Email = dtConsulta.Rows(0)("email")
31:                 If chSalvarEmail.Checked = True OrElse chSalvarSenha.Checked = True Then Salvar(Conexao.Email, If(chSalvarSenha.Checked, txtSenha.Text, ""))
32:                 Conexao.CodSupervisor = CInt(IIf(dtConsulta.Rows(0)("supervisor") = "", 0, dtConsulta.Rows(0)("supervisor")))
33:                 Conexao.CodRepresentante = CInt(IIf(dtConsulta.Rows(0)("rca") = "", 0, dtConsulta.Rows(0)("rca")))
34:                 Conexao.Departamento = IIf(IsDBNull(dtConsulta.Rows(0)("Departamento")), "", dtConsulta.Rows(0)("Departamento"))
35:                 Conexao.Nivel = dtConsulta.Rows(0)("nivel")

36:                 strSQL = "UPDATE tbl_usuarios SET VersaoSistema = '" & lblversao.Text & "', UltimoAcesso = '" & clsGeral.ConverteData(DateTime.Now) & " " & now1.ToShortTimeString & "' WHERE id = '" & Conexao.id & "'  "
37:                 Conexao.Executa(strSQL)
38:                 strSQL = " insert into Monitoramento (idUsuario,Computador,TelasAbertas,DtNow) values (" & Conexao.id & ",'" & EscapaSql(clsGeral.NomeComputador()) & "','(" & Me.Text & ")' ,current_timestamp)"
39:                 Conexao.Executa(strSQL)
40:                 If dtConsulta.Rows(0)("nivel") = 4 Or dtConsulta.Rows(0)("nivel") = 1 Then
41:                     If UsuarioCredito(dtConsulta.Rows(0)("email")) = True Then
42:                         frmCreditoSeleciona.Inicializacao = True
43:                         frmCreditoSeleciona.Show()
44:                         Me.Hide()
45:                         Exit Sub
                        Else
47:                         Dim frmPrincipal As New frmDashPrincipal
48:                         frmPrincipal.Show()
49:                         Me.Hide()
50:
                        End If
51:
                    ElseIf dtConsulta.Rows(0)("nivel") = 2 OrElse dtConsulta.Rows(0)("nivel") = 3 OrElse dtConsulta.Rows(0)("nivel") = 5 Then
52:                     Dim frmPrincipal As New frmDashPrincipal
53:                     frmPrincipal.Show()
54:                     Me.Hide()
55:
                    ElseIf dtConsulta.Rows(0)("nivel") = 6 Then
56:                     Dim obj As New FrmVerbasNaoIdentificadas
                        ' Unlike the other branches, this one does not hide the login form.
                        obj.BooFecharSistema = True
57:                     obj.Show()
58:                     Exit Sub
                    End If
60:
                Else
61:                 xMsgBox.Show("Atenção!! Usuário ou senha estão inválidos.", xMsgBox.Contexto.Warning, "A T E N Ç Ã O !!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
62:                 Exit Sub
                End If
64:
            Else
65:             xMsgBox.Show("Atenção!! Usuário ou senha estão inválidos.", xMsgBox.Contexto.Warning, "A T E N Ç Ã O !!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
66:             Exit Sub
            End If
68:
        Catch EX As Exception
69:         If InStr(EX.Message, "0x80004005") >= 1 Or InStr(EX.Message, "Referência de objeto") >= 1 Or InStr(EX.Message, "Timeout") >= 1 Then
70:             xMsgBox.Show("Encontramos um problema, tente as opções abaixo:" & vbCrLf & "- REINICIE SEU MODEM E SEU ROTEADOR!" & vbCrLf & "- VERIFIQUE A LIBERAÇÃO DA PORTA 3306" & vbCrLf & "- AGUARDE 5 MINUTOS E TENTE DE NOVO" & vbCrLf & "Entre em contato com T.I: (11) 5555-0100 ", xMsgBox.Contexto.Warning, "PROBLEMAS DE CONEXÃO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
71:             Exit Sub
            Else
73:             xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, EX.Message.ToString, Erl().ToString, True)
74:
75:
            End If
        Finally
76:         Me.Cursor = Cursors.Default
77:
        End Try
    End Sub

    ''' <summary>
    ''' Compares the trimmed, lowercased address with a fixed list. The list is chosen by the same
    ''' SVNS.dll check used in Load. Any exception, such as a Nothing argument, returns False.
    ''' </summary>
    Function UsuarioCredito(strEmail As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\SVNS.dll") Then
                If strEmail.ToLower.Trim = "credito1@empresab.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito2@empresab.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito3@empresab.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito4@empresab.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito5@empresab.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito1@empresac.example" Then
                    Return True
                End If
            Else
                If strEmail.ToLower.Trim = "credito1@empresaa.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito2@empresaa.example" Then
                    Return True
                End If
                If strEmail.ToLower.Trim = "credito3@empresaa.example" Then
                    Return True
                End If
            End If

            ' Reached only when no address in the chosen list matched.
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a mailto URI and hands it to the shell's default handler. Subject "Oi" and Body
    ''' "Teste" sent to a@b give "mailto:a@b?Subject=Oi&amp;Body=Teste".
    ''' </summary>
    Sub SendMail(Optional Address As String = "", Optional Subject As String = "",
    Optional Body As String = "", Optional CC As String = "",
    Optional BCC As String = "")
        ' Starts as Nothing. VB concatenation treats Nothing as "", and Len(Nothing) is 0.
        Dim str As String
        If Len(Subject) Then str = "&Subject=" & Subject
        If Len(Body) Then str = str & "&Body=" & Body
        If Len(CC) Then str = str & "&CC=" & CC
        If Len(BCC) Then str = str & "&BCC=" & BCC
        ' Runs only when at least one part was added, so the first character is always "&". The
        ' Mid statement replaces it in place with "?".
        If Len(str) Then Mid(str, 1, 1) = "?"
        str = "mailto:" & Address & str
        Process.Start(str)
    End Sub
End Class
