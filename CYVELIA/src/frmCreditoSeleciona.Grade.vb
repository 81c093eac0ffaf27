' Lists credit requests in a grid and shows the selected one's detail, with controls whose
' availability depends on the user's level. Load sets the buttons by level, fills the date pickers
' with the current month and fills the supervisor combo. Refreshing reloads the list and then
' reruns the grid setup, which also sets a status icon on every row it finds. A cell click copies
' the selected row's values into labels, buttons and the form fields SolRCA and SolSupervisor. The
' approve, partial-approve, reject and financial-pending checkboxes keep one another exclusive
' through their CheckedChanged handlers.
Partial Public Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies captions, visibility, widths and alignment for 24 columns (indexes 0 to 23) through
    ''' CfgGrid, and shows only the first six. It then binds an extra image column and sets one icon
    ''' per existing row. Because the icons are written into rows already in the grid, this must run
    ''' after the list is loaded, which is why the refresh button calls it after AtualizaLista.
    ''' </summary>
    Public Sub ConfiguraGrid()
1:      Dim objCfg As New CfgGrid(24)
2:      Dim scroll As System.Windows.Forms.VScrollBar = lstSolicitacaoCredito.Controls.OfType(Of VScrollBar).SingleOrDefault()
3:      Try
4:          With objCfg
5:              .ColNome(0) = "ID"
6:              .ColNome(1) = "Solicitação"
7:              .ColNome(2) = "Código"
8:              .ColNome(3) = "Razão"
9:              .ColNome(4) = "SV"
10:             .ColNome(5) = "RCA"
11:             .ColNome(6) = "Cnpj"
12:             .ColNome(7) = "Cnpj Matriz"
13:             .ColNome(8) = "Limite Atual"
14:             .ColNome(9) = "Limite Solicitado"
15:             .ColNome(10) = "Limite Utilizado"
16:             .ColNome(11) = "Limite Disponivel"
17:             .ColNome(12) = "Prazo Atual"
18:             .ColNome(13) = "Prazo Solicitado"
19:             .ColNome(14) = "Cobrança Atual"
20:             .ColNome(15) = "Cobrança Solicitada"
21:             .ColNome(16) = "Dt. Solicitação"
22:             .ColNome(17) = "Dt. Ação Supervisor"
23:             .ColNome(18) = "Dt. Ação Financeiro"
24:             .ColNome(19) = "Obs 1"
25:             .ColNome(20) = "Obs 2"
26:             .ColNome(21) = "Situação"
27:             .ColNome(22) = "Motivo"
28:             .ColNome(23) = "Liberação"
29:             .ColFormato(9) = CfgGrid.EnFormato.Moeda

30:             .ColVisivel(0) = True
31:             .ColVisivel(1) = True
32:             .ColVisivel(2) = True
33:             .ColVisivel(3) = True
34:             .ColVisivel(4) = True
35:             .ColVisivel(5) = True
36:             .ColVisivel(6) = False
37:             .ColVisivel(7) = False
38:             .ColVisivel(8) = False
39:             .ColVisivel(9) = False
40:             .ColVisivel(10) = False
41:             .ColVisivel(11) = False
42:             .ColVisivel(12) = False
43:             .ColVisivel(13) = False
44:             .ColVisivel(14) = False
45:             .ColVisivel(15) = False
46:             .ColVisivel(16) = False
47:             .ColVisivel(17) = False
48:             .ColVisivel(18) = False
49:             .ColVisivel(19) = False
50:             .ColVisivel(20) = False
51:             .ColVisivel(21) = False
52:             .ColVisivel(22) = False
53:             .ColVisivel(23) = False
54:             .ColTamanho(0) = 60
55:             .ColTamanho(1) = 150
56:             .ColTamanho(2) = 60
57:             .ColTamanho(3) = 300
58:             .ColTamanho(4) = 50
59:             .ColTamanho(5) = 50
60:             .ColTamanho(9) = 100
61:             .ColTamanho(13) = 100
62:             .ColTamanho(15) = 100

63:             .ColAlinhamento(0) = CfgGrid.EnAlinhamento.Centro
                ' Columns 1 and 3 hold free text and are left-aligned; the short code columns 0,
                ' 2, 4 and 5 are centred.
                .ColAlinhamento(1) = CfgGrid.EnAlinhamento.Esquerda
64:             .ColAlinhamento(2) = CfgGrid.EnAlinhamento.Centro
                .ColAlinhamento(3) = CfgGrid.EnAlinhamento.Esquerda
                .ColAlinhamento(4) = CfgGrid.EnAlinhamento.Centro
                .ColAlinhamento(5) = CfgGrid.EnAlinhamento.Centro

