Imports MySql.Data.MySqlClient

Public Class Conexao

    ''' <summary>
    ''' Shared fields keep one value per process, reachable through the class name from any code.
    ''' Nothing in this class reads or writes them.
    ''' </summary>
    Public Shared Nome As String
    Public Shared Email As String
    Public Shared Departamento As String
    Public Shared CodSupervisor As Integer
    Public Shared CodRepresentante As Integer
    Public Shared Nivel As Integer

    Public Shared id As String = "0"

    ''' <summary>
    ''' Open sets this connection, and Executa and InsertId keep using it until Close. Each Open
    ''' call replaces it with a new connection object.
    ''' </summary>
    Dim connWeb As MySqlConnection
    ''' <summary>
    ''' This command starts with no connection, so the first Executa or InsertId call runs Open.
    ''' RetornaDT and RetornaDS replace it with a command on an unopened connection, so later state
    ''' checks find it Closed and reopen.
    ''' </summary>
    Dim cmdSQLDiretoWeb As MySqlCommand = New MySqlCommand
    Dim cmdMySQLDireto As MySqlCommand = New MySqlCommand

    ''' <summary>
    ''' The server depends on a file check. If SVNS.dll is in the startup folder, the fixed host is
    ''' used; otherwise the host comes from My.Settings.ServidorBD.
    ''' </summary>
    Public Function StringConexao() As String

1:      Try

2:          If IO.File.Exists(Application.StartupPath & "\SVNS.dll") Then
                '-- LIBERACAO --
3:              Return "server=db-liberacao.example;user id=USUARIO_BD;password=SENHA_BD;database=BANCO_BD;convert zero datetime=True"

            End If

5:          Return "server=" & My.Settings.ServidorBD & ";user id=USUARIO_BD;password=SENHA_BD;database=BANCO_BD;convert zero datetime=True"

        Catch Ex As Exception
8:          Return ""
        End Try

    End Function

    ''' <summary>
    ''' Each call builds a fresh connection, which DataAdapter.Fill opens and closes itself, so
    ''' nothing stays open afterwards. On failure, xError.Show receives the query and Erl, the last
    ''' numeric label reached (9 if Fill throws), and the method returns Nothing, so callers must
    ''' test for it.
    ''' </summary>
    Public Function RetornaDT(ByVal strSQL As String) As DataTable

1:      Try

2:          Dim dt As New DataTable
3:
4:          cmdSQLDiretoWeb = New MySqlCommand(strSQL, New MySqlConnection(StringConexao))

5:          cmdMySQLDireto.CommandText = strSQL

6:          cmdSQLDiretoWeb.CommandTimeout = 1200

7:          Dim DataAdapter As New MySqlDataAdapter

8:          DataAdapter.SelectCommand = cmdSQLDiretoWeb
9:          DataAdapter.Fill(dt)

10:         Return dt

        Catch Ex As Exception
12:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Conexao", System.Reflection.MethodBase.GetCurrentMethod().Name, Ex.Message.ToString & " Query : " & strSQL, Erl().ToString, False)
13:         Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' This follows the same flow as RetornaDT but fills a DataSet, giving one table per result
    ''' set.
    ''' </summary>
    Public Function RetornaDS(ByVal strSQL As String, Optional ByRef strRetorno As String = "") As DataSet

1:      Try

2:          Dim ds As New DataSet
3:
4:          cmdSQLDiretoWeb = New MySqlCommand(strSQL, New MySqlConnection(StringConexao))

5:          cmdMySQLDireto.CommandText = strSQL

6:          cmdSQLDiretoWeb.CommandTimeout = 1200

7:          Dim DataAdapter As New MySqlDataAdapter

8:          DataAdapter.SelectCommand = cmdSQLDiretoWeb

9:          DataAdapter.Fill(ds)

10:         Return ds

        Catch Ex As Exception
12:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Conexao", System.Reflection.MethodBase.GetCurrentMethod().Name, Ex.Message.ToString & " Query : " & strSQL, Erl().ToString, False)
13:         Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' A blank statement returns True without touching the database. Other statements run on the
    ''' shared connection, which stays open between calls. On error the failure is reported to
    ''' xError.Show and the method returns False.
    ''' </summary>
    Public Function Executa(ByVal strSQL As String) As Boolean

