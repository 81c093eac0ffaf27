''' <summary>
''' Recomputes the actual sales value of approved allowance records (status 1 in tbl_pedverbas) from
''' order data held in an Oracle database. Instance hands out one live form and records whether that
''' call created it. btnAtualizar_Click fills missing period dates from the periodo text and picks
''' records whose end date lies between the first day of the previous month and today. For each
''' record with numeric customer and supplier codes, it asks ConsultaValorVendaCliente for the total
''' and writes it back. The form closes when all records are done, and any exception stops the run
''' and is shown through xError.
''' </summary>
Public Class frmSincronizaVendasOracle

    Private Geral As New clsGeral
    ''' <summary>
    ''' These are shared across callers: the single form handed out by Instance, and whether the
    ''' latest Instance call built it.
    ''' </summary>
    Private Shared _Instance As frmSincronizaVendasOracle = Nothing
    Private Shared _NovaInstancia As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


    Public Shared Function Instance() As frmSincronizaVendasOracle
        ' A disposed form cannot be shown again, so IsDisposed also triggers a fresh form.
        ' BringToFront runs in both cases.
        If _Instance Is Nothing OrElse _Instance.IsDisposed Then
            _Instance = New frmSincronizaVendasOracle
            _NovaInstancia = True
        Else
            _NovaInstancia = False
        End If

        _Instance.BringToFront()
        Return _Instance

    End Function


    ''' <summary>
    ''' Reports what the latest Instance call did, letting a caller tell a new form from one already
    ''' open.
    ''' </summary>
    Public Property NovaInstancia As Boolean
        Get
            Return _NovaInstancia
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property


    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click

        Dim intEtapa As Int32 = 1
        Dim dtbVerbas As New DataTable
        intEtapa = 2
        intEtapa = 3
        Dim strSql As String
        intEtapa = 4
        Dim db As New Conexao
        intEtapa = 5
        Dim dblVerbas As Double
        intEtapa = 6
        Dim dttIniPrimMes As Date
        intEtapa = 7
        Dim dttFimVerbas As Date
        intEtapa = 8
        Dim intId As Long
        intEtapa = 9
        intEtapa = 10


        Try
            intEtapa = 11
            ' The button stays disabled for the whole run because the DoEvents calls below process
            ' clicks. Without this, a second click could start an overlapping run. Finally
            ' re-enables it.
            btnAtualizar.Enabled = False
            intEtapa = 12
            ' First day of the previous month: day 1 of this month, moved back one month.
            dttIniPrimMes = DateAdd(DateInterval.Month, -1, New Date(DateTime.Today.Year, DateTime.Today.Month, 1))
            intEtapa = 13
            ' With today on the 15th of a month, records ending from the 1st of the previous month
            ' through today are picked, with both ends inclusive.
            dttFimVerbas = DateTime.Today
            intEtapa = 14
            pgBarVerbas.Value = 0
            intEtapa = 15
            pgBarVerbas.Maximum = 0
            intEtapa = 16
            lblStatusVerbas.Text = "Aguarde Consultando Banco Web"
            intEtapa = 17
            Application.DoEvents()

            intEtapa = 18
            ' Runs before the select so that its periodofim filter sees these rows. The 1-based
            ' substring takes characters 1 to 10 as the start and 16 to 25 as the end, both parsed
            ' as day/month/year; only approved rows missing either date are touched.
            strSql = " update tbl_pedverbas " &
                     " set    periodoini = STR_TO_DATE(substring(periodo,1,10),'%d/%m/%Y'), periodofim = STR_TO_DATE(substring(periodo,16,10),'%d/%m/%Y') " &
                     " where  status = 1 and (periodoini is null or periodofim is null) "

            intEtapa = 19
            db.Executa(strSql)

            intEtapa = 20
            strSql = " select t.id, t.cod_cli, t.codforn, t.periodoini as Inicio, t.periodofim as Fim, t.vl_verba, t.valorvendareal, t.negociacao " & vbCrLf &
                     " from   tbl_pedverbas t  " & vbCrLf &
                     " where  t.periodofim between '" & Format(dttIniPrimMes, "yyyy-MM-dd") & "' and '" & Format(dttFimVerbas, "yyyy-MM-dd") & "'" &
                     " and t.status = 1 " & vbCrLf &
                     " order by t.periodoini "


            intEtapa = 21
            dtbVerbas = db.RetornaDT(strSql)


            intEtapa = 22
            ' The bar advances one step per record, including records skipped below, so it reaches
            ' its maximum at the end.
            pgBarVerbas.Maximum = dtbVerbas.Rows.Count
            intEtapa = 23
            For Each row As Object In dtbVerbas.Rows
                intEtapa = 24
                pgBarVerbas.Value += 1

                intEtapa = 25
                ' Rows with a non-numeric or null customer or supplier code are skipped and keep
                ' their stored value.
                If IsNumeric(row("cod_cli")) And IsNumeric(row("codforn")) Then
                    intEtapa = 26
                    dblVerbas = 0
                    intEtapa = 27
                    intId = 0
                    intEtapa = 28
                    dblVerbas = ConsultaValorVendaCliente(row("cod_cli"), row("codforn"), row("Inicio"), row("Fim"))
                    intEtapa = 29
                    lblStatusVerbas.Text = "Total da Venda Banco Local : " & dblVerbas
                    intEtapa = 30
                    Application.DoEvents()
                    intEtapa = 31
                    ' This overwrites the stored valorvendareal, rounded to two decimals. It
                    ' writes 0 when no sales were found. A failed lookup ends the run in the Catch.
                    strSql = " update   tbl_pedverbas " &
                             " set      valorvendareal = " & Str(FormatNumber(dblVerbas, 2, False, False, False)) & " " &
                             " where    id = " & row("id")

                    intEtapa = 32
                    db.Executa(strSql)

                    intEtapa = 33
                    dblVerbas = 0
                    intEtapa = 34

                End If
                intEtapa = 35
            Next

            intEtapa = 36
            dtbVerbas.Dispose()
            intEtapa = 37
            ' Reached only when every record was processed. After an exception, the form stays
            ' open showing the error.
            Me.Close()
            intEtapa = 38


        Catch ex As Exception
            intEtapa = 39
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString, True)
            intEtapa = 40
        Finally
            intEtapa = 41
            pgBarVerbas.Value = 0
            intEtapa = 42
            lblStatusVerbas.Text = "Aguarde..."
            intEtapa = 43
            btnAtualizar.Enabled = True
            intEtapa = 44
        End Try

    End Sub

    ''' <summary>
    ''' Sums quantity times price for orders with condvenda 1 that are not cancelled and not bonus;
    ''' a null bonific counts as N. The range runs from 00:00 on dttInicio through 23:59:59 on
    ''' dttFim. It covers all customers sharing the given customer's codcliprinc, for this supplier
    ''' only. A failed query raises an error.
    ''' </summary>
    Public Function ConsultaValorVendaCliente(lngCodCliente As Long, lngCodForn As Long, dttInicio As Date, dttFim As Date) As Double
        Dim intEtapa As Int32 = 1
        Dim dblValVenda As Double
        intEtapa = 2
        Dim dtbVendaReal As New DataTable
        intEtapa = 3
        Dim strSql As String
        intEtapa = 4
        Dim bdOracle As New ConexaoOracle
        intEtapa = 5

        Try
            intEtapa = 6
            lblStatusVerbas.Text = "Consultando Banco Local Vendas : " & lngCodCliente & " - " & Format(dttInicio, "dd/MM/yyyy")
            intEtapa = 7
            Application.DoEvents()
            intEtapa = 8
            ' A customer with a null codcliprinc maps to 0 in the subquery, so the sum then covers
            ' customers whose codcliprinc is 0. An unknown customer makes the subquery empty and
            ' the sum null.
            strSql = " select    sum(i.qt*i.pvenda) as vlvenda " & vbCrLf &
                     " from      pcpedc c, pcpedi i, pcprodut p, pcfornec f, pcclient e " & vbCrLf &
                     " where     c.numped = i.numped and e.codcli = c.codcli and p.codprod = i.codprod and " & vbCrLf &
                     "           p.codfornec = f.codfornec and c.condvenda = 1 and c.dtcancel is null and " & vbCrLf &
                     "           NVL(i.bonific,'N') = 'N' and c.data between '" & Format(dttInicio, "dd.MM.yyyy") & " 00:00' and '" & Format(dttFim, "dd.MM.yyyy") & " 23:59:59' and " & vbCrLf &
                     "           e.codcliprinc in (select NVL(codcliprinc,0) from pcclient where codcli = " & lngCodCliente & ")" &
                     " and f.codfornec = " & lngCodForn 'Pegar somente na marca selecionada

            intEtapa = 9
            ' RetornaDT reports failure through its Boolean result. The Throw turns that result
            ' into an exception naming the customer, which the Catch below passes on.
            If Not bdOracle.RetornaDT(strSql, dtbVendaReal) Then Throw New Exception("Consulta de vendas do cliente " & lngCodCliente & " falhou")
            intEtapa = 10
            dblValVenda = 0
            intEtapa = 11
            If Not dtbVendaReal Is Nothing Then
                intEtapa = 12
                ' SUM without GROUP BY yields one row, which is null when no items match and then
                ' counts as 0. Items of 2 at 10.5 and 1 at 4 give 25.
                If dtbVendaReal.Rows.Count > 0 Then
                    intEtapa = 13
                    For Each row As Object In dtbVendaReal.Rows
                        intEtapa = 14
                        dblValVenda += CDbl(IIf(IsDBNull(row("vlvenda")), 0, row("vlvenda")))
                        intEtapa = 15
                    Next
                    intEtapa = 16
                End If
                intEtapa = 17
                dtbVendaReal.Dispose()
                intEtapa = 18
            End If
            intEtapa = 19
            ConsultaValorVendaCliente = dblValVenda
        Catch ex As Exception
            intEtapa = 21
            ' Rethrowing keeps the original exception, so btnAtualizar_Click shows the error and
            ' stops the run.
            Throw
        End Try
    End Function

End Class
