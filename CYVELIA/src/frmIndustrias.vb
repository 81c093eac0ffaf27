''' <summary>
''' Saves a new industry code and name to the Industrias table through this form's Conexao instance,
''' after checking that neither box is empty. The code box only takes keys that clsGeral.SoNumeros
''' passes through. Closing the form tells frmIndustriasSeleciona to refresh its list, so the new
''' entries appear there.
''' </summary>
Public Class frmIndustrias
    Dim Conexao As New Conexao
    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Dim SqlComando As String = ""

        If txtCodIndustria.Text = "" Then
            MsgBox("Informe o código do banco!!", MsgBoxStyle.Exclamation, "Atenção!!")
            txtCodIndustria.Focus()
            Exit Sub
        ElseIf txtNomeIndustria.Text = "" Then
            MsgBox("Informe o nome do banco!!", MsgBoxStyle.Exclamation, "Atenção!!")
            txtNomeIndustria.Focus()
            Exit Sub
        End If

        ' Each single quote is doubled so it stays inside the SQL literal; for example, D'Ouro is
        ' sent as D''Ouro.
        SqlComando = "INSERT INTO Industrias (CodIndustria, NomeIndustria) VALUES ('" & Replace(txtCodIndustria.Text, "'", "''") & "','" & Replace(txtNomeIndustria.Text, "'", "''") & "')"
        Conexao.Executa(SqlComando)
        xMsgBox.Show("Industria Cadastrada com Sucesso!", xMsgBox.Contexto.OK, "Cadastro com Sucesso!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
        ' Both boxes are cleared after saving, so the next industry can be typed in without
        ' reopening the form.
        txtCodIndustria.Text = ""
        txtNomeIndustria.Text = ""
    End Sub

    Private Sub txtCodIndustria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodIndustria.KeyPress
        Dim Key As Int16

        Key = Asc(e.KeyChar)
        Key = clsGeral.SoNumeros(Key)
        ' A result of 0 marks the key as handled, so that character never reaches the box.
        If Key = 0 Then e.Handled = True
    End Sub

    Private Sub frmIndustrias_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Call My.Forms.frmIndustriasSeleciona.AtualizaLista()
    End Sub
End Class
