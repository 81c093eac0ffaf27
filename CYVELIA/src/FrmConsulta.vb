''' <summary>
''' Runs the trimmed text of TxtConsulta through ConexaoOracle: BtnAtualizar passes it to RetornaDT
''' with a table that is then bound to the grid, while Button1 passes it to Executa and shows
''' nothing. Blank input does nothing, and exceptions go to xError.Show.
''' </summary>
Public Class FrmConsulta
    Private Sub BtnAtualizar_Click(sender As Object, e As EventArgs) Handles BtnAtualizar.Click
        ' A new table on each click, so the grid doesn't keep rows from an earlier query.
        Dim tabela As New DataTable
        Dim Conexao As New ConexaoOracle
        Try
            If TxtConsulta.Text.Trim <> "" Then
                Conexao.RetornaDT(TxtConsulta.Text.Trim, tabela)
                dtgConsulta.DataSource = tabela
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Conexao As New ConexaoOracle
        Try
            If TxtConsulta.Text.Trim <> "" Then
                Conexao.Executa(TxtConsulta.Text.Trim)
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub
End Class
