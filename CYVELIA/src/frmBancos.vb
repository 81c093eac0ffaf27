''' <summary>
''' Registers a bank by inserting its code and name into tbl_bancos once both text boxes are filled.
''' Enter in either box moves focus to the next control. Closing the form by any route tells
''' frmBancosSeleciona to refresh its list, so new banks appear there.
''' </summary>
Public Class frmBancos

    Dim Conexao As New Conexao

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Dim sSql As String = ""
        If txtCodBanco.Text = "" Then
            MsgBox("Informe o código do banco!!", vbExclamation, "Atenção!!")
            txtCodBanco.Focus()
            Exit Sub
        End If
        If txtNomeBanco.Text = "" Then
            MsgBox("Informe o nome do banco!!", vbExclamation, "Atenção!!")
            txtNomeBanco.Focus()
            Exit Sub
        End If

        ' Single quotes are doubled so a value like O'Brien stays inside its SQL string literal.
        sSql = "INSERT INTO tbl_bancos (numero, nomeBanco) VALUES ('" & Replace(txtCodBanco.Text, "'", "''") & "','" & Replace(txtNomeBanco.Text, "'", "''") & "')"
        Conexao.Executa(sSql)

        xMsgBox.Show("Banco Cadastrado com sucesso!", xMsgBox.Contexto.OK, "Cadastro realizado com sucesso!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

        ' Both boxes are cleared so another bank can be entered without reopening the form.
        txtCodBanco.Text = ""
        txtNomeBanco.Text = ""

    End Sub

    Private Sub txtCodBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodBanco.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            ' Marking the key handled keeps the text box from processing the Enter itself.
            e.Handled = True
        End If
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub frmBancos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmBancosSeleciona.AtualizaLista()
    End Sub

    Private Sub txtCodBanco_TextChanged(sender As Object, e As EventArgs) Handles txtCodBanco.TextChanged

    End Sub

    Private Sub txtNomeBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomeBanco.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtNomeBanco_TextChanged(sender As Object, e As EventArgs) Handles txtNomeBanco.TextChanged

    End Sub

    Private Sub frmBancos_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