65:             .Configura(lstSolicitacaoCredito, True, False)
66:             Dim column As New DataGridViewImageColumn
67:             lstSolicitacaoCredito.Columns.Add(column)
68:             column.HeaderText = ""
69:             column.Name = "image"
70:             lstSolicitacaoCredito.Columns(21).Visible = False
71:             lstSolicitacaoCredito.Columns(22).Visible = False
                ' These hides address grid columns by position after Configura and the image
                ' column have run, so adding or reordering source columns changes which columns
                ' disappear.
                lstSolicitacaoCredito.Columns(24).Visible = False
                lstSolicitacaoCredito.Columns(25).Visible = False
                lstSolicitacaoCredito.Columns(26).Visible = False
                lstSolicitacaoCredito.Columns(27).Visible = False
72:             Application.DoEvents()

73:             For Each Row As DataGridViewRow In lstSolicitacaoCredito.Rows
74:                 If Row.Cells("Situacao").Value = 0 And Row.Cells("LiberacaoGerFin").Value = "N" Then
75:                     Row.Cells("image").Value = My.Resources.pendente
76:
                    ElseIf Row.Cells("Situacao").Value = 1 And Row.Cells("LiberacaoGerFin").Value = "N" Then
77:                     Row.Cells("image").Value = My.Resources.aprovadosv
78:
                    ElseIf Row.Cells("Situacao").Value = 2 And Row.Cells("LiberacaoGerFin").Value = "N" Then
79:                     Row.Cells("image").Value = My.Resources.reprovado
80:
                    ElseIf Row.Cells("Situacao").Value = 3 And Row.Cells("LiberacaoGerFin").Value = "N" Then
81:                     Row.Cells("image").Value = My.Resources.aprovadofinanceiro
82:
                    ElseIf Row.Cells("Situacao").Value = 4 And Row.Cells("LiberacaoGerFin").Value = "N" Then
83:                     Row.Cells("image").Value = My.Resources.reprovado
84:
                    ElseIf Row.Cells("Situacao").Value = 5 And Row.Cells("LiberacaoGerFin").Value = "N" Then
85:                     Row.Cells("image").Value = My.Resources.aprovadofinparcial
                    ElseIf Row.Cells("Situacao").Value = 1 And Row.Cells("LiberacaoGerFin").Value = "S" Then
                        ' Icon choice, traced: Situacao 0 with LiberacaoGerFin "N" gives pendente,
                        ' 1 gives aprovadosv, 2 and 4 both give reprovado, 3 gives
                        ' aprovadofinanceiro, 5 gives aprovadofinparcial. Only Situacao 1 with "S"
                        ' reaches this lock icon. Any other pair, such as Situacao 3 with "S",
                        ' matches no branch and leaves the image cell empty.
                        Row.Cells("image").Value = My.Resources.lock2
86:
                    End If
87:
                Next

88:             .EnableDoubleBuffered(lstSolicitacaoCredito)
89:
            End With
90:
        Catch ex As Exception
