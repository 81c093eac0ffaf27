Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test harness: runs form code on a fresh UI thread, answers the program's message boxes,
''' reloads the seeded database, reads the program's settings from its config and points its
''' server settings at this machine.
''' </summary>
Public Module Ui
    Public ReadOnly Raiz As String = AcharRaiz()
    ''' <summary>The folder where the outside-server stand-ins keep what they received.</summary>
    Public ReadOnly Stubs As String = If(Environment.GetEnvironmentVariable("CYVELIA_STUBS_DIR"), IO.Path.Combine(IO.Path.GetTempPath(), "cyvelia-stubs"))

    ''' <summary>The visible open form of that type, if any.</summary>
    Public Function Aberto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    Sub New()
        Dim programa = Configuration.ConfigurationManager.OpenExeConfiguration(GetType(Global.CYVELIA.My.MySettings).Assembly.Location)
        For Each s As Configuration.SettingElement In CType(programa.GetSection("applicationSettings/CYVELIA.My.MySettings"), Configuration.ClientSettingsSection).Settings
            Global.CYVELIA.My.MySettings.Default(s.Name) = s.Value.ValueXml.InnerText
        Next
        Global.CYVELIA.My.MySettings.Default("ServidorBD") = "127.0.0.1"
        Global.CYVELIA.My.MySettings.Default("ServidorERP") = "127.0.0.1"
    End Sub

    Private Function AcharRaiz() As String
        Dim d As String = IO.Path.GetDirectoryName(New Uri(GetType(Ui).Assembly.CodeBase).LocalPath)
        While d IsNot Nothing AndAlso Not IO.Directory.Exists(IO.Path.Combine(d, "CYVELIA"))
            d = IO.Path.GetDirectoryName(d)
        End While
        Return d
    End Function

    ''' <summary>Runs the body on a new STA thread, disposes the forms it left open, rethrows its error.</summary>
    Public Sub Run(ByVal corpo As Action)
        Dim erro As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    corpo()
                                Catch ex As Exception
                                    erro = ex
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If Not f.InvokeRequired Then f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(120000) Then Throw New TimeoutException("UI thread did not finish")
        If erro IsNot Nothing Then Throw New Exception(erro.ToString(), erro)
    End Sub

    ''' <summary>
    ''' Answers each message box (frmMsgBox, or the runtime's MsgBox) that opens on this thread, in
    ''' the order given (Botao1 once the list runs out), and collects the messages shown.
    ''' </summary>
    Public Function Responder(ByVal ParamArray respostas() As xMsgBox.enRetorno) As List(Of String)
        Dim textos As New List(Of String)
        Dim fila As New Queue(Of xMsgBox.enRetorno)(respostas)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        Dim dono As Thread = Thread.CurrentThread
        AddHandler tm.Tick, Sub()
                                If Thread.CurrentThread IsNot dono Then tm.Stop() : Return
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If Not f.Visible OrElse f.InvokeRequired OrElse Not (TypeOf f Is frmMsgBox OrElse f.GetType().Name = "MessageBoxForm") Then Continue For
                                    Dim r As Integer = If(fila.Count > 0, fila.Dequeue(), xMsgBox.enRetorno.Botao1)
                                    If TypeOf f Is frmMsgBox Then
                                        Dim m As frmMsgBox = f
                                        textos.Add(m.lblMensagem.Text)
                                        Dim botoes() As Button = {m.btn1, m.btn2, m.btn3, m.btn4}
                                        botoes(r).PerformClick()
                                    Else
                                        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        textos.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                        Dim botoes = f.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
                                        botoes(Math.Min(r, botoes.Count - 1)).PerformClick()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Return textos
    End Function

    ''' <summary>Whether the window takes input (Mono disables the other windows while a dialog is modal).</summary>
    Public Function Habilitada(ByVal f As Form) As Boolean
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Return xplat.GetMethod("IsEnabled", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, {f.Handle})
    End Function

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Public Function Aguardar(ByVal condicao As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim fim As Date = Date.Now.AddMilliseconds(ms)
        While Not condicao() AndAlso Date.Now < fim
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condicao()
    End Function

    ''' <summary>Reloads the database's schema and seed.</summary>
    Public Sub ResetDb()
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(Raiz, "CYVELIA", "db", "setup.sh")) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception("db/setup.sh failed")
    End Sub

    Public Function Sql(ByVal consulta As String) As DataTable
        Return New Conexao().RetornaDT(consulta)
    End Function

    ''' <summary>Logs in through frmLogin's own button and returns the login form.</summary>
    Public Function Entrar(ByVal email As String, ByVal senha As String) As frmLogin
        Dim f As New frmLogin
        f.Show()
        f.txtEmail.Text = email
        f.txtSenha.Text = senha
        f.btnEntrar1.PerformClick()
        Return f
    End Function
End Module
