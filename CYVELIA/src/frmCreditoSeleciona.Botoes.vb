' Button and event handlers for a form that reviews the credit requests listed in the
' lstSolicitacaoCredito grid. The supervisor and finance actions follow one path: take the id from
' the first cell of the selected row, build an UPDATE on Credito, run it through Conexao.Executa,
' and only when that returns True send notifications, show a confirmation, close Conexao and
' reload the grid with btnAtualizar.PerformClick. intNivel decides who may act: level 3 uses
' Approve/Reject and level 4 uses Save. Shared form state such as strNome, SolRCA, SolSupervisor
' and booFormInicio is read here but set elsewhere. Exceptions in most handlers go to xError along
' with the method name and Erl.
Imports BunifuAnimatorNS

Partial Public Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The members take the default values 0 to 3 in declaration order. These are separate from the
    ''' text codes that the handlers below write to the Situacao column.
    ''' </summary>
    Public Enum tpSituacao
        Pendentes
        Aprovadas
        Reprovadas
        Todos
    End Enum

#Region "Botoes"

    ' Botoes

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        Dim intSolicitacao As Integer
        Dim strSql As String = ""
        Dim dtDataHora As DateTime = Now
        Dim strCodigoLog As String = ""
        Dim strAcao As String = ""
        ' At least one of the four boxes must be checked. Because of this guard, the condition on
        ' the email call further down can only be true when chkPendFinanceira alone decided the
        ' action.
        If chkAprovar.Checked = False And chkAprovarParcial.Checked = False And chkReprovar.Checked = False And chkPendFinanceira.Checked = False Then
            xMsgBox.Show("Ooops " & strNome & "! Marque uma ações que deseja realizar (APROVAR, APROVAR PARCIAL OU REPROVAR) ", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
        Else
            ' Only level 4 can save. Any other level gets the permission warning at the end of
            ' this If, and no SQL runs.
            If intNivel = 4 Then  ' Financeiro
                If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
                    ' The first column of the grid holds the request id, and it is converted to
                    ' Integer on assignment. The id is then put into an IN list that has one
                    ' value.
                    intSolicitacao = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value

                    ' The ElseIf chain sets precedence. If several boxes are checked, the first
                    ' one wins, in the order approve, partial, reject, financial release. For
                    ' example, with chkAprovar and chkPendFinanceira both checked, Situacao
                    ' becomes '3' and no release email is sent.
                    If chkAprovar.Checked = True Then ' Aprovar
                        ' The timestamp is the date part from ConverteData followed by a space and
                        ' the short time of dtDataHora, which was captured when the handler
                        ' started. Single quotes in the note are doubled so the SQL literal stays
                        ' closed.
                        strSql = "UPDATE Credito SET Situacao = '3', Obs2 = '" & Replace(txtObs2.Text, "'", "''") & "', dtAcaoFinanceiro = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id in(" & intSolicitacao & ")"
                        strCodigoLog = "Aprovação"
                        strAcao = "Aprovada Financeiro"

                    ElseIf chkAprovarParcial.Checked = True Then ' Aprovar parcialmente

                        ' Partial approval writes Situacao '5' and sets the same Obs2 and
                        ' dtAcaoFinanceiro fields as full approval.
                        strSql = "UPDATE Credito SET Situacao = '5', Obs2 = '" & Replace(txtObs2.Text, "'", "''") & "', dtAcaoFinanceiro = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id in(" & intSolicitacao & ")"
                        strCodigoLog = "Aprovação Parcial"
                        strAcao = "Aprovada Parcial Financeiro"

                    ElseIf chkReprovar.Checked = True Then ' Reprovar
                        ' A blank combo, or the combo still showing its prompt text, counts as no
                        ' reason. The handler leaves before any SQL is built, so the record is not
                        ' changed.
                        If cmbMotivoReprova.Text = "" Or cmbMotivoReprova.Text = "SELECIONE O MOTIVO PARA REPROVAR" Then
                            MsgBox("Informe um motivo para reprovar essa solicitação.", vbExclamation, "Atenção " & strNome & "...")
                            cmbMotivoReprova.Select()
                            Exit Sub
                        End If
                        ' Finance rejection writes Situacao '4' and stores the combo text in
                        ' MotivoReprovado with quotes doubled, so D'AGUA is written as D''AGUA.
                        strSql = "UPDATE Credito SET Situacao = '4', Obs2 = '" & Replace(txtObs2.Text, "'", "''") & "', MotivoReprovado = '" & Replace(Me.cmbMotivoReprova.Text, "'", "''") & "', dtAcaoFinanceiro = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id in(" & intSolicitacao & ")"
                        strCodigoLog = "Reprovação"
                        strAcao = "Reprovada Financeiro"
                    ElseIf chkPendFinanceira.Checked = True Then
                        ' This branch sets LiberacaoGerFin instead of Situacao. The release
                        ' email is sent only after the update below succeeds.
                        strSql = "UPDATE Credito SET LiberacaoGerFin = 'S', Obs2 = '" & Replace(txtObs2.Text, "'", "''") & "', dtAcaoFinanceiro = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id in(" & intSolicitacao & ")"
                        ' strCodigoLog goes into the success message and strAcao goes into the
                        ' notification title, for example "Solicitação Liberação Financeira".
                        strCodigoLog = "Liberação Financeira"
                        strAcao = "Liberação Financeira"
                    End If


                    ' Executa returns a Boolean. Everything after it, including notifications, the
                    ' email, the confirmation and the refresh, depends on True.
                    If Me.Conexao.Executa(strSql) = True Then
                        ' Salvou
                        Conexao.Notificacoes(SolRCA, 0, "Solicitação " & strAcao, "Cliente : " & Me.lblRazaoSocial.Text)
                        ' The two calls send the same title and client name. The first passes
                        ' SolRCA in the first position and the second passes SolSupervisor in the
                        ' second, each with zero in the other slot.
                        Conexao.Notificacoes(0, SolSupervisor, "Solicitação " & strAcao, "Cliente : " & Me.lblRazaoSocial.Text)
                        ' The first three boxes are unchecked here, so the earlier guard means
                        ' chkPendFinanceira is the box that was checked.
                        If chkAprovar.Checked = False And chkAprovarParcial.Checked = False And chkReprovar.Checked = False Then EmailLiberacaoFinanceira()
                        MsgBox(" " & strCodigoLog & " Relizada com sucesso!", vbInformation, "Tudo certo " & strNome & "... ")

                        ' The connection is closed before the refresh, and the grid reload is left
                        ' to the btnAtualizar handler.
                        Conexao.Close()
                        btnAtualizar.PerformClick()

                    Else
                        ' When the update fails, the form keeps its current selection and
                        ' checkboxes, and no notification or email is sent.
                        MsgBox("Não foi possível registrar os LOGS dessa ação.", vbInformation, "Atenção!!")
                    End If


                Else
                    xMsgBox.Show("Ooops " & strNome & "! Primeiro, selecione uma solicitação antes de salvar. ", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
                End If
            Else
                xMsgBox.Show("Ooops " & strNome & "! Você não tem permissão para acessar esse botão!", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)

            End If
        End If


    End Sub

    ''' <summary>
    ''' While booFormInicio is True, for example while the form sets its first radio state, the
    ''' reload is skipped. Switching radios raises CheckedChanged on both the button losing the
    ''' check and the one gaining it, so one switch can run the refresh twice.
    ''' </summary>
    Private Sub rbPendentes_CheckedChanged(sender As Object, e As EventArgs) Handles rbPendentes.CheckedChanged
        Try
            If booFormInicio = False Then
                btnAtualizar.PerformClick()
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub rbAprovados_CheckedChanged(sender As Object, e As EventArgs) Handles rbAprovados.CheckedChanged
        Try
            If booFormInicio = False Then
                btnAtualizar.PerformClick()
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub rbAprovadosParc_CheckedChanged(sender As Object, e As EventArgs) Handles rbAprovadosParc.CheckedChanged
        Try
            If booFormInicio = False Then
                btnAtualizar.PerformClick()
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same reload as the other filter radios, but without a Try block here, so an exception raised
    ''' by the refresh is not passed to xError by this handler.
    ''' </summary>
    Private Sub rbReprovados_CheckedChanged(sender As Object, e As EventArgs) Handles rbReprovados.CheckedChanged
        If booFormInicio = False Then
            btnAtualizar.PerformClick()
        End If
    End Sub

    Private Sub btnAprovar_Click(sender As Object, e As EventArgs) Handles btnAprovar.Click
        Dim intSolicitacao As Integer
        Dim strSql As String = ""
        Dim dtDataHora As DateTime = Now

        Try
            ' A user whose level is not 3 gets no message at all; the click does nothing.
            If intNivel = 3 Then  'Supervisor
                If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
                    intSolicitacao = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value

                    ' Aprovação
                    strSql = "UPDATE Credito SET Situacao = '1', dtAcaoSupervisor = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id = " & intSolicitacao

                    If Me.Conexao.Executa(strSql) = True Then
                        ' Salvou
                        Conexao.Notificacoes(SolRCA, 0, "Solicitação Aprovada Supervisor", "Cliente : " & Me.lblRazaoSocial.Text)
                        MsgBox("Aprovado com sucesso!", vbInformation, "Tudo certo " & strNome & "... ")
                        Conexao.Close()
                        btnAtualizar.PerformClick()
                    Else
                        MsgBox("Ooops! algo deu errado aqui, contate o suporte.", vbInformation, "Atenção!!")
                    End If

                Else
                    xMsgBox.Show("Ooops " & strNome & "! Primeiro, selecione uma solicitação antes de salvar. ", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Supervisor rejection asks for a free-text reason in an InputBox instead of the combo that
    ''' the finance path uses.
    ''' </summary>
    Private Sub btnReprovar_Click(sender As Object, e As EventArgs) Handles btnReprovar.Click
        Dim intSolicitacao As Integer
        Dim strSql As String = ""
        Dim dtDataHora As DateTime = Now

        Try
            Dim strMsgPrincipal As String = "Por que está reprovando essa solicitação?"
            Dim strMsgSecundaria As String = "Informe o motivo da reprovação!"
            Dim strValPadrao As String = ""
            If intNivel = 3 Then  'Supervisor
                If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
                    intSolicitacao = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value


                    ' InputBox returns an empty string when cancelled or left blank, and the
                    ' rejection is then abandoned. The text is upper-cased
                    ' before quotes are doubled.
                    Dim motivo As Object = InputBox(strMsgPrincipal, strMsgSecundaria, strValPadrao)
                    If Trim(motivo) = "" Then Exit Sub

                    ' Reprovação pelo supervisor
                    strSql = "UPDATE Credito SET Situacao = '2', MotivoReprovado = '" & Replace(UCase(motivo), "'", "''") & "', dtAcaoSupervisor = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id in(" & intSolicitacao & ")"

                    If Me.Conexao.Executa(strSql) = True Then
                        ' Salvou
                        Conexao.Notificacoes(SolRCA, 0, "Solicitação Reprovada Supervisor", "Cliente : " & Me.lblRazaoSocial.Text)
                        MsgBox("Reprovado com sucesso!", vbInformation, "Tudo certo " & strNome & "... ")
                        Conexao.Close()
                        btnAtualizar.PerformClick()
                    Else
                        MsgBox("Ooops! algo deu errado aqui, contate o suporte.", vbInformation, "Atenção!!")
                    End If
                Else
                    xMsgBox.Show("Ooops " & strNome & "! Primeiro, selecione uma solicitação antes de salvar. ", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub btnCopiaCNPJ_Click(sender As Object, e As EventArgs) Handles btnCopiaCNPJ.Click
        Try
            Dim strCNPJ As String

            ' The dots, slash and dash are stripped so only the digits are copied. For example,
            ' 12.345.678/0001-90 becomes 12345678000190.
            strCNPJ = Replace(Replace(Replace(Me.lblCNPJ.Text, ".", ""), "/", ""), "-", "")
            ' Clipboard.SetText throws on an empty string, so an empty label ends in the xError
            ' dialog instead of an empty copy.
            Clipboard.SetText(strCNPJ)

        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub btnCopiaCNPJMatriz_Click(sender As Object, e As EventArgs) Handles btnCopiaCNPJMatriz.Click
        Try
            Dim strCNPJ As String

            strCNPJ = Replace(Replace(Replace(Me.lblCNPJMatriz.Text, ".", ""), "/", ""), "-", "")
            Clipboard.SetText(strCNPJ)

        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The numbered line labels in this method give Erl a value, so xError can report which
    ''' labelled step failed. In methods without labels Erl reports 0.
    ''' </summary>
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
1:
        Try
            ' O usuario seleciona um item no grid.
            ' Dai o sistema chama o formulário de crédito.
            ' Enviando o ID selecionado para o próximo formulário.

2:              If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
3:                  frmCredito.idAtual = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value
4:                  Call frmCredito.ShowDialog()
                    ' ShowDialog blocks until frmCredito closes, and idAtual must be set before
                    ' that call. Disposing the default instance afterwards means the next access
                    ' to frmCredito creates a new form.
                    frmCredito.Dispose()
5:
            Else
6:                  xMsgBox.Show("Não existe Registro Selecionado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
7:
            End If

8:
        Catch ex As Exception
9:              xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
10:
        End Try
    End Sub

    Private Sub btnCCMotivoReprova_Click(sender As Object, e As EventArgs) Handles btnCCMotivoReprova.Click
        Try
            Clipboard.SetText(Me.lblMotivoReprovado.Text)
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub frmCreditoSeleciona_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                ' Atualizar
                btnAtualizar.PerformClick()
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub btnImpressao_Click(sender As Object, e As EventArgs) Handles btnImpressao.Click
        Dim strSolicitacao As String = ""

        ' Printing needs a selected row. Only the first selected row is printed.
        If lstSolicitacaoCredito.SelectedRows.Count = 0 Then
            xMsgBox.Show("Não existe registro selecionado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
        Else
            ' The selected id is passed to the RelCredito report as a String.
            strSolicitacao = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value

            Dim objRelatorio As New RelCredito
            objRelatorio.Imprimir(False, False, strSolicitacao)
        End If
    End Sub

    Private Sub btnAnexo1_Click(sender As Object, e As EventArgs) Handles btnAnexo1.Click
        Dim strFile As String = ""

        ' There is no selection check, so with no row selected SelectedRows(0) throws and the
        ' error appears through xError. The file name is read from the anexo1 column.
        Try
3:              strFile = "https://docs.example/anexos/" & lstSolicitacaoCredito.SelectedRows(0).Cells("anexo1").Value
4:              Process.Start("xdg-open", "'" & strFile.Replace("'", "'\''") & "'")
5:
        Catch ex As Exception
6:              xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
7:
        End Try
    End Sub

    Private Sub btnAnexo2_Click(sender As Object, e As EventArgs) Handles btnAnexo2.Click
        Dim strFile As String = ""

        ' Same as the first attachment button, but reads the anexo2 column.
        Try
3:              strFile = "https://docs.example/anexos/" & lstSolicitacaoCredito.SelectedRows(0).Cells("anexo2").Value
4:              Process.Start("xdg-open", "'" & strFile.Replace("'", "'\''") & "'")
5:
        Catch ex As Exception
6:              xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
7:
        End Try
    End Sub

    Private Sub btnAnexo3_Click(sender As Object, e As EventArgs) Handles btnAnexo3.Click
        Dim strFile As String = ""

        ' Same as the first attachment button, but reads the anexo3 column.
        Try
3:              strFile = "https://docs.example/anexos/" & lstSolicitacaoCredito.SelectedRows(0).Cells("anexo3").Value
4:              Process.Start("xdg-open", "'" & strFile.Replace("'", "'\''") & "'")
5:
        Catch ex As Exception
6:              xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
7:
        End Try
    End Sub

    ''' <summary>
    ''' No intNivel check is made, so any user with a selected row can run this reversal.
    ''' </summary>
    Private Sub btnDesfazer_Click(sender As Object, e As EventArgs) Handles btnDesfazer.Click
        Dim intSolicitacao As Integer
        Dim strSql As String = ""
        Dim dtDataHora As DateTime = Now

        Try
            If lstSolicitacaoCredito.SelectedRows.Count > 0 Then
                intSolicitacao = lstSolicitacaoCredito.SelectedRows(0).Cells(0).Value

                ' The request goes back to Situacao '1', the code that supervisor approval writes.
                ' dtAcaoFinanceiro is restamped with the reversal time.
                strSql = "UPDATE Credito SET Situacao = '1', DtAcaoFinanceiro = '" & ConverteData(Date.Now) & " " & dtDataHora.ToShortTimeString & "' WHERE id = " & intSolicitacao

                If Me.Conexao.Executa(strSql) = True Then
                    ' Salvou
                    Conexao.Notificacoes(SolRCA, 0, "Solicitação Devolvida Internamente", "Cliente : " & Me.lblRazaoSocial.Text)
                    MsgBox("Estornada com sucesso!", vbInformation, "Tudo certo " & strNome & "... ")
                    Conexao.Close()
                    btnAtualizar.PerformClick()
                Else
                    MsgBox("Ooops! algo deu errado aqui, contate o suporte.", vbInformation, "Atenção!!")
                End If

            Else
                xMsgBox.Show("Ooops " & strNome & "! Primeiro, selecione uma solicitação antes de salvar. ", xMsgBox.Contexto.Warning, "ATENÇÃO!", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
                Exit Sub
            End If
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        Try
            ' Calls SendMail with fixed literal arguments. Any exception it raises is reported
            ' through xError.
            SendMail("", "Mensagem", "...", "", "")
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub frmCreditoSeleciona_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' When Inicializacao is True this form's closing ends the message loop and the
            ' application. Otherwise only this form is disposed.
            If Inicializacao Then
                Application.ExitThread()
                Application.Exit()
            Else
                Dispose()
                Me.Close()
            End If

        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl().ToString, True)
        End Try
    End Sub

    Private Sub BtnRelatorio_Click(sender As Object, e As EventArgs) Handles BtnRelatorio.Click

        ' This checks only that the grid has rows, not that one is selected. The whole DataSource
        ' is handed to the list report, so every loaded row is printed.
        If lstSolicitacaoCredito.Rows.Count = 0 Then
            xMsgBox.Show("Não existe registro selecionado !", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, vbNullString, vbNullString, vbNullString, vbNullString, xMsgBox.Formato.Erro)
        Else
            Dim objRelatorio As New RelCreditoLista
            objRelatorio.Imprimir(lstSolicitacaoCredito.DataSource)
        End If
    End Sub
#End Region
End Class