91:         xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, Erl.ToString, True)
92:
        End Try
    End Sub

    Public Sub ConfiguraComboSupervisor()
        Try
            Dim strSQL As String = " select  0 as supervisor, 'TODOS' as nome union  select " & vbTab & "t.supervisor as supervisor, t.nome  from   " & vbTab & "tbl_usuarios t  where  " & vbTab & "t.status = 1 and t.nivel = 3  order by 1 "
            ' DisplayMember and ValueMember are set before DataSource, so the binding uses the
            ' nome and supervisor columns as soon as the data arrives.
            cmbSupervisor.DisplayMember = "nome"
            cmbSupervisor.ValueMember = "supervisor"
            cmbSupervisor.DataSource = Conexao.RetornaDT(strSQL)
            cmbSupervisor.SelectedIndex = 0
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, Erl.ToString, True)
        End Try
    End Sub


    Private Sub frmCreditoSeleciona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            BtnRelatorio.Visible = True

            lblNomeUsuario.Text = Conexao.Nome
            lblEmailUsuario.Text = Conexao.Email

            ' Level 3 users get approve, reject and edit buttons, with save and print disabled and
            ' the decision checkboxes locked. Every other level gets save and print, with the
            ' approve and reject buttons hidden.
            If intNivel = 3 Then


                btnAprovar.Visible = True
                btnReprovar.Visible = True
                btnEditar.Visible = True
                btnSalvar.Enabled = False
                btnImpressao.Enabled = False
                chkPendFinanceira.Visible = False
                chkAprovar.Enabled = False
                chkReprovar.Enabled = False
                chkAprovarParcial.Enabled = False
            Else

                btnAprovar.Visible = False
                btnReprovar.Visible = False
                btnSalvar.Enabled = True
                btnImpressao.Enabled = True
            End If

            ' The date is built as day-first text and converted with the current culture; in March
            ' it reads "01/3/<year>".
            Dim dtinicio As Date = "01/" & Date.Today.Month & "/" & Date.Today.Year
            ' DaysInMonth gives the last day of the same month, so in March dtfim is the 31st and
            ' the two pickers span the whole month.
            Dim dtfim As Date = Date.DaysInMonth(dtinicio.Year, dtinicio.Month) & "/" & dtinicio.Month & "/" & dtinicio.Year

            txtDtInicio.Value = dtinicio
            txtDtFinal.Value = dtfim

            CfgForm.Configura(Me, False)
            ' The combo is filled after CfgForm has configured the form.
            ConfiguraComboSupervisor()
        Catch ex As Exception
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString, Erl.ToString, True)
        Finally
            ' Cleared in Finally so the flag ends False even when loading fails.
            booFormInicio = False
        End Try
    End Sub

    Private Sub btnAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtualizar.Click
        Try
            ' No Catch here: if AtualizaLista throws, Finally still reapplies the grid setup
            ' before the exception propagates.
            Me.AtualizaLista()
        Finally
            ConfiguraGrid()
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Reuses the refresh handler, so this button follows the same reload-then-configure
        ' sequence.
        btnAtualizar.PerformClick()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads from the first selected row, not from e.RowIndex, and exits when nothing is selected.
    ''' </summary>
    Private Sub lstSolicitacaoCredito_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles lstSolicitacaoCredito.CellClick
        Dim dtSupervisor As String = ""
        Dim dtFinanceiro As String = ""

        Try
            If lstSolicitacaoCredito.SelectedRows.Count = 0 Then Exit Sub

            ' When the supervisor-action cell equals the fixed text in this comparison, the label
            ' shows "AGUARDANDO..."; any other value is shown as is. Column 18 gets the same
            ' treatment for the financial date.
            If lstSolicitacaoCredito.SelectedRows(0).Cells(17).Value = "01/05/2021" Then
                dtSupervisor = "AGUARDANDO..."
            Else
                dtSupervisor = lstSolicitacaoCredito.SelectedRows(0).Cells(17).Value
            End If


            If lstSolicitacaoCredito.SelectedRows(0).Cells(18).Value = "01/05/2021" Then
                dtFinanceiro = "AGUARDANDO..."
            Else
                dtFinanceiro = lstSolicitacaoCredito.SelectedRows(0).Cells(18).Value
            End If

            ' Column 22 holds the reason text. Under VB string comparison a Nothing value equals
            ' "", so an empty or missing reason hides both the label and its button.
            If lstSolicitacaoCredito.SelectedRows(0).Cells(22).Value <> "" Then

                lblMotivoReprovado.Visible = True
                btnCCMotivoReprova.Visible = True
                lblMotivoReprovado.Text = lstSolicitacaoCredito.SelectedRows(0).Cells(22).Value
            Else
                lblMotivoReprovado.Visible = False
                btnCCMotivoReprova.Visible = False
            End If

            If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
                ' Kept in form-level fields so the selected request's RCA and supervisor outlive
                ' this handler.
                SolRCA = lstSolicitacaoCredito.SelectedRows(0).Cells("RCA").Value
                SolSupervisor = lstSolicitacaoCredito.SelectedRows(0).Cells("Supervisor").Value
                lblCodCliente.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("cod_cli").Value
                lblCNPJ.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("cnpj").Value
                lblCNPJMatriz.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("cnpjmatriz").Value
                lblRazaoSocial.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("razao").Value
                ' Two decimals, a leading zero and group separators, formatted by the current
                ' culture; in a US-style culture 1234.5 becomes "1,234.50".
                lblLimiteTotal.Text = FormatNumber(lstSolicitacaoCredito.SelectedRows(0).Cells("LimiteAtual").Value, 2, TriState.True, TriState.UseDefault, TriState.True)
                lblLimiteDesejado.Text = FormatNumber(lstSolicitacaoCredito.SelectedRows(0).Cells("LimiteSolicitado").Value, 2, TriState.True, TriState.UseDefault, TriState.True)
                lblLimiteUtilizado.Text = FormatNumber(lstSolicitacaoCredito.SelectedRows(0).Cells("LimiteUtilizado").Value, 2, TriState.True, TriState.UseDefault, TriState.True)
                lblLimiteDisponivel.Text = FormatNumber(lstSolicitacaoCredito.SelectedRows(0).Cells("LimiteDisp").Value, 2, TriState.True, TriState.UseDefault, TriState.True)
                lblPrazoAtual.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("PrazoAtual").Value
                lblPrazoSolicitado.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("PrazoSolicitado").Value
                lblCobrancaAtual.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("CobrancaAtual").Value
                lblCobrancaSolicitada.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("CobrancaSolicitada").Value

                ' Each attachment button is shown only when its cell has text, so a request with
                ' just anexo1 shows a single button.
                If lstSolicitacaoCredito.SelectedRows(0).Cells("anexo1").Value <> "" Then
                    btnAnexo1.Visible = True
                Else
                    btnAnexo1.Visible = False
                End If

                If lstSolicitacaoCredito.SelectedRows(0).Cells("anexo2").Value <> "" Then
                    btnAnexo2.Visible = True
                Else
                    btnAnexo2.Visible = False
                End If

                If lstSolicitacaoCredito.SelectedRows(0).Cells("anexo3").Value <> "" Then
                    btnAnexo3.Visible = True
                Else
                    btnAnexo3.Visible = False
                End If

                lblDtAbertura.Text = lstSolicitacaoCredito.SelectedRows(0).Cells(16).Value
                lblDtSupervisor.Text = dtSupervisor
                lblDtFinanceiro.Text = dtFinanceiro
                ' Undo is offered only for Situacao 3 or 4, the two states that carry the
                ' financial approval and rejection icons.
                If lstSolicitacaoCredito.SelectedRows(0).Cells("Situacao").Value = 3 Or lstSolicitacaoCredito.SelectedRows(0).Cells("Situacao").Value = 4 Then
                    btnDesfazer.Visible = True
                Else
                    btnDesfazer.Visible = False
                End If
                txtObs1.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("Obs1").Value
                txtObs2.Text = lstSolicitacaoCredito.SelectedRows(0).Cells("Obs2").Value
            End If
        Catch ex As Exception
            ' Unlike the other handlers, only the exception message is passed on here, not the
            ' full stack text.
            xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The four checkboxes below form one choice. Checking a decision clears the other two
    ''' decisions and disables pending-financial. Checking pending-financial disables all three
    ''' decisions.
    ''' </summary>
    Private Sub chkAprovar_CheckedChanged(sender As Object, e As EventArgs) Handles chkAprovar.CheckedChanged

        If chkAprovar.Checked Then

            chkAprovarParcial.Checked = False
            chkReprovar.Checked = False
            cmbMotivoReprova.Visible = False
            ' This line must stay after the two unchecks above. Unchecking a box that was checked
            ' runs its own handler, which re-enables chkPendFinanceira. For example, with Reprovar
            ' checked, checking Aprovar first unchecks Reprovar, which enables pending-financial,
            ' and this line then disables it again.
            chkPendFinanceira.Enabled = False
        Else
            chkPendFinanceira.Enabled = True
        End If
    End Sub

    Private Sub chkAprovarParcial_CheckedChanged(sender As Object, e As EventArgs) Handles chkAprovarParcial.CheckedChanged

        If chkAprovarParcial.Checked Then
            chkAprovar.Checked = False
            chkReprovar.Checked = False
            cmbMotivoReprova.Visible = False
            chkPendFinanceira.Enabled = False
        Else
            chkPendFinanceira.Enabled = True
        End If
    End Sub

    Private Sub chkReprovar_CheckedChanged(sender As Object, e As EventArgs) Handles chkReprovar.CheckedChanged

        If chkReprovar.Checked Then
            ' The reason combo is visible only while reject is checked; the Else branch hides it
            ' again.
            cmbMotivoReprova.Visible = True

            chkAprovar.Checked = False
            chkAprovarParcial.Checked = False
            ' Placed after the unchecks for the same reason as in chkAprovar: their handlers
            ' re-enable chkPendFinanceira first.
            chkPendFinanceira.Enabled = False

        Else
            chkPendFinanceira.Enabled = True
            cmbMotivoReprova.Visible = False
        End If

    End Sub

    Private Sub btnSair_Click_1(sender As Object, e As EventArgs) Handles btnSair.Click
        Try
            ' When Inicializacao is set, closing ends the application message loop; otherwise only
            ' this form is disposed. Any exception raised while closing is ignored.
            If Inicializacao Then
                Application.ExitThread()
                Application.Exit()
            Else
                Me.Dispose()
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPendFinanceira_CheckedChanged(sender As Object, e As EventArgs) Handles chkPendFinanceira.CheckedChanged

        ' Checking pending-financial locks the three decision boxes, and unchecking it unlocks
        ' them. This mirrors how the decision handlers lock pending-financial.
        If chkPendFinanceira.Checked Then
            chkAprovar.Enabled = False
            chkAprovarParcial.Enabled = False
            chkReprovar.Enabled = False
        Else
            chkAprovar.Enabled = True
            chkAprovarParcial.Enabled = True
            chkReprovar.Enabled = True
        End If
    End Sub
End Class
