' Collects a verba request for one customer and saves it to MySQL. Entering a customer code looks
' up the customer, fills and locks the customer and bank fields, and shows the digital-verba
' e-mail block. That block's address can be checked, confirmed and written back to the customer
' record. The verba and the percentage are each filled in from the other against the sale value
' whenever either box loses focus. The Gravar button validates the form and inserts the request.
' Conexao supplies the connection string and the logged-in user's codes. Gravar depends on a
' successful lookup, because it rejects an empty company name.
Imports MySql.Data.MySqlClient

Partial Public Class frmVerbas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every KeyPress handler in this form turns Enter (character code 13, which equals Keys.Enter)
    ''' into a Tab keystroke, so focus follows the tab order. Setting Handled stops the control from
    ''' also receiving the Enter character.
    ''' </summary>
    Private Sub txtRazaoSocial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRazaoSocial.KeyPress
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

    Private Sub cmbTipoVerba_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoVerba.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The three supervisor-team controls appear only when the combo text is exactly "FIDELIDADE".
    ''' Any other text hides them, including the "SELECIONE O TIPO" placeholder that btnLimpar
    ''' writes.
    ''' </summary>
    Private Sub cmbTipoVerba_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoVerba.LostFocus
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
    Private Sub cmbTipoVerba_TextChanged(sender As Object, e As EventArgs) Handles cmbTipoVerba.TextChanged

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
    Private Sub txtcodsup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcodsup.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtcodsup_LostFocus(sender As Object, e As EventArgs) Handles txtcodsup.LostFocus
        Dim sql As String = ""
        ' Doubling each single quote keeps a typed quote inside the SQL string literal. Only users
        ' with nivel 3 whose supervisor column equals the typed code match.
        sql = "select nome from tbl_usuarios where supervisor = '" & txtcodsup.Text.Replace("'", "''") & "' and nivel = 3 "
        Dim dt As DataTable = Conexao.RetornaDT(sql)
        ' When several users match, the first returned row supplies the name. When none match, the
        ' message is shown and focus goes back to the code box so it can be retyped.
        If dt.Rows.Count > 0 Then
            txtNomeSV.Text = dt.Rows(0)!nome
        Else
            MsgBox("Código de Supervisor inválido, tente novamente!", MsgBoxStyle.Exclamation, "Atenção!")
            txtcodsup.Focus()
        End If
    End Sub
    Private Sub txtcodsup_TextChanged(sender As Object, e As EventArgs) Handles txtcodsup.TextChanged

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

    Private Sub txtEmailCliente_TextChanged(sender As Object, e As EventArgs) Handles txtEmailCliente.TextChanged

    End Sub

    Private Sub txtEmailCliente_LostFocus(sender As Object, e As EventArgs) Handles txtEmailCliente.LostFocus
        ' An empty box skips validation and keeps whatever colours it had. Only the check uses the
        ' trimmed text; the box keeps the text as typed.
        If txtEmailCliente.Text <> "" Then
            If frmAtualizaClientes.VerificaEmail(Trim(txtEmailCliente.Text)) Then
                txtEmailCliente.BorderColor = Color.Green
                txtEmailCliente.BackColor = Color.Honeydew
            Else
                txtEmailCliente.BorderColor = Color.Red
                txtEmailCliente.BackColor = Color.MistyRose
                xMsgBox.Show("O e-mail:" & txtEmailCliente.Text & " não é um e-mail válido. Corrija antes de continuar!", xMsgBox.Contexto.Erro, "E-mail inválido!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                ' On an invalid address the box is cleared before focus returns. The next
                ' LostFocus then sees an empty box and does not show the message again.
                txtEmailCliente.Text = ""
                txtEmailCliente.Focus()
            End If
        End If
    End Sub
    Private Sub txtEmailCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmailCliente.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtEmailClienteConf_TextChanged(sender As Object, e As EventArgs) Handles txtEmailClienteConf.TextChanged

    End Sub

    Private Sub txtEmailClienteConf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmailClienteConf.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtEmailClienteConf_LostFocus(sender As Object, e As EventArgs) Handles txtEmailClienteConf.LostFocus

        Try
            ' The comparison uses both texts as typed, without trimming. On a mismatch the
            ' confirmation keeps its text and only turns red. Any exception raised here is caught
            ' and dropped without a message.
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

    Private Sub btnAtualizaEmailDigital_Click(sender As Object, e As EventArgs) Handles btnAtualizaEmailDigital.Click
        Try

            ' The two addresses must match before anything is written. Only the confirmation side
            ' is trimmed for this comparison.
            If txtEmailClienteConf.Text.Trim = txtEmailCliente.Text Then

                ' Atualiza a tabela Entidades para o cliente enviar a VerbaDigital
                Dim strSql As String
                ' The confirmation address is stored as the customer's digital-verba e-mail, and
                ' EmailEnviado is set back to 'N' on every save, even when the address is
                ' unchanged. The row is chosen by the customer code currently in txtCodCliente.
                strSql = "UPDATE Entidades SET  " &
                       "EmailVerbaDig = '" & txtEmailClienteConf.Text.Replace("'", "''") & "', " &
                       "EmailEnviado = 'N' " &
                       " WHERE CodEnt = '" & txtCodCliente.Text.Replace("'", "''") & "'"
                ' Conexao.Executa returns a Boolean, and the success or failure message is chosen
                ' from it.
                If Conexao.Executa(strSql) Then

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
                ' On a mismatch the confirmation is emptied and focused, so the user has to type
                ' it again.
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
            ' The error dialog receives the assembly name, the form name, the current method name
            ' and the exception message. The other handlers in this form report errors the same
            ' way.
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name,
                        Me.Name,
                        Reflection.MethodBase.GetCurrentMethod.Name,
                        ex.Message.ToString,
                        Erl.ToString, True)
        End Try

    End Sub
    Private Sub btnAlterarEmail_Click(sender As Object, e As EventArgs) Handles btnAlterarEmail.Click
        ' Re-enables the update button and puts the cursor in the main e-mail box so a new address
        ' can be typed.
        btnAtualizaEmailDigital.Enabled = True
        txtEmailCliente.Focus()
    End Sub

    Private Sub btnLimpar_Click(sender As Object, e As EventArgs) Handles btnLimpar.Click
        ' Unlocks the fields that BuscaEntidade made read-only and empties them. The e-mail boxes,
        ' the visibility of the digital-verba block, the period dates and the supervisor fields
        ' keep their values.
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
        ' These placeholder strings are the exact texts that btnGravar rejects as "nothing
        ' selected", so they must stay identical to the ones tested there.
        cmbBanco.Text = "SELECIONE O BANCO"
        cmbTipoVerba.Text = "SELECIONE O TIPO"
        txtValorVenda.Value = 0
        txtValorVerba.Value = 0
        ' The integer 0 is converted to the text "0", which CalculaVerba reads as a zero
        ' percentage.
        txtPorcentagem.Text = 0
        cmbIndustrias.Text = "SELECIONE A INDUSTRIA"
        txtNegociacao.Text = ""
        txtProdutos.Text = ""
        txtPedidos.Text = ""
        txtNomeRep.Text = ""
        txtRG.Text = ""
        txtCPF.Text = ""

    End Sub

    ''' <summary>
    ''' Fills the combos, sets the period to the current month and shows the logged-in user on the
    ''' status bar.
    ''' </summary>
    Private Sub frmVerbas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ComboBanco()
            ComboIndustrias()
            ' The list is built in code. The exact text "FIDELIDADE" is what
            ' cmbTipoVerba_LostFocus tests for.
            cmbTipoVerba.AddItem("TRADE MKT")
            cmbTipoVerba.AddItem("COMPRAS")
            cmbTipoVerba.AddItem("GGV")
            cmbTipoVerba.AddItem("GERENCIAL")
            cmbTipoVerba.AddItem("PROCTER")
            cmbTipoVerba.AddItem("FIDELIDADE")

            ' The period defaults to the whole current month. Day 0 of the next month is the last
            ' day of this month; in December, Month + 1 is 13, which DateSerial rolls into January
            ' of the following year before stepping back to 31 December.
            txtPeriodoIni.Value = DateSerial(Date.Today.Year, Date.Today.Month, 1)
            txtPeriodoFim.Value = DateSerial(Date.Today.Year, Date.Today.Month + 1, 0)

            ' These values come from the logged-in session. CodSupervisor and CodRepresentante are
            ' also the codes btnGravar stores with the request.
            lblNomeFooter.Text = Conexao.Nome
            lblMailFooter.Text = Conexao.Email
            lblEquipeFooter.Text = Conexao.CodSupervisor
            lblCodRcaFooter.Text = Conexao.CodRepresentante
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The placeholder row has key 0, so ordering by the first column puts it first and selects it.
    ''' </summary>
    Private Sub ComboBanco()
        Dim oArgumentos As New ListaCombo

        ' UNION drops duplicate rows. Ordering by the numeric first column sorts the banks by
        ' number after the placeholder.
        Dim SQL As String = "select 0 as numero, 'SELECIONE O BANCO' as NomeBanco union select b.numero, b.NomeBanco from tbl_bancos b order by 1 "

        oArgumentos.QtdColunas = 2
        oArgumentos.Col0Nome = "numero"
        oArgumentos.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
        oArgumentos.Col0Tamanho = 35
        oArgumentos.Col1Nome = "NomeBanco"
        oArgumentos.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
        oArgumentos.Col1Tamanho = 300
        cmbBanco.DisplayMember = "NomeBanco"
        cmbBanco.ValueMember = "numero"

        ' The column setup is applied in two passes, one before DataSource is assigned and one
        ' after. ComboIndustrias uses the same order.
        oArgumentos.ParametrosCombo(ListaCombo.enTipo.Montar, cmbBanco, C1.Win.C1List.DataModeEnum.Normal)
        cmbBanco.DataSource = Conexao.RetornaDT(SQL)
        oArgumentos.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbBanco, C1.Win.C1List.DataModeEnum.Normal)
        ' The dropdown height comes from the loaded row count, so every bank, placeholder
        ' included, fits without scrolling.
        cmbBanco.MaxDropDownItems = cmbBanco.ListCount + 1
        cmbBanco.SelectedIndex = 0
        cmbBanco.DropDownWidth = 340
        cmbBanco.DropdownPosition = C1.Win.C1List.DropdownPositionEnum.AbsoluteRight
    End Sub

    ''' <summary>
    ''' No row is selected, so the combo keeps its placeholder until an industry is chosen.
    ''' </summary>
    Private Sub ComboIndustrias()
        Dim Combos As New ListaCombo

        Dim cSQL As String = "select i.CodIndustria, i.NomeIndustria from Industrias i order by 2 "

        With Combos
            .QtdColunas = 2
            .Col0Nome = "CodIndustria"
            .Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            ' The code column gets width 0 and the name column 213, while the code remains
            ' available as ValueMember for btnGravar's codforn.
            .Col0Tamanho = 0
            .Col1Nome = "NomeIndustria"
            .Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            .Col1Tamanho = 213
        End With

        cmbIndustrias.DisplayMember = "NomeIndustria"
        cmbIndustrias.ValueMember = "CodIndustria"
        Combos.ParametrosCombo(ListaCombo.enTipo.Montar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
        cmbIndustrias.DataSource = Conexao.RetornaDT(cSQL)
        Combos.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
        cmbIndustrias.DropDownWidth = 235
        cmbIndustrias.MaxDropDownItems = 15
        cmbIndustrias.DropdownPosition = 3
    End Sub

    Private Sub txtCodCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodCliente.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leave fires once per exit from the box (LostFocus also fires when a dialog opens), so the
    ''' lookup is joined to Leave only.
    ''' </summary>
    Private Sub txtCodCliente_Leave(sender As Object, e As EventArgs) Handles txtCodCliente.Leave
        ' A blank or whitespace-only code causes no lookup, so a code cleared after a failed
        ' lookup does not trigger the message again.
        If txtCodCliente.Text.Trim() <> "" Then
            BuscaEntidade()
        End If
    End Sub

    ''' <summary>
    ''' Loads the customer and its bank, locks the customer and bank fields (btnLimpar unlocks them)
    ''' and shows the digital-verba e-mail block. An unknown code is reported and cleared.
    ''' </summary>
    Private Sub BuscaEntidade()
        Dim sSql As String
        Dim dt As New DataTable
        Dim ConfEmail As String = ""

        Try
            ' The customer code is passed as a parameter rather than concatenated. The bank-name
            ' subquery returns at most one name and yields NULL when no bank number matches.
            sSql = "SELECT e.CodEnt, e.RazaoSocial, e.CNPJ, e.Banco, e.Agencia, e.Conta, e.inscricao, EmailVerbaDig, EmailConfirmado, " _
            & " (select b.nomeBanco from tbl_bancos b where e.banco = b.numero limit 1) as NomeBanco " _
            & "FROM Entidades e " _
            & "WHERE e.CodEnt = @cod "
            Dim cmd As New MySqlCommand(sSql, New MySqlConnection(Conexao.StringConexao))
            cmd.Parameters.AddWithValue("@cod", txtCodCliente.Text.Trim)
            ' The adapter opens the new connection for the fill and closes it afterwards, because
            ' the connection was closed when Fill was called.
            Call New MySqlDataAdapter(cmd).Fill(dt)

            If dt.Rows.Count > 0 Then
                ' Concatenating with "" turns a database NULL into an empty string before it
                ' reaches a text box.
                txtRazaoSocial.Text = dt.Rows(0)("RazaoSocial") & ""
                txtCNPJ.Text = Trim(dt.Rows(0)("CNPJ") & "")
                txtIE.Text = dt.Rows(0)("Inscricao") & ""
                ' The bank is shown by name through the combo text, not selected by number.
                ' btnGravar therefore stores this name.
                cmbBanco.Text = dt.Rows(0)("NomeBanco") & ""
                txtAgencia.Text = dt.Rows(0)("Agencia") & ""
                txtConta.Text = dt.Rows(0)("Conta") & ""
                txtEmailCliente.Text = dt.Rows(0)("EmailVerbaDig") & ""
                ' Copying the stored address into the confirmation box makes a freshly loaded
                ' customer pass the match checks without retyping.
                txtEmailClienteConf.Text = txtEmailCliente.Text
                ConfEmail = Trim(dt.Rows(0)("EmailConfirmado") & "")

                ' Only three combinations set the status label. Any other pair, such as an empty
                ' address with flag "S" or a flag that is neither "N" nor "S", leaves the label
                ' text and colour from the previous customer.
                If txtEmailCliente.Text = "" And ConfEmail = "N" Then
                    lblVerbasDigitais.Text = "Cliente sem e-mail cadastrado."
                    lblVerbasDigitais.ForeColor = Color.Red
                ElseIf txtEmailCliente.Text <> "" And ConfEmail = "N" Then
                    lblVerbasDigitais.Text = "Cliente não confirmou e-mail."
                    lblVerbasDigitais.ForeColor = Color.Orange
                ElseIf txtEmailCliente.Text <> "" And ConfEmail = "S" Then
                    lblVerbasDigitais.Text = "Cliente apto as verbas digitais!"
                    lblVerbasDigitais.ForeColor = Color.Green
                End If

                ' Digits are masked by length, counted after trimming. For example, 14 digits such
                ' as 12345678000190 become 12.345.678/0001-90, and 11 digits get the
                ' 000.000.000-00 pattern. A value of any other length, including one already
                ' masked, is left as stored.
                If Len(txtCNPJ.Text) = 14 Then
                    txtCNPJ.Text = Mid(txtCNPJ.Text, 1, 2) + "." + Mid(txtCNPJ.Text, 3, 3) + "." + Mid(txtCNPJ.Text, 6, 3) + "/" + Mid(txtCNPJ.Text, 9, 4) + "-" + Mid(txtCNPJ.Text, 13, 2)
                ElseIf Len(txtCNPJ.Text) = 11 Then
                    txtCNPJ.Text = Mid(txtCNPJ.Text, 1, 3) + "." + Mid(txtCNPJ.Text, 4, 3) + "." + Mid(txtCNPJ.Text, 7, 3) + "-" + Mid(txtCNPJ.Text, 10, 2)
                End If

                ' Locking these fields keeps the saved request tied to the customer data just
                ' loaded. btnLimpar is the only place in this form that unlocks them.
                txtRazaoSocial.ReadOnly = True
                txtCNPJ.ReadOnly = True
                txtIE.ReadOnly = True
                cmbBanco.ReadOnly = True
                txtAgencia.ReadOnly = True
                txtConta.ReadOnly = True
                gpbVerbasDigitais.Visible = True
            Else
                xMsgBox.Show("CLIENTE NÃO CADASTRADO OU SEM OS DADOS BANCÁRIOS!!" & vbNewLine &
                             "Para cadastrar ou atualizar os dados bancários desse cliente, entre em contato com a equipe de apoio da Exemplo Comercial",
                             xMsgBox.Contexto.Warning, "Cliente não encontrado!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                ' Clearing the code after a failed lookup means btnGravar's first check stops a
                ' save until a valid customer is loaded.
                txtCodCliente.Text = ""
            End If
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills in either the verba or the percentage from the other one and the sale value: 5% on
    ''' 2.000,00 gives 100,00; a verba of 150,00 on the same sale gives 7,50%. The verba comes from
    ''' the percentage only while it is zero (Zerar Cálculos clears all three).
    ''' </summary>
    Private Sub CalculaVerba()
        ' Text that IsNumeric rejects counts as a zero percentage. IsNumeric and the later
        ' conversion use the current culture's decimal separator.
        Dim vl_porc As Double = IIf(IsNumeric(txtPorcentagem.Text), txtPorcentagem.Text, 0)
        Dim vl_verba As Double = txtValorVerba.Value
        Dim vl_venda As Double = txtValorVenda.Value

        ' With no sale value there is nothing to divide by, so both fields are left untouched.
        If vl_venda = 0 Then Exit Sub
        ' When both the percentage and the verba are non-zero, the verba wins and the percentage
        ' is rewritten from it. For example, 10% typed over an existing 150,00 verba on a 2.000,00
        ' sale becomes 7,50%.
        If vl_porc > 0 And vl_verba = 0 Then
            txtValorVerba.Value = (vl_porc / 100) * vl_venda
        ElseIf vl_verba > 0 Then
            ' FormatNumber rounds to two decimals and uses the current culture's separators.
            txtPorcentagem.Text = FormatNumber((vl_verba / vl_venda) * 100, 2)
        End If
    End Sub

    ''' <summary>
    ''' Digits only (SoNumeros returns 0 for any other key); Enter moves on.
    ''' </summary>
    Private Sub txtPorcentagem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagem.KeyPress
        If clsGeral.SoNumeros(Asc(e.KeyChar)) = 0 Then
            e.Handled = True
        End If
        ' The Enter test does not depend on the digit filter above, so Enter always moves focus
        ' whatever SoNumeros returns for it.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtPorcentagem_LostFocus(sender As Object, e As EventArgs) Handles txtPorcentagem.LostFocus
        ' Leaving either the percentage or the verba box recalculates. Changing only the sale
        ' value does not recalculate until one of those two boxes loses focus.
        CalculaVerba()
    End Sub

    Private Sub txtValorVerba_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorVerba.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtValorVerba_LostFocus(sender As Object, e As EventArgs) Handles txtValorVerba.LostFocus
        CalculaVerba()
    End Sub

    ''' <summary>
    ''' Zerar Cálculos: all three are zeroed together, so a new percentage can take effect.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        txtValorVenda.Value = 0
        txtPorcentagem.Text = 0
        txtValorVerba.Value = 0
    End Sub

    ''' <summary>
    ''' Checks the customer, bank, industry, sale and verba, then inserts the request with status 0
    ''' for the logged-in supervisor and representative and shows its number. The period is stored
    ''' as "dd/MM/yyyy até dd/MM/yyyy", so the end date starts at character 16.
    ''' </summary>
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Dim strMsg As String = ""
        Try
            ' The checks run in order and only the first failure is reported. Period dates and the
            ' representative fields are not validated.
            If txtCodCliente.Text.Trim = "" Or txtRazaoSocial.Text.Trim = "" Then
                strMsg = "Informe o código do cliente e pesquise novamente!!"
            ElseIf cmbBanco.Text.Trim = "" Or cmbBanco.Text = "SELECIONE O BANCO" Then
                strMsg = "Selecione o banco utilizado pelo cliente!!"
            ElseIf cmbIndustrias.Text.Trim = "" Or cmbIndustrias.Text = "SELECIONE A INDUSTRIA" Or cmbIndustrias.Text = "ESCOLHA" Then
                strMsg = "Selecione a industria da negociação!!"
            ElseIf txtValorVenda.Value = 0 Then
                strMsg = "Informe o valor da venda!!"
            ElseIf txtValorVerba.Value = 0 Then
                strMsg = "Informe o valor da verba!!"
            End If
            If strMsg <> "" Then
                xMsgBox.Show(strMsg, xMsgBox.Contexto.Warning, "PREENCHA CORRETAMENTE!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                Exit Sub
            End If

            ' The type comes from the radio buttons, not from cmbTipoVerba. With none of the four
            ' checked, it stays TRADE MKT. The responsible party stays COMPRAS for TRADE MKT,
            ' COMPRAS and GERENCIAL, and equals the type for GGV and PROCTER.
            Dim strTipo As String = "TRADE MKT"
            Dim strResponsavel As String = "COMPRAS"
            If rdbCompras.Checked Then
                strTipo = "COMPRAS"
            ElseIf rdbGerencial.Checked Then
                strTipo = "GERENCIAL"
            ElseIf rdbGGV.Checked Then
                strTipo = "GGV"
                strResponsavel = "GGV"
            ElseIf rdbProcter.Checked Then
                strTipo = "PROCTER"
                strResponsavel = "PROCTER"
            End If

            ' Taking .Date drops any time part, so periodoini and periodofim hold midnight values.
            Dim dtIni As Date = CDate(txtPeriodoIni.Value).Date
            Dim dtFim As Date = CDate(txtPeriodoFim.Value).Date
            ' InvariantCulture keeps "/" as the date separator whatever the machine's regional
            ' settings.
            Dim strPeriodo As String = dtIni.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & " até " &
                                       dtFim.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

            ' Every new request gets status 0 and arquivo 'N'. last_insert_id() runs in the same
            ' command and on the same connection as the INSERT, so it returns this row's id.
            ' ExecuteScalar reads it from the SELECT, because the INSERT returns no result set.
            Dim cSql As String = "INSERT INTO tbl_pedverbas (supervisor, rca, tp_verba, responsavel, cod_cli, razao, cnpj, inscricao, banco, agencia, conta, " &
                                 "data, periodo, periodoini, periodofim, vl_verba, procent, vl_total_vb, negociacao, codforn, neg_realizada, n_pdido, prod_envolv, " &
                                 "NomeRep, RGRep, CPFRep, status, arquivo) VALUES (@supervisor, @rca, @tp_verba, @responsavel, @cod_cli, @razao, @cnpj, @inscricao, " &
                                 "@banco, @agencia, @conta, @data, @periodo, @periodoini, @periodofim, @vl_verba, @procent, @vl_total_vb, @negociacao, @codforn, " &
                                 "@neg_realizada, @n_pdido, @prod_envolv, @NomeRep, @RGRep, @CPFRep, 0, 'N'); select last_insert_id() "
            Using cmd As New MySqlCommand(cSql, New MySqlConnection(Conexao.StringConexao))
                With cmd.Parameters
                    .AddWithValue("@supervisor", Conexao.CodSupervisor)
                    .AddWithValue("@rca", Conexao.CodRepresentante)
                    .AddWithValue("@tp_verba", strTipo)
                    .AddWithValue("@responsavel", strResponsavel)
                    .AddWithValue("@cod_cli", txtCodCliente.Text.Trim)
                    .AddWithValue("@razao", txtRazaoSocial.Text.Trim)
                    .AddWithValue("@cnpj", txtCNPJ.Text.Trim)
                    .AddWithValue("@inscricao", txtIE.Text.Trim)
                    ' The bank is saved as the name shown in the combo, not as a bank number.
                    .AddWithValue("@banco", cmbBanco.Text.Trim)
                    .AddWithValue("@agencia", txtAgencia.Text.Trim)
                    .AddWithValue("@conta", txtConta.Text.Trim)
                    .AddWithValue("@data", Now)
                    .AddWithValue("@periodo", strPeriodo)
                    .AddWithValue("@periodoini", dtIni)
                    .AddWithValue("@periodofim", dtFim)
                    ' The vl_verba column receives the sale value, and vl_total_vb receives the
                    ' verba value. The percentage goes in as the text shown in its box.
                    .AddWithValue("@vl_verba", txtValorVenda.Value)
                    .AddWithValue("@procent", txtPorcentagem.Text.Trim)
                    .AddWithValue("@vl_total_vb", txtValorVerba.Value)
                    .AddWithValue("@negociacao", cmbIndustrias.Text.Trim)
                    ' codforn takes the selected industry's CodIndustria, the combo's ValueMember.
                    ' negociacao takes the displayed name.
                    .AddWithValue("@codforn", cmbIndustrias.SelectedValue)
                    .AddWithValue("@neg_realizada", txtNegociacao.Text.Trim)
                    .AddWithValue("@n_pdido", txtPedidos.Text.Trim)
                    .AddWithValue("@prod_envolv", txtProdutos.Text.Trim)
                    .AddWithValue("@NomeRep", txtNomeRep.Text.Trim)
                    .AddWithValue("@RGRep", txtRG.Text.Trim)
                    .AddWithValue("@CPFRep", txtCPF.Text.Trim)
                End With
                cmd.Connection.Open()
                ' The new id arrives as a database integer and is converted to Long for the
                ' confirmation message.
                Dim lngId As Long = CLng(cmd.ExecuteScalar())
                cmd.Connection.Close()
                xMsgBox.Show("Solicitação nº " & lngId & " enviada com sucesso!", xMsgBox.Contexto.OK, "Pedido Enviado com Sucesso!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            End Using
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, Reflection.MethodBase.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub frmVerbas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed releases the form and its controls once it has closed, whether
        ' through btnSair or the window's close box.
        Me.Dispose()
    End Sub

End Class
