Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Reflection

''' <summary>
''' Form for opening or editing one credit request for one customer. The customer lookup fills the
''' read-only labels, and the save handler reads those labels back and writes them to the Credito
''' table, along with the requested changes.
''' </summary>
Public Class frmCredito

    ''' <summary>
    ''' Set to True while Load fills the controls, so that losing focus on the customer code does
    ''' not start a lookup during that time. It is reset to False in Load's Finally block, so even a
    ''' failed load leaves the lookup working.
    ''' </summary>
    Dim booInicioForm As Boolean = True

    ''' <summary>
    ''' Used for every query and command in the form. It also supplies the supervisor and
    ''' representative codes, the user level (Nivel) and the notification call.
    ''' </summary>
    Private Conexao As New Conexao
    Private Geral As New clsGeral

    ''' <summary>
    ''' Zero means a new request. A positive value is the id of the Credito row to edit. It must be
    ''' set before the form loads, because Load reads it to choose between edit mode and new mode.
    ''' </summary>
    Dim _idAtual As Long
    Public Property idAtual() As Long
        Get
            Return _idAtual
        End Get
        Set(ByVal value As Long)
            _idAtual = value
        End Set
    End Property

    ''' <summary>
    ''' Finds the customer typed in txtCodCliente. It rejects the customer if a request is still
    ''' pending, shows warnings about overdue amounts, and fills the labels that btnGravar_Click
    ''' later parses and stores as the customer's current state.
    ''' </summary>
    Private Sub BuscaEntidade()

        Dim strSql As String
        Dim strSql_cred As String

        Dim dtEntidade As DataTable
        Dim dtSolicitacoesPendentes As DataTable

        Dim Bloqueio_txt As String = ""

        Try


            ' The ifnull defaults give Prazo and CodCob 0 and use the customer's own CNPJ when
            ' CNPJMatriz is null. A null Bloqueio counts as 'N', so a null value still reaches the
            ' LIBERADO case below.
            strSql = "SELECT  e.CodEnt, e.CNPJ, e.RazaoSocial, e.LimiteAtual, e.LimiteDisp, e.LimiteUtilizado,         ifnull(e.Prazo,0) as Prazo, ifnull(e.CodCob,0) as CodCob, ifnull(e.CNPJMatriz,e.CNPJ) as CNPJMatriz , ifnull(e.Bloqueio,'N') as Bloqueio, e.ValorVencidoMaior3Dias, e.ValorVencidoMaior1Dia" & _
                     " FROM    Entidades e" & _
                     " WHERE   e.CodEnt = '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "' "

            dtEntidade = Conexao.RetornaDT(strSql)

            ' When no row comes back, the else branch shows a message, clears the code and leaves
            ' the labels untouched.
            If dtEntidade.Rows.Count > 0 Then

                'Verifica se cliente já teve um pedido, não pode ter mais de 1
                strSql_cred = "SELECT * FROM Credito c " &
                              "WHERE c.Cod_Cli = '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "' and c.Situacao in(0,1) "

                dtSolicitacoesPendentes = Conexao.RetornaDT(strSql_cred)

                ' Requests with Situacao 0 or 1 count as pending. A match stops the lookup before
                ' any label is written, clears the code and returns focus to the field so another
                ' customer can be typed.
                If dtSolicitacoesPendentes.Rows.Count > 0 Then

                    MsgBox("Atenção! Já existe solicitação pentende para esse cliente!" & vbCrLf &
                           "Aguarde o retorno do Depto. de Crédito e tente novamente mais tarde...", MsgBoxStyle.Exclamation, "Cliente com pendencia!")

                    txtCodCliente.Text = ""
                    txtCodCliente.Select()
                    Return

                End If

                ' CBool makes any nonzero value true. This warning, and the next one, only inform
                ' the user; the request can still be made.
                If CBool(dtEntidade.Rows(0).Item("ValorVencidoMaior3Dias")) Then
                    MsgBox("Atenção! Esse cliente possui pendências." & vbCrLf &
                                "Clique em OK e continue com sua solicitação.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cliente com pendencia!")
                End If

                ' The threshold is strict. An overdue amount of 150 shows the warning, but exactly
                ' 100 does not. When both conditions hold, both boxes appear one after the other.
                If dtEntidade.Rows(0).Item("ValorVencidoMaior1Dia") > 100 Then
                    MsgBox("Atenção! Esse cliente possui pendências." &
                          vbCrLf &
                          "Clique em OK e continue com sua solicitação.", MsgBoxStyle.Exclamation, "Cliente com pendencia!")

                End If

                ' A Bloqueio value other than S or N leaves Bloqueio_txt empty and keeps the
                ' label's previous colour and image.
                If dtEntidade.Rows(0).Item("Bloqueio") = "S" Then
                    Bloqueio_txt = "BLOQUEADO"
                    lblSituacaoCliente.ForeColor = Color.Red
                    lblSituacaoCliente.Image = My.Resources.delete1

                Else
                    If dtEntidade.Rows(0).Item("Bloqueio") = "N" Then
                        Bloqueio_txt = "LIBERADO"
                        lblSituacaoCliente.ForeColor = Color.Green
                        lblSituacaoCliente.Image = My.Resources.accept1
                    End If
                End If


                lblCNPJ.Text = Trim(dtEntidade.Rows(0).Item("CNPJ"))
                lblRazaoSocial.Text = dtEntidade.Rows(0).Item("RazaoSocial")
                ' Formats with two decimals, a leading zero and digit grouping. For example,
                ' 1234.5 becomes "1,234.50" under a culture that uses a comma for grouping.
                ' btnGravar_Click converts this text back to Double, so the format must stay
                ' parseable in the current culture.
                lblLimiteTotal.Text = FormatNumber(dtEntidade.Rows(0).Item("LimiteAtual"), 2, TriState.True, TriState.UseDefault, TriState.True)
                lblPrazoAtual.Text = dtEntidade.Rows(0).Item("Prazo")

                lblCobAtual.Text = dtEntidade.Rows(0).Item("CodCob")

                lblCNPJMatriz.Text = dtEntidade.Rows(0).Item("CNPJMatriz")
                lblLimiteDisponivel.Text = FormatNumber(dtEntidade.Rows(0).Item("LimiteDisp"), 2, TriState.True, TriState.UseDefault, TriState.True)
                lblLimiteUtilizado.Text = FormatNumber(dtEntidade.Rows(0).Item("LimiteUtilizado"), 2, TriState.True, TriState.UseDefault, TriState.True)


                lblSituacaoCliente.Text = Bloqueio_txt


            Else
                MsgBox("CLIENTE NÃO CADASTRADO OU SEM OS DADOS BANCÁRIOS!!" & vbCrLf &
                       "Para cadastrar ou atualizar os dados bancários desse cliente, entre em contato com a equipe de apoio da Distribuidora Modelo",
                       MsgBoxStyle.Exclamation, "Cliente não encontrado!")

                txtCodCliente.Text = ""
                Exit Sub
            End If

        Catch ex As System.Exception

            ' Sends the assembly name, form name, method name and exception message to
            ' xError.Show. The error is not raised again, so the form stays open.
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)

        End Try


    End Sub

    ''' <summary>
    ''' Character 13 is Enter. It is turned into a Tab so that focus leaves the field and LostFocus
    ''' runs the lookup. Setting Handled stops the text box from processing the Enter itself.
    ''' </summary>
    Private Sub txtCodCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodCliente.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs only for a non-blank code and only after Load has finished, so filling
    ''' txtCodCliente in edit mode does not query again.
    ''' </summary>
    Private Sub txtCodCliente_LostFocus(sender As Object, e As EventArgs) Handles txtCodCliente.LostFocus
        If txtCodCliente.Text.Trim <> "" And booInicioForm = False Then
            BuscaEntidade()
        End If
    End Sub

    ''' <summary>
    ''' Copies the supervisor and representative codes from Conexao and resets both combos. In edit
    ''' mode it then loads the request together with its customer through a join on Cod_Cli and
    ''' CodEnt, and restores the checkboxes and combos from the stored values.
    ''' </summary>
    Private Sub FrmCredito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            booInicioForm = True

            lblCodSV.Text = Conexao.CodSupervisor
            lblCodRCA.Text = Conexao.CodRepresentante

            ' Index 0 is the default. The save always writes the combos' Text, so the item at
            ' index 0 is what gets stored when no option is picked. A stored value that matches
            ' none of the mappings below also leaves index 0.
            cmbCobSolicitada.SelectedIndex = 0
            cmbComboPrazo.SelectedIndex = 0

            If idAtual > 0 Then 'Se for edição

                Dim dtSolicitacao As DataTable
                Dim strSql As String

                ' idAtual is a Long, so it is joined into the WHERE clause as a plain number
                ' without quotes.
                strSql = " SELECT  c.*, e.CodEnt, e.CNPJ, e.RazaoSocial, e.LimiteAtual, e.LimiteDisp, e.LimiteUtilizado," &
                         "          ifnull(e.Prazo,0) as Prazo, ifnull(e.CodCob,0) as CodCob, ifnull(e.CNPJMatriz,e.CNPJ) as CNPJMatriz , ifnull(e.Bloqueio,'N') as Bloqueio " &
                         " FROM    Credito c inner join Entidades e on c.Cod_Cli = e.CodEnt " &
                         " WHERE   c.id = " & idAtual

                dtSolicitacao = Conexao.RetornaDT(strSql)

                If dtSolicitacao.Rows.Count > 0 Then

                    For Each drSolicitacao In dtSolicitacao.Rows
                        txtCodCliente.Text = drSolicitacao("CodEnt")

                        If dtSolicitacao.Rows(0).Item("Bloqueio") = "S" Then
                            lblSituacaoCliente.Text = "BLOQUEADO"
                            lblSituacaoCliente.ForeColor = Color.Red
                            lblSituacaoCliente.Image = My.Resources.delete1
                        Else
                            If dtSolicitacao.Rows(0).Item("Bloqueio") = "N" Then
                                lblSituacaoCliente.Text = "LIBERADO"
                                lblSituacaoCliente.ForeColor = Color.Green
                                lblSituacaoCliente.Image = My.Resources.accept1
                            End If
                        End If

                        lblCNPJ.Text = Trim(dtSolicitacao.Rows(0).Item("CNPJ"))
                        lblRazaoSocial.Text = dtSolicitacao.Rows(0).Item("RazaoSocial")
                        lblLimiteTotal.Text = FormatNumber(dtSolicitacao.Rows(0).Item("LimiteAtual"), 2, TriState.True, TriState.UseDefault, TriState.True)
                        lblPrazoAtual.Text = dtSolicitacao.Rows(0).Item("Prazo")
                        lblCobAtual.Text = dtSolicitacao.Rows(0).Item("CodCob")

                        lblCNPJMatriz.Text = dtSolicitacao.Rows(0).Item("CNPJMatriz")
                        lblLimiteDisponivel.Text = FormatNumber(dtSolicitacao.Rows(0).Item("LimiteDisp"), 2, TriState.True, TriState.UseDefault, TriState.True)
                        lblLimiteUtilizado.Text = FormatNumber(dtSolicitacao.Rows(0).Item("LimiteUtilizado"), 2, TriState.True, TriState.UseDefault, TriState.True)

                        ' Locks the customer in edit mode. The update statement never changes
                        ' Cod_Cli.
                        txtCodCliente.Enabled = False
                        txtObs1.Text = drSolicitacao("Obs1")

                        ' TipoSolicitacao holds the semicolon-joined list built in
                        ' btnGravar_Click, for example "LIMITE;DESBLOQUEIO". Only DESBLOQUEIO is
                        ' restored from this list; limit, term and billing are restored from their
                        ' own columns below.
                        Dim Solicitacao As String = drSolicitacao("TipoSolicitacao")

                        If InStr(Solicitacao, ";") > 0 Then
                            If InStr(Solicitacao, "DESBLOQUEIO") > 0 Then
                                chkDesbloqueio.Checked = True
                            End If
                        Else
                            If Solicitacao = "DESBLOQUEIO" Then
                                chkDesbloqueio.Checked = True
                            End If
                        End If

                        ' A stored limit of 5000 checks chkLimite and shows "5,000.00". A limit of
                        ' zero leaves the box unchecked.
                        If drSolicitacao("LimiteSolicitado") > 0 Then
                            chkLimite.Checked = True
                            txtLimiteTotalDesejado.Text = FormatNumber(drSolicitacao("LimiteSolicitado"), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

                        End If

                        ' Each text is mapped to a combo index. The indexes 1 to 4 must match the
                        ' order of the items in cmbComboPrazo.
                        If drSolicitacao("PrazoSolicitado") <> "" Then
                            chkPrazo.Checked = True
                            If drSolicitacao("PrazoSolicitado") = "A VISTA" Then
                                cmbComboPrazo.SelectedIndex = 1
                            ElseIf drSolicitacao("PrazoSolicitado") = "7 DIAS" Then
                                cmbComboPrazo.SelectedIndex = 2
                            ElseIf drSolicitacao("PrazoSolicitado") = "14 DIAS" Then
                                cmbComboPrazo.SelectedIndex = 3
                            ElseIf drSolicitacao("PrazoSolicitado") = "21 DIAS" Then
                                cmbComboPrazo.SelectedIndex = 4
                            End If
                        End If

                        ' These strings must match the combo items exactly, including the dash
                        ' character and spacing, or the combo stays at index 0.
                        If drSolicitacao("CobrancaSolicitada") <> "" Then
                            chkCobranca.Checked = True
                            If drSolicitacao("CobrancaSolicitada") = "DH  – A VISTA" Then
                                cmbCobSolicitada.SelectedIndex = 1
                            ElseIf drSolicitacao("CobrancaSolicitada") = "001 – BANCO DO BRASIL" Then
                                cmbCobSolicitada.SelectedIndex = 2
                            ElseIf drSolicitacao("CobrancaSolicitada") = "237 – BRADESCO" Then
                                cmbCobSolicitada.SelectedIndex = 3
                            ElseIf drSolicitacao("CobrancaSolicitada") = "422 – SAFRA" Then
                                cmbCobSolicitada.SelectedIndex = 4
                            ElseIf drSolicitacao("CobrancaSolicitada") = "756 – SICOOB" Then
                                cmbCobSolicitada.SelectedIndex = 5
                            End If
                        End If

                        ' Or hides the save button when the request has already moved past
                        ' Situacao 0, or when the user's Nivel is not 3. So only level 3 can save
                        ' changes to a request that is still at 0. New requests never pass through
                        ' here.
                        If drSolicitacao("Situacao") > 0 Or Not Conexao.Nivel = 3 Then
                            btnGravar.Visible = False
                        End If

                    Next

                End If

                dtSolicitacao.Dispose()

            End If
        Finally
            ' Load has no Catch, so an exception propagates. The Finally block still re-enables
            ' the lookup.
            booInicioForm = False
        End Try
    End Sub

    ''' <summary>
    ''' Checks the input, builds the request type list, and then either inserts a new request or
    ''' updates the current one. Either way it writes a row to logsCredito.
    ''' </summary>
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click

        Dim strSql As String
        Dim dtmDataHora = Now()
        Dim TipoSolicitacao As String = ""

        Try

            If txtCodCliente.Text = "" Then
                MsgBox("Informe o código do cliente!!", MsgBoxStyle.Exclamation, "A T E N Ç Ã O !!")
                txtCodCliente.Focus()
                Return
            End If

            ' An empty company name means the lookup did not complete, so the code is cleared and
            ' must be searched again.
            If lblRazaoSocial.Text = "" Then
                MsgBox("Está faltando a Razão Social desse cliente, pesquise novamente...", MsgBoxStyle.Exclamation, "A T E N Ç Ã O !!")
                txtCodCliente.Text = ""
                txtCodCliente.Focus()
                Exit Sub
            End If

            If chkCobranca.Checked = False And chkDesbloqueio.Checked = False And chkLimite.Checked = False And chkPrazo.Checked = False Then
                MsgBox("Você precisa selecionar um tipo de solicitação! Marque a caixinha(s) desejada.", MsgBoxStyle.Exclamation, "A T E N Ç Ã O !!")
                Exit Sub
            End If

            ' Converts the formatted label texts back to Double using the current culture. An
            ' empty or non-numeric desired limit raises a conversion error; the Catch reports it
            ' and nothing is saved.
            Dim LimiteTotalExistente As Double = lblLimiteTotal.Text
            Dim LimiteTotalDesejado As Double = txtLimiteTotalDesejado.Text
            Dim LimiteUtilizado As Double = lblLimiteUtilizado.Text
            Dim LimiteDisp As Double = lblLimiteDisponivel.Text

            ' Types are appended in the fixed order LIMITE, DESBLOQUEIO, PRAZO, COBRANÇA. For
            ' example, checking limit (with a value above 0) and term gives "LIMITE;PRAZO". A
            ' checked limit with a value of 0 is left out of the list.
            If chkLimite.Checked = True And LimiteTotalDesejado > 0 Then
                If TipoSolicitacao.Trim = "" Then
                    TipoSolicitacao = "LIMITE"
                Else
                    TipoSolicitacao = TipoSolicitacao & ";LIMITE"
                End If
            End If

            If chkDesbloqueio.Checked = True Then
                If TipoSolicitacao.Trim = "" Then
                    TipoSolicitacao = "DESBLOQUEIO"
                Else
                    TipoSolicitacao = TipoSolicitacao & ";DESBLOQUEIO"
                End If
            End If

            If chkPrazo.Checked = True Then
                If TipoSolicitacao.Trim = "" Then
                    TipoSolicitacao = "PRAZO"
                Else
                    TipoSolicitacao = TipoSolicitacao & ";PRAZO"
                End If
            End If

            If chkCobranca.Checked = True Then
                If TipoSolicitacao.Trim = "" Then
                    TipoSolicitacao = "COBRANÇA"
                Else
                    TipoSolicitacao = TipoSolicitacao & ";COBRANÇA"
                End If
            End If

            ' The prefix for the log message comes from Nivel 5, 3, 2 or 1. Any other level leaves
            ' it empty.
            Dim DescNivel As String = ""

            If Conexao.Nivel = 5 Then
                DescNivel = "Representante - "
            ElseIf Conexao.Nivel = 3 Then
                DescNivel = "Supervisor - "
            ElseIf Conexao.Nivel = 2 Then
                DescNivel = "GGV - "
            ElseIf Conexao.Nivel = 1 Then
                DescNivel = "Administrador - "
            End If

            ' A zero idAtual means the form was opened for a new request.
            If idAtual = 0 Then

                ' Amounts are written with InvariantCulture, so 1234.5 becomes "1234.5" whatever
                ' the user's culture. Situacao starts at '0', which makes BuscaEntidade block
                ' further requests for this customer. The trailing select last_insert_id() returns
                ' the new id to InsertId.
                strSql = "INSERT INTO Credito (supervisor, rca, TipoSolicitacao, cnpj, cnpjmatriz, cod_cli, razao, LimiteAtual, LimiteSolicitado, LimiteUtilizado, LimiteDisp, " &
                         "PrazoAtual, PrazoSolicitado, CobrancaAtual, CobrancaSolicitada" &
                         ",  DtSolicitacao, DtAcaoSupervisor, DtAcaoFinanceiro, Obs1, Situacao) " &
                         " VALUES ('" & lblCodSV.Text & "', '" & lblCodRCA.Text & "', '" & TipoSolicitacao & "', '" & lblCNPJ.Text & "', " &
                         " '" & lblCNPJMatriz.Text & "', '" & MySqlHelper.EscapeString(txtCodCliente.Text) & "', '" & MySqlHelper.EscapeString(lblRazaoSocial.Text) & "', '" & LimiteTotalExistente.ToString(Globalization.CultureInfo.InvariantCulture) & "', " &
                         " '" & LimiteTotalDesejado.ToString(Globalization.CultureInfo.InvariantCulture) & "', '" & LimiteUtilizado.ToString(Globalization.CultureInfo.InvariantCulture) & "', '" & LimiteDisp.ToString(Globalization.CultureInfo.InvariantCulture) & "', '" & lblPrazoAtual.Text & "','" & cmbComboPrazo.Text & "','" & lblCobAtual.Text & "','" & cmbCobSolicitada.Text & "', " &
                         " '" & clsGeral.ConverteData(Date.Now) & " " & dtmDataHora.ToShortTimeString & "', '2021-05-01 00:00','2021-05-01 00:00', '" & MySqlHelper.EscapeString(txtObs1.Text) & "', '0'); " &
                         "select last_insert_id() "

                ' Logging, notification and closing happen only when a positive new id comes back.
                ' Otherwise the form stays open without a message.
                Dim credito_id = Conexao.InsertId(strSql)

                If credito_id > 0 Then

                    ' Rca and Supervisor are inserted without quotes, so they are taken from the
                    ' labels as numbers.
                    strSql = " insert into logsCredito (idSolicitacao,Rca, Supervisor,cod_cli, Solicitacao, mensagem, Dispositivo,DtNow) values " &
                             " (" & credito_id & "," & lblCodRCA.Text & "," & lblCodSV.Text & ",'" & MySqlHelper.EscapeString(txtCodCliente.Text) & "', " &
                             " '" & TipoSolicitacao & "','" & DescNivel & " Cadastrou Solicitação','Desktop',current_timestamp) "

                    Conexao.Executa(strSql)

                    ' Only requests made at Nivel 5 notify the supervisor whose code is in
                    ' Conexao.CodSupervisor.
                    If Conexao.Nivel = 5 Then
                        Conexao.Notificacoes(0, Conexao.CodSupervisor, "Nova Solicitação - " & TipoSolicitacao, "Cliente : " & lblRazaoSocial.Text)
                    End If


                    MsgBox("Solicitação Enviada!", MsgBoxStyle.Information, "Cadastro com Sucesso!!")

                    Me.Dispose()
                    Me.Close()

                End If

            Else

                ' Only the requested values and DtAcaoSupervisor change. The customer snapshot
                ' columns saved at insert time keep their original values.
                strSql = " update Credito " &
                         " Set   TipoSolicitacao = '" & TipoSolicitacao & "', " &
                         " 	  LimiteSolicitado = '" & LimiteTotalDesejado.ToString(Globalization.CultureInfo.InvariantCulture) & "', " &
                         " PrazoSolicitado = '" & cmbComboPrazo.Text & "', " &
                         "        CobrancaSolicitada = '" & cmbCobSolicitada.Text & "', " &
                         " DtAcaoSupervisor = current_timestamp " &
                         " where id = " & idAtual


                ' The change is logged and the form closed only when Executa reports success.
                If Conexao.Executa(strSql) Then

                    strSql = " insert into logsCredito (idSolicitacao,Rca, Supervisor,cod_cli, Solicitacao, mensagem, Dispositivo,DtNow) values " &
                             " (" & idAtual & "," & lblCodRCA.Text & "," & lblCodSV.Text & ",'" & MySqlHelper.EscapeString(txtCodCliente.Text) & "', " &
                             " '" & TipoSolicitacao & "','" & DescNivel & " Alterou Solicitação','Desktop',current_timestamp) "

                    Conexao.Executa(strSql)

                    MsgBox("Solicitação Editada!", MsgBoxStyle.Information, "Cadastro com Sucesso!!")
                    ' Clicks the refresh button on frmCreditoSeleciona so its list shows the
                    ' edited request.
                    frmCreditoSeleciona.btnAtualizar.PerformClick()
                    Me.Close()
                End If



            End If


        Catch ex As System.Exception

            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)

        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving; nothing typed in the form is written.
    ''' </summary>
    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