1:      Try

2:          If strSQL.Trim = "" Then Return True

3:          If cmdSQLDiretoWeb.Connection Is Nothing Then
                ' If Open fails, the command keeps its empty connection, so the state check below
                ' throws and the error is reported.
                Open()
            End If
4:          If cmdSQLDiretoWeb.Connection.State = ConnectionState.Closed Then
                ' The connection is Closed here after RetornaDT or RetornaDS, because Fill already
                ' closed their connection.
                Open()
            End If

5:          cmdSQLDiretoWeb.CommandText = strSQL

6:          cmdSQLDiretoWeb.CommandTimeout = 1200
7:          cmdSQLDiretoWeb.ExecuteNonQuery()

8:          Return True

        Catch Ex As Exception
10:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Conexao", System.Reflection.MethodBase.GetCurrentMethod().Name, Ex.Message.ToString & " Query : " & strSQL, Erl().ToString, False)
11:         Return False
        End Try

    End Function

    ''' <summary>
    ''' The method returns the first column of the first row as a Long, and an empty result gives 0.
    ''' A "Duplicate entry" error returns 1 without a report. Any other error is reported and
    ''' returns Nothing, which as a Long is 0.
    ''' </summary>
    Public Function InsertId(ByVal strSQL As String) As Long

1:      Try

2:          Try

3:              If cmdSQLDiretoWeb.Connection Is Nothing Then
                    Open()
                End If
4:              If cmdSQLDiretoWeb.Connection.State <> ConnectionState.Open Then
                    ' Unlike Executa, any state other than Open triggers a reopen. If these checks
                    ' themselves throw, the catch below calls Open anyway.
                    Open()
                End If
5:
            Catch ex As Exception
6:              Open()
7:
            End Try

8:          cmdSQLDiretoWeb.CommandText = strSQL
9:          cmdSQLDiretoWeb.CommandTimeout = 1200
10:         Return CLng(cmdSQLDiretoWeb.ExecuteScalar())

        Catch ex As Exception
12:         If InStr(ex.Message.ToString.Trim, "Duplicate entry") > 0 Then
13:             Return 1
            End If
15:         xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, "Conexao", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString & " Query : " & strSQL, Erl().ToString, False)
16:         Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Each call builds a new connection from StringConexao and a new command bound to it. A
    ''' failure returns False without a report.
    ''' </summary>
    Public Function Open() As Boolean

1:      Try

2:          connWeb = New MySqlConnection(StringConexao)

3:          connWeb.Open()

4:          cmdSQLDiretoWeb = New MySqlCommand

5:          cmdSQLDiretoWeb.Connection = connWeb
6:          Return True
        Catch ex As Exception
9:          Return False
        End Try

    End Function

    Public Function Close() As Boolean

1:      Try

2:          If Not cmdSQLDiretoWeb Is Nothing Then
                cmdSQLDiretoWeb.Dispose()
            End If
            If Not connWeb Is Nothing Then
                connWeb.Close()
            End If

3:          Return True
        Catch ex As Exception
5:          Return False
        End Try

    End Function

    ''' <summary>
    ''' The codes are concatenated as numbers. Title and description are escaped, with Nothing
    ''' becoming empty text, and the server supplies the timestamp.
    ''' </summary>
    Public Shared Sub Notificacoes(ByVal lngCodRCA As Long, ByVal lngCodSupervisor As Long, ByVal strTitulo As String, ByVal strDescricao As String)

        Dim conn As New Conexao
        Dim strSql As String

        Try

            strSql = " insert into Notificacoes (Rca, Supervisor, Titulo, Descricao, DtNow) values " &
                            " (" & lngCodRCA & "," & lngCodSupervisor & ",'" & MySqlHelper.EscapeString(If(strTitulo, "")) & "','" & MySqlHelper.EscapeString(If(strDescricao, "")) & "',current_timestamp) "

            ' Executa reports its own errors and returns False, and that result is ignored here.
            conn.Executa(strSql)
            ' Close releases the connection that Executa opened for this one-use instance.
            conn.Close()

        Catch ex As Exception

        End Try

    End Sub

End Class
