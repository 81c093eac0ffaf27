Imports MySql.Data.MySqlClient
Imports System.IO.StreamWriter
Imports System.Security.Cryptography

Public Class frmGerentesModal
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared connection that is opened and closed inside btnGravar_Click; ComboIndustrias creates
    ''' its own local instance instead.
    ''' </summary>
    Private Conexao As New Conexao
    Private Geral As clsGeral

    ''' <summary>Set by frmSelVerbasPendentes before ShowDialog: Inclui only shows the verba, Altera opens it ready to edit.</summary>
    Public Enum enumTipoForm
        Inclui
        Altera
    End Enum
    ''' <summary>
    ''' Read only at the end of the Load handler, so it must be set before the form is shown for
    ''' Altera to take effect.
    ''' </summary>
    Public Property TipoForm As enumTipoForm

    ''' <summary>
    ''' Derives one figure from the other two. If a percentage is given and the verba value is 0,
    ''' the value is computed; for example 5% of a sale of 2000 gives 100. If the verba value is
    ''' above 0, the percentage is recomputed from it whatever was typed. A sale value of 0 leaves
    ''' both fields untouched, which avoids dividing by zero. With a percentage of 0 and a verba of
    ''' 0, nothing changes.
    ''' </summary>
    Public Sub CalculaVerba()

        ' An empty or non-numeric percentage counts as 0.
        Dim vl_porc As Double
        Double.TryParse(txtPorcentagem.Text, vl_porc)
        Dim vl_verba As Double
        Dim vl_venda As Double = txtValorVenda.Value
        vl_verba = txtValorVerba.Value

        If vl_porc > 0 And vl_verba = 0 Then
            If vl_venda = 0 Then Exit Sub
            txtValorVerba.Value = (vl_porc / 100) * vl_venda
        ElseIf vl_verba > 0 And vl_verba > 0 Then
            If vl_venda = 0 Then Exit Sub
            ' Example: a verba of 150 on a sale of 2000 gives 7.5, shown with two decimals in the
            ' current culture's format.
            txtPorcentagem.Text = FormatNumber((vl_verba / vl_venda) * 100, 2)
        End If

    End Sub

    ''' <summary>
    ''' Loads every row of Industrias into cmbIndustrias, with the code as the value and the name as
    ''' the text. Called from btnEditar_Click, so the list is reloaded on each click of Editar.
    ''' </summary>
    Public Sub ComboIndustrias()
        Dim cSQL As String
        Dim objConexao As New Conexao
        Dim Combos As New ListaCombo
        ' Captured before the DataSource is replaced so the same text can be put back afterwards.
        Dim strIndustria As String = cmbIndustrias.Text

        cSQL = "select i.CodIndustria, i.NomeIndustria  " &
               "from   Industrias i  " &
               "order by 2 "

        With Combos
            .QtdColunas = 2
            .Col0Nome = "CodIndustria"
            .Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
            .Col0Tamanho = 0
            .Col1Nome = "NomeIndustria"
            .Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
            .Col1Tamanho = 213
        End With

        cmbIndustrias.DisplayMember = "NomeIndustria"
        cmbIndustrias.ValueMember = "CodIndustria"
        ' Montar is applied before the DataSource is assigned and Configurar after it, and that
        ' order is kept.
        Combos.ParametrosCombo(ListaCombo.enTipo.Montar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
        cmbIndustrias.DataSource = objConexao.RetornaDT(cSQL)
        Combos.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbIndustrias, C1.Win.C1List.DataModeEnum.Normal)
        cmbIndustrias.MaxDropDownItems = cmbIndustrias.ListCount + 1
        ' Keeps the industry that was loaded from the list row selected.
        cmbIndustrias.Text = strIndustria
        cmbIndustrias.DropDownWidth = 235
        ' Overrides the count set a few lines above, so the dropdown shows at most 15 rows.
        cmbIndustrias.MaxDropDownItems = 15
        cmbIndustrias.DropdownPosition = 3
    End Sub

    Private Sub txtPeriodo_TextChanged(sender As Object, e As EventArgs) Handles txtPeriodo.TextChanged

    End Sub

    Private Sub picFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every field is read from the current row of frmSelVerbasPendentes.lstVerbas by column index,
    ''' so that grid must have a row selected before this form opens. Column 19 holds the status
    ''' code.
    ''' </summary>
    Private Sub frmGerentesModal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both buttons stay disabled until btnEditar_Click enables them, so a record opened for
        ' viewing cannot be saved or cleared.
        btnGravar.Enabled = False
        btnZerar.Enabled = False
        Dim strSituacao As String
        ' Fixed verba types; the stored type from column 3 is assigned to the combo's text further
        ' down.
        cmbTipoVerba.AddItem("TRADE MKT")
        cmbTipoVerba.AddItem("COMPRAS")
        cmbTipoVerba.AddItem("GERENCIAL")
        cmbTipoVerba.AddItem("GGV")


        ' Codes 0 to 4 set the panel colour and label. Only code 0, still waiting on the
        ' supervisor, keeps Editar enabled. A code outside 0 to 4 leaves the panel at its default
        ' and Editar enabled.
        strSituacao = frmSelVerbasPendentes.lstVerbas.Columns(19).Text
        If strSituacao = "0" Then
            pnSituacao.BackColor = Color.Gold
            txtSituacao.Text = "Aguardando ação do Sup."
        ElseIf strSituacao = "1" Then
            pnSituacao.BackColor = Color.LimeGreen
            txtSituacao.Text = "Aprovada pelo Sup."
            btnEditar.Enabled = False
        ElseIf strSituacao = "2" Then
            pnSituacao.BackColor = Color.Crimson
            txtSituacao.Text = "Reprovada pelo Sup."
            btnEditar.Enabled = False
        ElseIf strSituacao = "3" Then
            pnSituacao.BackColor = Color.LimeGreen
            txtSituacao.Text = "Aprovada por Usuários Real"
            btnEditar.Enabled = False
        ElseIf strSituacao = "4" Then
            pnSituacao.BackColor = Color.Crimson
            txtSituacao.Text = "Reprovada por Usuários Real"
            btnEditar.Enabled = False
        End If

        ' An empty motive in column 20 becomes "0", which the check below treats as no motive. A
        ' motive stored as the literal text "0" is therefore hidden as well.
        Dim vl_motivo As String = IIf(frmSelVerbasPendentes.lstVerbas.Columns(20).Text = "", "0", frmSelVerbasPendentes.lstVerbas.Columns(20).Text)


        ' Grid columns do not follow the on-screen order. For example, orders come from column 17
        ' and products from column 18, so any change to the grid's layout must be matched here.
        txtIdVerba.Text = frmSelVerbasPendentes.lstVerbas.Columns(0).Text
        txtCodCliente.Text = frmSelVerbasPendentes.lstVerbas.Columns(4).Text
        txtRazaoSocial.Text = frmSelVerbasPendentes.lstVerbas.Columns(5).Text
        txtCNPJ.Text = frmSelVerbasPendentes.lstVerbas.Columns(14).Text
        cmbBanco.Text = frmSelVerbasPendentes.lstVerbas.Columns(8).Text
        txtAgencia.Text = frmSelVerbasPendentes.lstVerbas.Columns(9).Text
        txtConta.Text = frmSelVerbasPendentes.lstVerbas.Columns(10).Text
        txtPeriodo.Text = frmSelVerbasPendentes.lstVerbas.Columns(12).Text
        cmbTipoVerba.Text = frmSelVerbasPendentes.lstVerbas.Columns(3).Text
        ' Money values are assigned as text. CalculaVerba later reads them back through the
        ' controls' Value.
        txtValorVenda.Text = frmSelVerbasPendentes.lstVerbas.Columns(6).Text
        txtPorcentagem.Text = frmSelVerbasPendentes.lstVerbas.Columns(13).Text
        txtValorVerba.Text = frmSelVerbasPendentes.lstVerbas.Columns(7).Text
        cmbIndustrias.Text = frmSelVerbasPendentes.lstVerbas.Columns(15).Text
        txtNegociacao.Text = frmSelVerbasPendentes.lstVerbas.Columns(16).Text
        txtProdutos.Text = frmSelVerbasPendentes.lstVerbas.Columns(18).Text
        txtPedidos.Text = frmSelVerbasPendentes.lstVerbas.Columns(17).Text
        txtDtAbertura.Text = frmSelVerbasPendentes.lstVerbas.Columns(11).Text
        txtDtAcaoSup.Text = frmSelVerbasPendentes.lstVerbas.Columns(21).Text
        txtDtAcaoInternos.Text = frmSelVerbasPendentes.lstVerbas.Columns(22).Text
        txtDtPagamento.Text = frmSelVerbasPendentes.lstVerbas.Columns(23).Text

        If vl_motivo <> "0" Then
            lblMotivo.Visible = True
            txtMotivo.Visible = True
            txtMotivo.Text = vl_motivo
        End If

        ' Every field starts locked. btnEditar_Click reopens nine of them; the id, client, bank,
        ' status and date fields stay read-only even in edit mode.
        txtIdVerba.ReadOnly = True
        txtCodCliente.ReadOnly = True
        txtRazaoSocial.ReadOnly = True
        txtCNPJ.ReadOnly = True
        cmbBanco.ReadOnly = True
        txtAgencia.ReadOnly = True
        txtConta.ReadOnly = True
        txtPeriodo.ReadOnly = True
        cmbTipoVerba.ReadOnly = True
        txtValorVenda.ReadOnly = True
        txtPorcentagem.ReadOnly = True
        txtValorVerba.ReadOnly = True
        cmbIndustrias.ReadOnly = True
        txtNegociacao.ReadOnly = True
        txtProdutos.ReadOnly = True
        txtPedidos.ReadOnly = True
        txtSituacao.ReadOnly = True
        txtDtAbertura.ReadOnly = True
        txtDtAcaoSup.ReadOnly = True
        txtDtAcaoInternos.ReadOnly = True
        txtDtPagamento.ReadOnly = True

        ' Passing Nothing is harmless because btnEditar_Click does not use its arguments.
        If TipoForm = enumTipoForm.Altera Then btnEditar_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Unlocks period, type, the three money and percentage fields, industry, negotiation, products
    ''' and orders.
    ''' </summary>
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        txtPeriodo.ReadOnly = False
        cmbTipoVerba.ReadOnly = False
        txtValorVenda.ReadOnly = False
        txtPorcentagem.ReadOnly = False
        txtValorVerba.ReadOnly = False
        cmbIndustrias.ReadOnly = False
        txtNegociacao.ReadOnly = False
        txtProdutos.ReadOnly = False
        txtPedidos.ReadOnly = False
        btnGravar.Enabled = True
        btnZerar.Enabled = True
        ComboIndustrias()
    End Sub

    ''' <summary>
    ''' Builds a single UPDATE from the current field values and, on success, refreshes the caller's
    ''' list and closes the form. Any failure, including a false result from Executa, is routed to
    ''' the Catch block, and the form stays open.
    ''' </summary>
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Dim cSql As String = ""
        Try
            ' Turns the Brazilian money text into the format stored in the column. For example,
            ' "R$ 1.234,56" loses "R$" and the thousands dot, then the comma becomes a point,
            ' giving "1234.56" after Trim.
            Dim valor_tratado = Replace(Replace(Replace(txtValorVenda.Text, "R$", ""), ".", ""), ",", ".")
            Dim valor_vb_tratado = Replace(Replace(Replace(txtValorVerba.Text, "R$", ""), ".", ""), ",", ".")
            cSql = "UPDATE tbl_pedverbas t " & _
                    "SET t.periodo = '" & MySqlHelper.EscapeString(Me.txtPeriodo.Text.Trim) & "'," &
                    "tp_verba = '" & MySqlHelper.EscapeString(Me.cmbTipoVerba.Text.Trim) & "'," &
                    "vl_verba = '" & MySqlHelper.EscapeString(Trim(valor_tratado)) & "', " &
                    " procent = '" & MySqlHelper.EscapeString(Me.txtPorcentagem.Text.Trim) & "', " &
                    "vl_total_vb = '" & MySqlHelper.EscapeString(Trim(valor_vb_tratado)) & "', " &
                    "negociacao = '" & MySqlHelper.EscapeString(Me.cmbIndustrias.Text.Trim) & "', " &
                    " neg_realizada = '" & MySqlHelper.EscapeString(Me.txtNegociacao.Text.Trim) & "', " &
                    "prod_envolv = '" & MySqlHelper.EscapeString(Me.txtProdutos.Text.Trim) & "', " &
                    "n_pdido = '" & MySqlHelper.EscapeString(Me.txtPedidos.Text.Trim) & "' " &
                    "WHERE id = '" & MySqlHelper.EscapeString(txtIdVerba.Text.Trim) & "'"

            Conexao.Open()
            ' A false result becomes an exception so that the Catch block reports it through
            ' xError, like any other error.
            If Not Conexao.Executa(cSql) Then Throw New Exception("Solicitação nº " & txtIdVerba.Text & " não foi alterada.")
            MsgBox("Solicitação nº " + txtIdVerba.Text + " alterada com sucesso!", MsgBoxStyle.Information, "Pedido Alterado com Sucesso!")
            Conexao.Close()
            ' Refreshes the parent grid before closing so it shows the saved values.
            frmSelVerbasPendentes.AtualizaLista()
            Me.Close()

        Catch ex As Exception
            ' Reports the assembly, form and method names together with the exception message.
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lets SoNumeros decide which keys are accepted; a result of 0 discards the key. Enter is
    ''' tested separately afterwards, so it still moves focus to the next control even if the filter
    ''' rejected it.
    ''' </summary>
    Private Sub txtPorcentagem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagem.KeyPress
        Dim x As Short
        x = Asc(e.KeyChar)
        x = clsGeral.SoNumeros(x)  'chamamos o método SoNumeros
        If x = 0 Then
            e.Handled = True  'impede de digitar em caso de não-número
        End If

        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This is the only place where the recalculation runs, so changes to the sale or verba values
    ''' take effect only once the percentage field loses focus.
    ''' </summary>
    Private Sub txtPorcentagem_LostFocus(sender As Object, e As EventArgs) Handles txtPorcentagem.LostFocus
        CalculaVerba()
    End Sub

    Private Sub txtPorcentagem_TextChanged(sender As Object, e As EventArgs) Handles txtPorcentagem.TextChanged

    End Sub

    Private Sub txtValorVerba_LostFocus(sender As Object, e As EventArgs) Handles txtValorVerba.LostFocus

    End Sub

    Private Sub txtValorVerba_ValueChanged(sender As Object, e As EventArgs) Handles txtValorVerba.ValueChanged

    End Sub

    ''' <summary>
    ''' Clears all three figures so that CalculaVerba starts again. After this, typing a percentage
    ''' and leaving the field computes the verba value once a sale value is entered.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnZerar.Click
        txtValorVenda.Value = 0
        ' The integer 0 is converted to the text "0".
        txtPorcentagem.Text = 0
        txtValorVerba.Value = 0
    End Sub

    ''' <summary>
    ''' This handler carries the Handles clause that binds it to btnSair's Click.
    ''' </summary>
    Private Sub btnSair_Click_1(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same Enter-to-Tab handler is repeated for each field. SendKeys moves focus along the tab
    ''' order, and Handled keeps the Enter character out of the control. It also works on read-only
    ''' fields, so Enter still steps through locked data.
    ''' </summary>
    Private Sub txtIdVerba_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdVerba.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtIdVerba_TextChanged(sender As Object, e As EventArgs) Handles txtIdVerba.TextChanged

    End Sub

    Private Sub txtCodCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodCliente.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtCodCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCodCliente.TextChanged

    End Sub

    Private Sub txtRazaoSocial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRazaoSocial.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtCNPJ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCNPJ.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub cmbBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbBanco.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtAgencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAgencia.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtConta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConta.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtPeriodo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPeriodo.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub cmbTipoVerba_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipoVerba.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtValorVenda_ValueChanged(sender As Object, e As EventArgs) Handles txtValorVenda.ValueChanged

    End Sub

    ''' <summary>
    ''' Unlike txtPorcentagem, the sale value has no key filter here; only Enter is intercepted.
    ''' </summary>
    Private Sub txtValorVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorVenda.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtValorVerba_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorVerba.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtSituacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSituacao.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Applies both while the combo is locked and after ComboIndustrias has loaded it for editing.
    ''' </summary>
    Private Sub cmbIndustrias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbIndustrias.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtNegociacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNegociacao.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtProdutos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProdutos.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub txtPedidos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPedidos.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' txtMotivo is visible only when the Load handler found a motive, so this handler matters only
    ''' in that case.
    ''' </summary>
    Private Sub txtMotivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMotivo.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}") 'Transforma o Enter em Tab 
            e.Handled = True
            Exit Sub
        End If
    End Sub
End Class
