' Shows the most recent entries of the MySQL logs table in a grid, optionally narrowed to rows
' whose IdVerba contains the typed text. On load the column layout is built first (Montar), then
' the list is filled. The Refresh and Search buttons both end up in AtualizaLista, which reapplies
' the layout (Configurar) after each fill.
Imports System.Windows.Forms
Public Class frmLogs

    Dim Conexao As New Conexao
    Dim Geral As New clsGeral

    Public Sub ConfiguraLista(Tipo As ListaCombo.enTipo)
        Dim ListaPadrao As New ListaCombo

        ' Four columns map to the four selected fields in order; column 0 holds the id but stays
        ' hidden.
        ListaPadrao.QtdColunas = 4

        ListaPadrao.Col0Nome = "id"
        ListaPadrao.Col0Visivel = False

        ListaPadrao.Col1Nome = "Código"
        ListaPadrao.Col1Alinhamento = ListaCombo.enAlinhamento.Centro
        ListaPadrao.Col1Tamanho = 120
        ListaPadrao.Col2Nome = "Data"
        ListaPadrao.Col2Tamanho = 160
        ListaPadrao.Col2Alinhamento = ListaCombo.enAlinhamento.Centro
        ListaPadrao.Col3Nome = "Mensagem"
        ListaPadrao.Col3Tamanho = 535
        ListaPadrao.Col3Alinhamento = ListaCombo.enAlinhamento.Esquerda


        ListaPadrao.ParametrosLista(Tipo, lstLogs, C1.Win.C1List.DataModeEnum.Normal)
    End Sub

    Sub AtualizaLista()

        Dim sSQL As String = ""

        Dim dt As DataTable

        Dim strFiltroIdVerba As String = ""
        Try

            If txtIdVerba.Text <> "" Then
                ' The text is escaped and wrapped in % wildcards for a substring match, so typing
                ' 12 matches any IdVerba containing 12.
                strFiltroIdVerba = " and l.IdVerba like '%" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtIdVerba.Text) & "%'"
            End If

            lstLogs.ClearItems()

            ' Lets the cleared grid repaint before the query blocks the UI thread.
            Application.DoEvents()

            ' Rows with an empty IdVerba are skipped, and the newest 50 are kept, ordered by id
            ' descending.
            sSQL = " select l.id, l.IdVerba, l.hora, l.mensagem " &
                    " from   logs l " &
                    " where l.IdVerba <> '' " & strFiltroIdVerba &
                    "  order by l.id DESC LIMIT 50 "

            dt = Conexao.RetornaDT(sSQL)

            lstLogs.DataSource = dt

            lblSomaQtd.Value = lstLogs.ListCount

        Catch ex As Exception

        Finally
            ' Runs whether or not the query succeeded, so the grid keeps its column setup.
            ConfiguraLista(ListaCombo.enTipo.Configurar)

        End Try
    End Sub

    Private Sub frmLogs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ConfiguraLista(ListaCombo.enTipo.Montar)

        Call AtualizaLista()
    End Sub

    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        Call AtualizaLista()

    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click

        txtIdVerba.Text = ""
        lstLogs.ClearFields()

        lblSomaQtd.Value = 0

        Me.Close()
    End Sub

    Private Sub btnPesquisar_Click(sender As Object, e As EventArgs) Handles btnPesquisar.Click

        ' Searching reuses the refresh path, so both read the same filter box.
        btnAtualizar.PerformClick()

    End Sub
End Class
