Partial Public Class frmVerbas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter acts like Tab: it moves focus to the next control. Every KeyPress handler below
    ''' follows the same pattern.
    ''' </summary>
    Private Sub txtRazaoSocial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRazaoSocial.KeyPress
        ' Keys.Enter is 13, the same code as the carriage return typed by Enter. Setting Handled
        ' keeps the key from also reaching the control.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCNPJ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCNPJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub cmbBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbBanco.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub cmbBanco_TextChanged(sender As Object, e As EventArgs) Handles cmbBanco.TextChanged

    End Sub

    Private Sub txtAgencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAgencia.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtAgencia_TextChanged(sender As Object, e As EventArgs) Handles txtAgencia.TextChanged

    End Sub

    Private Sub txtConta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConta.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtPeriodoIni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPeriodoIni.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtPeriodoFim_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPeriodoFim.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub cmbTipoVerba_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The check runs when focus leaves the combo, so the supervisor fields update once per edit
    ''' rather than on every keystroke.
    ''' </summary>
    Private Sub cmbTipoVerba_LostFocus(sender As Object, e As EventArgs)
        ' The text comparison is exact and case-sensitive. The supervisor label, code and name
        ' appear only for "FIDELIDADE" and are hidden for every other type.
        If cmbTipoVerba.Text = "FIDELIDADE" Then
            lblEquipeSV.Visible = True
            txtcodsup.Visible = True
            txtNomeSV.Visible = True
        Else
            lblEquipeSV.Visible = False
            txtcodsup.Visible = False
            txtNomeSV.Visible = False

        End If
    End Sub
    Private Sub cmbTipoVerba_TextChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub txtValorVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorVenda.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub cmbIndustrias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbIndustrias.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtNegociacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNegociacao.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtProdutos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProdutos.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtPedidos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPedidos.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtIE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIE.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtIE_TextChanged(sender As Object, e As EventArgs) Handles txtIE.TextChanged

    End Sub

    Private Sub txtNomeRep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomeRep.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtRG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRG.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCPF_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCPF.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    Private Sub txtcodsup_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtcodsup_LostFocus(sender As Object, e As EventArgs)
        Dim sql As String = ""
        ' The code is put inside a quoted literal, so each apostrophe is doubled to keep it from
        ' ending the string early. Only users with nivel = 3 are matched.
        sql = "select nome from tbl_usuarios where supervisor = '" & txtcodsup.Text.Replace("'", "''") & "' and nivel = 3 "
        Dim dt As DataTable = Conexao.RetornaDT(sql)
        If dt.Rows.Count > 0 Then
            ' If several users share this supervisor code, only the first row returned supplies
            ' the name.
            txtNomeSV.Text = dt.Rows(0)!nome
        Else
            ' With no match, the name field keeps whatever it showed before, and focus goes back
            ' to the code box so the user can retype it.
            MsgBox("Código de Supervisor inválido, tente novamente!", MsgBoxStyle.Exclamation, "Atenção!")
            txtcodsup.Focus()
        End If
    End Sub
    Private Sub txtcodsup_TextChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub txtNomeSV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomeSV.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCodCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCodCliente.TextChanged

    End Sub


    Private Sub picAdicionaCliente_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub txtRazaoSocial_TextChanged(sender As Object, e As EventArgs) Handles txtRazaoSocial.TextChanged

    End Sub

    Private Sub txtEmailCliente_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtEmailCliente_LostFocus(sender As Object, e As EventArgs)
        ' An empty address is not checked, so the field may be left blank without a warning.
        If txtEmailCliente.Text <> "" Then
            ' The trimmed text is validated, but the box keeps the untrimmed text.
            If VerificaEmail(Trim(txtEmailCliente.Text)) Then
                txtEmailCliente.BorderColor = Color.Green
                txtEmailCliente.BackColor = Color.Honeydew
            Else
                txtEmailCliente.BorderColor = Color.Red
                txtEmailCliente.BackColor = Color.MistyRose
                xMsgBox.Show("O e-mail:" & txtEmailCliente.Text & " não é um e-mail válido. Corrija antes de continuar!", xMsgBox.Contexto.Erro, "E-mail inválido!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                ' The rejected address is cleared before focus returns, so an invalid value never
                ' stays in the field.
                txtEmailCliente.Text = ""
                txtEmailCliente.Focus()
            End If
        End If
    End Sub
    Private Sub txtEmailCliente_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtEmailClienteConf_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtEmailClienteConf_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty confirmation is skipped. Any exception during the check is caught, and no message
    ''' is shown.
    ''' </summary>
    Private Sub txtEmailClienteConf_LostFocus(sender As Object, e As EventArgs)

        Try
            If txtEmailClienteConf.Text <> "" Then

                If txtEmailClienteConf.Text = txtEmailCliente.Text Then
                    txtEmailClienteConf.BorderColor = Color.Green
                    txtEmailClienteConf.BackColor = Color.Honeydew
                Else
                    xMsgBox.Show("O e-mail de confirmação:" & txtEmailClienteConf.Text & " está diferente do email principal. Corrija antes de continuar!", xMsgBox.Contexto.Warning, "E-mail Diferente!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    txtEmailClienteConf.BorderColor = Color.Red
                    txtEmailClienteConf.BackColor = Color.MistyRose
                    txtEmailClienteConf.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAtualizaEmailDigital_Click(sender As Object, e As EventArgs)
        Try

            ' Only the confirmation is trimmed. The main field must equal it exactly, including
            ' case, so a trailing space in the main field makes the comparison fail.
            If txtEmailClienteConf.Text.Trim = txtEmailCliente.Text Then

                ' Atualiza a tabela Entidades para o cliente enviar a VerbaDigital
                Dim sql5 As String
                ' The confirmation text is stored as typed, with its apostrophes doubled.
                ' EmailEnviado is reset to 'N' so the new address counts as not yet sent.
                sql5 = "UPDATE Entidades SET  " &
                       "EmailVerbaDig = '" & txtEmailClienteConf.Text.Replace("'", "''") & "', " &
                       "EmailEnviado = 'N' " &
                       " WHERE CodEnt = '" & txtCodCliente.Text.Replace("'", "''") & "'"
                ' The success message is shown only when Executa reports true. Otherwise the user
                ' gets the warning and nothing else changes.
                If Conexao.Executa(sql5) Then

                    xMsgBox.Show("Parabéns! " & txtEmailCliente.Text & " já está quase pronto para as VERBAS DIGITAIS " & vbNewLine &
                                 "Basta aguardar alguns minutos, para o envio do email e solicitar ao Cliente que acesse o e-mail informado e clicar no ícone de confirmação!",
                                 xMsgBox.Contexto.OK,
                                 "Ok!",
                                 xMsgBox.Foco.Botao1,
                                 "", "", "", "",
                                 xMsgBox.Formato.Erro)


                Else
                    xMsgBox.Show("Whoooops! Algo não saiu certo nessa tentativa #5544 " & vbNewLine &
                                 "Tente novamente mais tarde ou informe " & vbNewLine &
                                 "através do Whatsapp (00) 9 0000-0000",
                                 xMsgBox.Contexto.Warning,
                                 "Atenção, Algo saiu errado =/",
                                 xMsgBox.Foco.Botao1,
                                 "", "", "", "",
                                 xMsgBox.Formato.Erro)
                    Exit Sub
                End If
            Else
                ' Only the confirmation is cleared. The main address is kept, so the user retypes
                ' just the confirmation before trying again.
                txtEmailClienteConf.Text = ""

                xMsgBox.Show("Whoooops! O Email informado no campo de confirmação não são iguais !" & vbNewLine &
                             "Informe novamente os emails !",
                             xMsgBox.Contexto.Warning,
                             "Atenção, Algo saiu errado =/",
                             xMsgBox.Foco.Botao1,
                             "", "", "", "",
                             xMsgBox.Formato.Erro)
                txtEmailClienteConf.Focus()
                Exit Sub

            End If
        Catch ex As Exception
            ' Any exception is reported with the assembly name, this form's name and the method
            ' name, so the source of the failure can be found.
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name,
                        Me.Name,
                        Reflection.MethodBase.GetCurrentMethod.Name,
                        ex.Message.ToString,
                        Erl.ToString, True)
        End Try

    End Sub
    Private Sub btnAlterarEmail_Click(sender As Object, e As EventArgs)
        ' Re-enabling the button lets a changed address be saved again through the update.
        btnAtualizaEmailDigital.Enabled = True
        txtEmailCliente.Focus()
    End Sub

    ''' <summary>
    ''' This resets the customer, bank and amount fields and makes the customer and bank fields
    ''' editable again. The e-mail fields, the supervisor code and name, and the supervisor fields'
    ''' visibility are left unchanged.
    ''' </summary>
    Private Sub btnLimpar_Click(sender As Object, e As EventArgs) Handles btnLimpar.Click
        txtCodCliente.Text = ""
        txtRazaoSocial.ReadOnly = False
        txtCNPJ.ReadOnly = False
        txtIE.ReadOnly = False
        cmbBanco.ReadOnly = False
        txtAgencia.ReadOnly = False
        txtConta.ReadOnly = False
        txtRazaoSocial.Text = ""
        txtCNPJ.Text = ""
        txtIE.Text = ""
        txtAgencia.Text = ""
        txtConta.Text = ""
        ' The combos get their prompt text back, not an empty string.
        cmbBanco.Text = "SELECIONE O BANCO"
        cmbTipoVerba.Text = "SELECIONE O TIPO"
        txtValorVenda.Value = 0
        txtValorVerba.Value = 0
        ' The integer 0 is converted to the text "0".
        txtPorcentagem.Text = 0
        cmbIndustrias.Text = "SELECIONE A INDUSTRIA"
        txtNegociacao.Text = ""
        txtProdutos.Text = ""
        txtPedidos.Text = ""
        txtNomeRep.Text = ""
        txtRG.Text = ""
        txtCPF.Text = ""

    End Sub

End Class
