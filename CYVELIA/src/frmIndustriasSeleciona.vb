Imports C1.Win.C1List

''' <summary>
''' Lists every industry from the Industrias table in lstIndustrias, loading it when the form opens
''' and again on Atualizar. AtualizaLista clears the list, queries and binds the rows, shows the
''' count, and then always calls ConfiguraLista to lay out the columns.
''' </summary>
Public Class frmIndustriasSeleciona
    Dim Conexao As New Conexao
    Private Geral As New clsGeral
#Region "FUNÇÕES DE USUÁRIO"
#End Region

    ''' <summary>
    ''' The three columns follow the query's field order: hidden id, code, then name.
    ''' </summary>
    Public Sub ConfiguraLista(Tipo As ListaCombo.enTipo)
        With New ListaCombo
            .QtdColunas = 3
            ' Column 0 maps to the first selected field, i.id.
            .Col0Nome = "id" : .Col0Visivel = False
            .Col1Nome = "Código" : .Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda : .Col1Tamanho = 50
            .Col2Nome = "Nome Industria" : .Col2Tamanho = 310 : .Col2Alinhamento = ListaCombo.enAlinhamento.Esquerda
            .ParametrosLista(Tipo, lstIndustrias, DataModeEnum.Normal)
        End With
    End Sub
    Public Sub AtualizaLista()
        Dim SQL As String = "", dt As DataTable
        Try
            ' Clearing first removes the old rows, and DoEvents lets the list repaint before the
            ' query runs.
            Me.lstIndustrias.ClearItems() : Application.DoEvents()

            ' "order by 3" sorts by the third selected field, NomeIndustria, so reordering the
            ' select list changes the sort.
            SQL = " select i.id, i.CodIndustria, i.NomeIndustria " &
                  " from   Industrias i " &
                  " order by 3 "
            dt = Conexao.RetornaDT(SQL)
            Me.lstIndustrias.DataSource = dt
            ' Read after binding, so the count matches the rows just loaded.
            lblSomaQtd.Value = lstIndustrias.ListCount

        Catch ex As Exception
        Finally
            ' Runs even when the query throws, so the column layout (hidden id, widths) is always
            ' reapplied after the data source changes.
            ConfiguraLista(ListaCombo.enTipo.Configurar)
        End Try
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        frmIndustrias.ShowDialog()
    End Sub

    Private Sub frmIndustriasSeleciona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AtualizaLista()
    End Sub

    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        AtualizaLista()
    End Sub
End Class
