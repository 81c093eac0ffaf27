Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

Public Class ConexaoB

    Dim connWeb As MySqlConnection
    ''' <summary>
    ''' This command starts without a connection, so the first Executa calls Open. RetornaDT and
    ''' RetornaDS replace it with a command on an unopened connection.
    ''' </summary>
    Dim cmdSQLDiretoWeb As MySqlCommand = New MySqlCommand
    Dim cmdMySQLDireto As MySqlCommand = New MySqlCommand

    ''' <summary>
    ''' The SQL text is posted as the raw UTF-8 body to query.php, and the reply is read but not
    ''' used. Every exception is swallowed, so callers cannot tell whether the statement ran.
    ''' </summary>
    Public Sub ExecutaWeb(ByVal strSql As String)

        Try

            Dim myRequest As HttpWebRequest = DirectCast(WebRequest.Create("https://www.servidor-verbas.example/verbas/query.php"), HttpWebRequest)

            myRequest.Method = "POST"

            Dim data() As Byte = Text.Encoding.UTF8.GetBytes(strSql)

            myRequest.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must count bytes, not characters: "SELECT 'é'" has 10 characters but
            ' 11 bytes in UTF-8.
            myRequest.ContentLength = data.Length

            Dim stream As Stream = myRequest.GetRequestStream()

            stream.Write(data, 0, data.Length)
            ' Closing the stream completes the body before GetResponse is called.
            stream.Close()

            Dim myResponse As WebResponse = myRequest.GetResponse()
            stream = myResponse.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(stream)
            Dim responseData As String = reader.ReadToEnd()

            ' The stream, response and reader are released only on success, because an exception
            ' skips these lines.
            stream.Dispose()
            myResponse.Close()
            reader.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The request is the same as in ExecutaWeb, but the reply must be a JSON array, which Json.NET
    ''' turns into an ArrayList. Any failure, including a reply that is not JSON, returns Nothing.
    ''' </summary>
    Public Function ConsultaWeb(ByVal strSql As String) As ArrayList

        Try

            Dim myRequest As HttpWebRequest = DirectCast(WebRequest.Create("https://www.servidor-verbas.example/verbas/query.php"), HttpWebRequest)

            myRequest.Method = "POST"
            Dim data() As Byte = Text.Encoding.UTF8.GetBytes(strSql)

            myRequest.ContentType = "application/x-www-form-urlencoded"
            myRequest.ContentLength = data.Length

            Dim stream As Stream = myRequest.GetRequestStream()

            stream.Write(data, 0, data.Length)
            stream.Close()

            Dim myResponse As WebResponse = myRequest.GetResponse()
            stream = myResponse.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(stream)
            Dim responseData As String = reader.ReadToEnd()

            Dim lstRegistros As ArrayList = JsonConvert.DeserializeObject(Of ArrayList)(responseData)

            stream.Dispose()
            myResponse.Close()
            reader.Dispose()

            Return lstRegistros

        Catch ex As Exception
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' This ignores StringConexao and always queries the fixed host. A timeout of 0 removes the
    ''' time limit.
    ''' </summary>
    Public Function RetornaDT(ByVal strSQL As String) As DataTable

        Dim strStringConexao As String = ""
        Dim dt As New DataTable

        Try

            strStringConexao = "server=db-liberacao.example;user id=USUARIO_BD;password=SENHA_BD;database=BANCO_BD;convert zero datetime=True"

            cmdSQLDiretoWeb = New MySqlCommand(strSQL, New MySqlConnection(strStringConexao))

            cmdMySQLDireto.CommandText = strSQL
            cmdSQLDiretoWeb.CommandTimeout = 0

            Dim DataAdapter As New MySqlDataAdapter

            DataAdapter.SelectCommand = cmdSQLDiretoWeb
            DataAdapter.Fill(dt)

            Return dt

        Catch ex As Exception

            ' InStr returns a 1-based position, or 0 when the text is absent, so >= 1 means the
            ' connection-failure text was found.
            If InStr(ex.Message, "Unable to connect to any of the specified MySQL hosts") >= 1 Then

                xMsgBox.Show("Ooops! Problema de conexão!" & vbNewLine &
                             "- Verifique sua conoxão com a internet" & vbNewLine &
                             "- Verifique a liberação da porta 3306" & vbNewLine &
                             "Caso o erro persista entre em contato por WhatsApp: (00) 9 0000-0000", xMsgBox.Contexto.Warning, "PROBLEMAS DE CONEXÃO!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

            ElseIf InStr(ex.ToString.ToLower, "timeout") = 0 Then

                ' This is reached only when the lowercased error text has no "timeout", so
                ' timeouts return Nothing silently.
                MsgBox("Linha : " & Erl().ToString() & " - " & ex.ToString)

            End If

            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The query path is the same as RetornaDT, but every failure returns Nothing with no message.
    ''' </summary>
    Public Function RetornaDS(ByVal strSQL As String, Optional ByRef strRetorno As String = "") As DataSet

        Dim strStringConexao As String = ""
        Dim ds As New DataSet

        Try

            strStringConexao = "server=db-liberacao.example;user id=USUARIO_BD;password=SENHA_BD;database=BANCO_BD;convert zero datetime=True"

            cmdSQLDiretoWeb = New MySqlCommand(strSQL, New MySqlConnection(strStringConexao))

            cmdMySQLDireto.CommandText = strSQL
            cmdSQLDiretoWeb.CommandTimeout = 0

            Dim DataAdapter As New MySqlDataAdapter

            DataAdapter.SelectCommand = cmdSQLDiretoWeb
            DataAdapter.Fill(ds)

            Return ds

        Catch ex As Exception

            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' This check runs outside the Try, so a Nothing strSQL raises to the caller, while blank text
    ''' returns True.
    ''' </summary>
    Public Function Executa(ByVal strSQL As String) As Boolean

        If strSQL.Trim = "" Then Return True

        Try

            ' If inspecting the command throws, the catch calls Open before the statement runs.
            Try

                If cmdSQLDiretoWeb.Connection Is Nothing Then
                    Open()
                End If

                If cmdSQLDiretoWeb.Connection.State = ConnectionState.Closed Then
                    Open()
                End If

            Catch ex As Exception
                Open()
            End Try

            cmdSQLDiretoWeb.CommandText = strSQL
            cmdSQLDiretoWeb.CommandTimeout = 1200
            cmdSQLDiretoWeb.ExecuteNonQuery()

            Return True

        Catch ex As Exception

            ' Any failure is retried once, even a syntax error, so the statement is sent a second
            ' time. A second failure returns False without a report.
            Try

                If cmdSQLDiretoWeb.Connection Is Nothing Then
                    Open()
                End If

                If cmdSQLDiretoWeb.Connection.State = ConnectionState.Closed Then
                    Open()
                End If

                cmdSQLDiretoWeb.CommandText = strSQL
                cmdSQLDiretoWeb.CommandTimeout = 1200
                cmdSQLDiretoWeb.ExecuteNonQuery()

                Return True

            Catch ex2 As Exception
                Return False
            End Try

        End Try

    End Function

    ''' <summary>
    ''' This always connects to the fixed host and replaces the connection and command. On failure
    ''' it shows the exception in a MsgBox and returns False.
    ''' </summary>
    Public Function Open() As Boolean

        Dim strStringConexao As String = ""

        Try
            strStringConexao = "server=db-liberacao.example;user id=USUARIO_BD;password=SENHA_BD;database=BANCO_BD;convert zero datetime=True"

            connWeb = New MySqlConnection(strStringConexao)
            connWeb.Open()

            cmdSQLDiretoWeb = New MySqlCommand
            cmdSQLDiretoWeb.Connection = connWeb

            Return True

        Catch ex As Exception

            MsgBox("Linha : " & Erl().ToString() & " - " & ex.ToString)

            Return False
        End Try

    End Function

    ''' <summary>
    ''' The command is disposed before the connection is closed; either one may be absent. Any
    ''' exception returns False.
    ''' </summary>
    Public Function Close() As Boolean

        Try

            If Not cmdSQLDiretoWeb Is Nothing Then
                cmdSQLDiretoWeb.Dispose()
            End If
            If Not connWeb Is Nothing Then
                connWeb.Close()
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
