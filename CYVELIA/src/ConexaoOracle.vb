Imports Oracle.ManagedDataAccess.Client
Imports System.IO

''' <summary>
''' Each database method builds a fresh OracleConnection from StringConexao instead of keeping one
''' open, so calls do not share a connection; only the cmdSQL command field is shared, between
''' RetornaDT and Executa.
''' </summary>
Public Class ConexaoOracle
    Dim conn As OracleConnection
    ''' <summary>
    ''' RetornaDT and Executa each replace this with a new command, so it only ever refers to the
    ''' most recent statement and its connection.
    ''' </summary>
    Dim cmdSQL As New OracleCommand
    ''' <summary>
    ''' Chooses between two connection targets. When the marker file SVNS.dll sits in the
    ''' application folder, the string uses a fixed host, service and user. Otherwise the host comes
    ''' from the ServidorERP setting, with a different service and user. Any exception yields an
    ''' empty string.
    ''' </summary>
    Function StringConexao() As String
        Dim int_Ln As Integer = 1
        Try

            If File.Exists(Application.StartupPath & "\SVNS.dll") Then
                int_Ln = 2
                StringConexao = "Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=192.168.1.120)(PORT=1521))(LOAD_BALANCE=YES)(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=REAL)));User Id=verbas;Password=<senha>;"
            Else
                StringConexao = "Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=" & My.Settings.ServidorERP & ")(PORT=1521))(LOAD_BALANCE=YES)(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=PROD)));User Id=WIN_VERBA;Password=<senha>;"
            End If
            

        Catch ex As Exception
            int_Ln = 4
            StringConexao = ""
        End Try
    End Function
    ''' <summary>
    ''' Runs a query and adds its rows to the caller's table, which must already exist because Fill
    ''' writes into it. Returns True on success and False on any error, without reporting the error.
    ''' </summary>
    Function RetornaDT(ByVal strSQL As String, ByRef dtTable As DataTable) As Boolean
        Dim ln_Number As Integer = 1
        Dim Adapter As OracleDataAdapter
        ln_Number = 2
        Try
            ln_Number = 3
            cmdSQL = New OracleCommand(strSQL, New OracleConnection(StringConexao))
            ln_Number = 4
            cmdSQL.CommandText = strSQL
            ln_Number = 5
            cmdSQL.CommandType = CommandType.Text
            ln_Number = 6
            ' Allows the query up to 1200 seconds (20 minutes) before the client cancels it.
            cmdSQL.CommandTimeout = 1200
            ln_Number = 7
            Adapter = New OracleDataAdapter
            ln_Number = 8
            Adapter.SelectCommand = cmdSQL
            ln_Number = 9
            ' The adapter opens the closed connection itself and closes it after filling, so
            ' unlike Executa there is no explicit Open or Close here.
            Adapter.Fill(dtTable)
            ln_Number = 10
            RetornaDT = True

        Catch ex As Exception
            ln_Number = 12
            ln_Number = 13
            RetornaDT = False
        End Try


    End Function
    ''' <summary>
    ''' Executes a non-query statement on its own connection. On failure it reports through xError
    ''' with the statement text appended, then returns False.
    ''' </summary>
    Function Executa(ByVal strSQL As String) As Boolean
        Dim ln_Number As Integer = 1
        Try
            ln_Number = 2
            cmdSQL = New OracleCommand(strSQL, New OracleConnection(StringConexao))
            ln_Number = 3
            cmdSQL.CommandText = strSQL
            ln_Number = 4
            cmdSQL.CommandType = CommandType.Text
            ln_Number = 5
            ' A timeout of zero means no time limit, so the client never cancels a long update.
            cmdSQL.CommandTimeout = 0
            ln_Number = 6
            cmdSQL.Connection.Open()
            ln_Number = 7
            cmdSQL.ExecuteNonQuery()
            ln_Number = 8
            Executa = True

        Catch ex As Exception
            ln_Number = 10
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "ExecutaProcedure", Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString + " - Query : " + strSQL, Erl.ToString, True)
            ln_Number = 11
            Return False
        Finally
            ' Runs on success and on failure alike, so the connection opened above is released
            ' either way.
            If cmdSQL.Connection IsNot Nothing Then cmdSQL.Connection.Close()
        End Try
    End Function


        ''' <summary>
        ''' Runs a stored procedure whose parameters the caller has already added to Comando. This
        ''' method only sets the name, a fresh connection, the command type and an unlimited
        ''' timeout. The caller keeps the same command object, so it can read the output parameters
        ''' after this returns, even though Finally has closed the connection.
        ''' </summary>
        Function ExecutaProcedure(ByVal strProcedure As String, ByRef Comando As OracleCommand) As Boolean
            Dim ln_Number As Integer = 1
        Try
            ln_Number = 2
            Comando.CommandText = strProcedure
            ln_Number = 3
            Comando.Connection = New OracleConnection(StringConexao)
            ln_Number = 4
            Comando.CommandType = CommandType.StoredProcedure
            ln_Number = 5
            Comando.CommandTimeout = 0
            ln_Number = 6
            Comando.Connection.Open()
            ln_Number = 7
            Comando.ExecuteNonQuery()
            ln_Number = 8
            ExecutaProcedure = True

        Catch ex As Exception
            ln_Number = 10
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "ExecutaProcedure", Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString + " - Procedure : " + strProcedure, Erl.ToString, True)
            ln_Number = 11
            Return False
        Finally
            If Comando.Connection IsNot Nothing Then Comando.Connection.Close()
        End Try
    End Function
        ''' <summary>
        ''' Reads the matching rows from tbl_pedverbas for the comma-separated IDs and posts each
        ''' one through SYDEVIK.PKG_CONTASAPAGAR.InserirRegistro, updating lblStatus as it goes.
        ''' Returns True once the loop completes, even if some procedure calls failed. Returns False
        ''' only when an exception escapes, for example CStr on a null cnpj, and that also stops the
        ''' remaining rows.
        ''' </summary>
        Function LancamentoVerba(ByVal strIDs As String, ByRef lblStatus As Label) As Boolean

            Dim dtVerbas As DataTable
            Dim strQuery As String

            ' This local of the separate Conexao helper class hides the field of the same name;
            ' its one-argument RetornaDT supplies the rows below.
            Dim conn As New Conexao

            Try

                lblStatus.Text = "Consultando Verba OnLine"
                ' DoEvents lets the form repaint the label while this work holds the UI thread.
                Application.DoEvents()

                ' Only tokens that parse as Long are kept, so the IN list holds plain numbers. For
                ' example, " 12, abc,7" becomes "12,7". If no token parses, the list is empty.
                Dim strIDsSeguros As String = ""
                If strIDs IsNot Nothing Then
                    For Each strParte As String In strIDs.Split(","c)
                        Dim lngID As Long
                        If Long.TryParse(strParte.Trim, lngID) Then
                            If strIDsSeguros <> "" Then strIDsSeguros &= ","
                            strIDsSeguros &= lngID.ToString
                        End If
                    Next
                End If

                strQuery = " select 	t.id, t.negociacao, t.cnpj, t.vl_total_vb, t.codforn  " & _
                   " from    tbl_pedverbas t " & _
                   " where   t.id in (" & strIDsSeguros & ")"

                dtVerbas = conn.RetornaDT(strQuery)

                ' Each row gets its own command and parameter set. A row whose call fails shows a
                ' message and the loop moves on to the next row.
                For Each dr In dtVerbas.Rows

                    Dim CmdLancto As New OracleCommand

                    lblStatus.Text = "Montando Parâmetros Procedure"
                    Application.DoEvents()

                    CmdLancto.CommandType = CommandType.StoredProcedure

                    ' ODP.NET binds parameters by position unless BindByName is set, so the order
                    ' of these Add calls must match the procedure's argument order.
                    Dim PVCODFILIAL As New OracleParameter("VCODFILIAL", OracleDbType.Varchar2, 1)
                    PVCODFILIAL.Direction = ParameterDirection.Input
                    PVCODFILIAL.Value = 1
                    CmdLancto.Parameters.Add(PVCODFILIAL)

                    Dim PVCODCONTA As New OracleParameter("VCODCONTA", OracleDbType.Decimal)
                    PVCODCONTA.Direction = ParameterDirection.Input
                    PVCODCONTA.Value = 211705
                    CmdLancto.Parameters.Add(PVCODCONTA)

                    Dim PVCPFCNPJ As New OracleParameter("VCPFCNPJ", OracleDbType.Varchar2, 20)
                    PVCPFCNPJ.Direction = ParameterDirection.Input
                    PVCPFCNPJ.Value = Geral.LimpaIdentificador(CStr(dr("cnpj")))
                    CmdLancto.Parameters.Add(PVCPFCNPJ)

                    Dim PVHISTORICO As New OracleParameter("VHISTORICO", OracleDbType.Varchar2, 200)
                    PVHISTORICO.Direction = ParameterDirection.Input
                    ' codforn is sent as the history text, converted to Long first; a non-numeric
                    ' value throws into the Catch below.
                    PVHISTORICO.Value = CLng(dr("codforn"))
                    CmdLancto.Parameters.Add(PVHISTORICO)

                    Dim PVNUMNOTA As New OracleParameter("VNUMNOTA", OracleDbType.Decimal)
                    PVNUMNOTA.Direction = ParameterDirection.Input
                    ' The tbl_pedverbas id is sent as the note number.
                    PVNUMNOTA.Value = CLng(dr("id"))
                    CmdLancto.Parameters.Add(PVNUMNOTA)

                    Dim PVVALOR As New OracleParameter("VVALOR", OracleDbType.Decimal)
                    PVVALOR.Direction = ParameterDirection.Input
                    PVVALOR.Value = CDec(dr("vl_total_vb"))
                    CmdLancto.Parameters.Add(PVVALOR)

                    Dim PVDTVENC As New OracleParameter("VDTVENC", OracleDbType.Date)
                    PVDTVENC.Direction = ParameterDirection.Input
                    PVDTVENC.Value = #10/31/2020#
                    CmdLancto.Parameters.Add(PVDTVENC)

                    Dim PVTIPOPARCEIRO As New OracleParameter("VTIPOPARCEIRO", OracleDbType.Varchar2, 1)
                    PVTIPOPARCEIRO.Direction = ParameterDirection.Input
                    PVTIPOPARCEIRO.Value = "C"
                    CmdLancto.Parameters.Add(PVTIPOPARCEIRO)

                    Dim PVNOMEFUNC As New OracleParameter("VNOMEFUNC", OracleDbType.Varchar2, 40)
                    PVNOMEFUNC.Direction = ParameterDirection.Input
                    PVNOMEFUNC.Value = "SISTEMA.VERBAS"
                    CmdLancto.Parameters.Add(PVNOMEFUNC)

                    ' Output parameters need a size so the driver can reserve room for the
                    ' returned text, here 255 characters each.
                    Dim PVRESULTADO As New OracleParameter("vRESULTADO", OracleDbType.Varchar2, 255)
                    PVRESULTADO.Direction = ParameterDirection.Output
                    CmdLancto.Parameters.Add(PVRESULTADO)

                    Dim PVMENSAGEM As New OracleParameter("vMENSAGEM", OracleDbType.Varchar2, 255)
                    PVMENSAGEM.Direction = ParameterDirection.Output
                    CmdLancto.Parameters.Add(PVMENSAGEM)

                    lblStatus.Text = "Executando Procedure"
                    Application.DoEvents()

                    If Me.ExecutaProcedure("SYDEVIK.PKG_CONTASAPAGAR.InserirRegistro", CmdLancto) Then

                        lblStatus.Text = "Execução Finalizada com Sucesso"
                        Application.DoEvents()

                        ' These are read only after a successful call, and both values are shown
                        ' together in one message per row.
                        Dim vResultado As String = CmdLancto.Parameters("vRESULTADO").Value.ToString
                        Dim vMensagem As String = CmdLancto.Parameters("vMENSAGEM").Value.ToString

                        xMsgBox.Show(vResultado & " - " & vMensagem, xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                    Else

                        lblStatus.Text = "Execução Finalizada com Erros"
                        Application.DoEvents()

                        xMsgBox.Show("Erro ao Executar a Procedure !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                    End If

                Next

                ' Releases the table after every row has been processed; this is reached only when
                ' no exception occurred.
                dtVerbas.Dispose()

                Return True

            Catch ex As Exception
                xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "ConexaoOracle", Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
                Return False
            End Try
        End Function

End Class
