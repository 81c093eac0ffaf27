Public Class frmBancosSeleciona
    Dim Conexao As New Conexao
    Dim Geral As New clsGeral
    Public Sub ConfiguraLista(ByVal Tipo As ListaCombo.enTipo)
        Dim Lista As New ListaCombo

        Lista.QtdColunas = 3

        ' Column order matches the select in AtualizaLista: id, numero, nomeBanco. The id column
        ' is bound but hidden, so only number and bank name show.
        Lista.Col0Nome = "id"
        Lista.Col0Visivel = False

        Lista.Col1Nome = "Número"
        Lista.Col1Alinhamento = ListaCombo.enAlinhamento.Centro
        Lista.Col1Tamanho = 50

        Lista.Col2Nome = "Banco"
        Lista.Col2Tamanho = 260
        Lista.Col2Alinhamento = ListaCombo.enAlinhamento.Esquerda

        Lista.ParametrosLista(Tipo, lstBancos, C1.Win.C1List.DataModeEnum.Normal)

    End Sub
    Public Sub AtualizaLista()
        Dim sSQL As String = ""
        Dim dt As DataTable
        Try
            ' The list is cleared and DoEvents lets the form repaint before the query runs.
            lstBancos.ClearItems()
            Application.DoEvents()

            ' Rows are sorted by bank number, since "order by 2" refers to the second selected
            ' column.
            sSQL = " select b.id, b.numero, b.nomeBanco " & _
                   " from   tbl_bancos b " & _
                   " order by 2 "

            dt = Conexao.RetornaDT(sSQL)

            lstBancos.DataSource = dt
            ' The total label shows how many rows were bound.
            lblSomaQtd.Value = lstBancos.ListCount

        Catch ex As Exception
        Finally
            ' This runs in Finally, so the column layout is reapplied after every refresh attempt,
            ' even when the query throws.
            ConfiguraLista(ListaCombo.enTipo.Configurar)
        End Try
    End Sub
    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        AtualizaLista()
    End Sub

    ''' <summary>
    ''' Load, focus and the refresh button all call AtualizaLista, so each path reruns the query.
    ''' </summary>
    Private Sub frmBancosSeleciona_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        AtualizaLista()
    End Sub

    Private Sub frmBancosSeleciona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AtualizaLista()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        ' Opens the bank dialog modally. This handler does not refresh the list itself afterwards.
        Call My.Forms.frmBancos.ShowDialog()
    End Sub
End Class
