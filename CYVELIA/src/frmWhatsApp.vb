''' <summary>
''' Saves the user's WhatsApp number when Atualizar is clicked. The entry must be non-empty and at
''' least ten characters long. It then updates Celular on active tbl_usuarios rows for the
''' representative code and closes the form.
''' </summary>
Public Class frmWhatsApp
    Dim Conexao As Conexao = New Conexao()
    ''' <summary>
    ''' Field initializers run in declaration order, so Conexao already exists when the code is read
    ''' here, once per form instance.
    ''' </summary>
    Dim strCodRca As String = Conexao.CodRepresentante
    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        Dim strConsulta As String = ""
        Dim RsAtz As DataTable

        If txtWhatsApp.Text = "" Then

            MsgBox("Informe seu WhatsApp!", MsgBoxStyle.Information, "Informe seu WhatsApp!")
            txtWhatsApp.Focus()

            Exit Sub
        End If

        If Len(txtWhatsApp.Text) < 10 Then
            MsgBox("Preencha corretamente seu telefone: (xx) xxxx-xxxxx", MsgBoxStyle.Information, "Informe seu WhatsApp!")
            txtWhatsApp.Text = ""
            txtWhatsApp.Focus()
            Exit Sub
        End If


        ' Single quotes and backslashes are removed because the text is concatenated directly into
        ' the SQL.
        strConsulta = "UPDATE tbl_usuarios SET Celular = '" & Replace(Replace(txtWhatsApp.Text, "'", ""), "\", "") & "' WHERE rca = '" & strCodRca & "' and status = 1 "


        RsAtz = Conexao.RetornaDT(strConsulta)

        MsgBox("Cadastro Atualizado com sucesso!", MsgBoxStyle.Information, "Cadastro Atualizado!")

        Me.Close()



    End Sub
End Class
