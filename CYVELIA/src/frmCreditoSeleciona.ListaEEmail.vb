' Supports the credit-approval selection form in three ways: it opens mail links in the desktop
' mail handler, sends an SMTP notice that a credit request is waiting for approval, and loads the
' request grid. AtualizaLista builds one SQL query from the form's filters (customer code, date
' range, supervisor, situation radio buttons) according to intNivel. While choosing the situation,
' it enables or disables the approve, reject and save buttons through LiberaBotoes and
' BloqueiaBotoes. ListaCodigos turns supervisor codes into integers before they enter the query.
' Exceptions in the mail and list routines are reported through xError.Show and are not rethrown.
Imports System.Net.Mail
Imports LanviVio
Imports LanviVio.TalreNix

Partial Public Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each non-empty optional part is appended as "&amp;Name=value" and the first character is
    ''' then turned into "?". For example, Subject "Oi" and CC "x" give "&amp;Subject=Oi&amp;CC=x",
    ''' which becomes "mailto:" &amp; Address &amp; "?Subject=Oi&amp;CC=x". Values are appended
    ''' exactly as given.
    ''' </summary>
    Public Sub SendMail(Optional ByVal Address As String = "", Optional ByVal Subject As String = "", Optional ByVal Body As String = "", Optional ByVal CC As String = "", Optional ByVal BCC As String = "")
        Dim link As String
        If Len(Subject) Then link = "&Subject=" & Subject
        If Len(Body) Then link = link & "&Body=" & Body
        If Len(CC) Then link = link & "&CC=" & CC
        If Len(BCC) Then link = link & "&BCC=" & BCC
        ' The Mid statement overwrites the first character in place, and that character is always
        ' the leading "&".
        If Len(link) Then Mid(link, 1, 1) = "?"
        link = "mailto:" & Address & link
        ' The link is wrapped in single quotes, and each inner quote is written as '\'' before it
        ' is handed to xdg-open.
        Process.Start("xdg-open", "'" & link.Replace("'", "'\''") & "'")
    End Sub
    ''' <summary>
    ''' Each comma-separated part is parsed as a Long and re-rendered in the invariant culture, so "
    ''' 12, 007" becomes "12,7". An empty or non-numeric part makes Long.Parse throw, and the error
    ''' reaches AtualizaLista's Catch.
    ''' </summary>
    Private Function ListaCodigos(ByVal strCodigos As String) As String
        Dim lstCodigos As New List(Of String)
        For Each strParte As String In strCodigos.Split(","c)
            lstCodigos.Add(Long.Parse(strParte.Trim(), Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", lstCodigos)
    End Function

    Sub LimparCampos()
        chkPendFinanceira.Checked = False
        chkAprovar.Checked = False
        chkAprovarParcial.Checked = False
        chkReprovar.Checked = False
    End Sub

    ''' <summary>
    ''' AtualizaLista calls this and LiberaBotoes depending on which situation filter is selected.
    ''' </summary>
    Sub BloqueiaBotoes()
        btnAprovar.Enabled = False
        btnReprovar.Enabled = False
        btnSalvar.Enabled = False
    End Sub

    Sub LiberaBotoes()
        btnAprovar.Enabled = True
        btnReprovar.Enabled = True
        btnSalvar.Enabled = True
    End Sub
    ''' <summary>
    ''' Takes no input: the recipient, subject and HTML body are fixed. It authenticates on port 587
    ''' with SSL, using the password stored in My.Settings.SenhaEmailNotificacoes.
    ''' </summary>
    Public Sub EmailLiberacaoFinanceira()
        Dim strCorpoEmail As String = ""

        Dim strEnvio As String = "beatriz.souza@empresa.example"
        Try
            Dim ObjFrom As MailAddress
            Dim objEMailPar As MailAddress
            Dim objMailMsg As MailMessage
            Dim objCredential As Net.NetworkCredential
            ObjFrom = New MailAddress("notificacoes@empresa.example", "Sistema Financeiro - Contrato")
            objEMailPar = Nothing
            objMailMsg = Nothing
            objCredential = Nothing

            objEMailPar = New MailAddress("notificacoes@empresa.example")

            Dim smtp As New SmtpClient With {
             .Host = "smtp.gmail.com",
             .Credentials = New System.Net.NetworkCredential("notificacoes@empresa.example", My.Settings.SenhaEmailNotificacoes),
             .Port = 587,
             .TargetName = "Contrato",
             .EnableSsl = True
            }


            ' The constructor takes (from, to). The To entry it adds is cleared on the next line,
            ' so the message goes only to strEnvio and is sent from objEMailPar.
            objMailMsg = New MailMessage(objEMailPar, ObjFrom)
            objMailMsg.To.Clear()
            objMailMsg.To.Add(strEnvio)
            objMailMsg.CC.Clear()
            objMailMsg.Attachments.Clear()

            objMailMsg.IsBodyHtml = True
            objMailMsg.Subject = "🔴 Pendencia - Crédito"
            strCorpoEmail = "<font size = '2' face='Verdana'</font>Olá Beatriz Souza, existe uma pendencia para aprovação no Sistema de Verbas(Crédito)."

            objMailMsg.Body = strCorpoEmail
            ' Send blocks until the server answers. A connection or authentication failure jumps
            ' to the Catch and is shown through xError.Show.
            smtp.Send(objMailMsg)

            objMailMsg.Dispose()
            smtp = Nothing
            objEMailPar = Nothing
        Catch ex As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message.ToString, Erl.ToString, True)
        End Try
    End Sub

    Sub AtualizaLista()
        Dim strSQL As String
        Dim dtsDados As DataTable
        Dim sqlCodSupervisor As String = ""
        Dim sqlSituacao As String = ""
        Dim sqlFiltroData As String = ""
        Dim StrSQLCodCliente As String = ""
        Dim sqlLibEvtania As String = ""

        Try
            ' These two form-level values are reset to zero on every reload.
            SolRCA = 0
            SolSupervisor = 0

            btnAnexo1.Visible = False
            btnAnexo2.Visible = False
            btnAnexo3.Visible = False


            ' Single quotes in the customer code are doubled so the value stays inside its SQL
            ' string literal.
            If txtCodCliente.Text <> "" Then
                StrSQLCodCliente = " and c.Cod_Cli = " & "'" & Replace(txtCodCliente.Text, "'", "''") & "' "
            Else
                StrSQLCodCliente = ""
            End If

            ' Levels 1 and 4 filter by DtAcaoSupervisor and level 3 by DtSolicitacao. Any other
            ' level gets no date, supervisor or situation clause. Each range covers whole days,
            ' from 00:00 on the start date to 23:59 on the end date.
            If intNivel = 1 Or intNivel = 4 Then
                sqlFiltroData = " and c.DtAcaoSupervisor between '" & clsGeral.ConverteData(txtDtInicio.Value) & " 00:00' and '" & clsGeral.ConverteData(txtDtFinal.Value) & " 23:59' "
                If cmbSupervisor.Text = "TODOS" Or cmbSupervisor.Text = "" Then
                    sqlCodSupervisor = ""
                Else
                    sqlCodSupervisor = " and c.supervisor in(" & ListaCodigos(cmbSupervisor.SelectedValue) & ")"
                End If
                If rbTodos.Checked = True Then
                    sqlSituacao = ""
                ElseIf rbPendentes.Checked = True Then
                    ' At this level "pending" selects Situacao '1', while level 3 uses '0'.
                    sqlSituacao = " and c.Situacao = '1' "
                    LiberaBotoes()
                ElseIf rbAprovados.Checked = True Then
                    sqlSituacao = " and c.Situacao in('1') "
                ElseIf rbAprovadosParc.Checked = True Then
                    sqlSituacao = " and c.Situacao in('3','5') "
                    BloqueiaBotoes()
                ElseIf rbReprovados.Checked = True Then
                    sqlSituacao = " and c.Situacao in('2','4') "
                    BloqueiaBotoes()
                End If
            ElseIf intNivel = 3 Then
                sqlFiltroData = " and c.DtSolicitacao between '" & clsGeral.ConverteData(txtDtInicio.Value) & " 00:00' and '" & clsGeral.ConverteData(txtDtFinal.Value) & " 23:59' "
                ' A level-3 user is locked to their own supervisor code. The query uses
                ' Conexao.CodSupervisor rather than the combo value.
                cmbSupervisor.Text = intCodSupervisor
                cmbSupervisor.Enabled = False
                sqlCodSupervisor = " and supervisor in(" & Conexao.CodSupervisor & ") "
                If rbTodos.Checked = True Then
                    sqlSituacao = ""
                    BloqueiaBotoes()
                ElseIf rbPendentes.Checked = True Then
                    sqlSituacao = " and c.Situacao = '0' "
                    LiberaBotoes()
                ElseIf rbAprovados.Checked = True Then
                    sqlSituacao = " and c.Situacao in('1') "
                    BloqueiaBotoes()
                ElseIf rbAprovadosParc.Checked = True Then
                    sqlSituacao = " and c.Situacao in('3','5') "
                    BloqueiaBotoes()
                ElseIf rbReprovados.Checked = True Then
                    sqlSituacao = " and c.Situacao in('2','4') "
                    BloqueiaBotoes()
                End If
            End If

            ' Only for this one logged-in address, an extra LiberacaoGerFin clause is added and
            ' the financial-pending checkbox is disabled.
            If strEmailLogado = "beatriz.souza@empresa.example" Then
                sqlLibEvtania = " and LiberacaoGerFin in ('S','N') "
                chkPendFinanceira.Enabled = False
            Else
                sqlLibEvtania = ""
            End If

            ' Every optional clause starts with " and", so any combination can follow the base
            ' WHERE condition.
            strSQL = "select * from Credito c  where LiberacaoGerFin = 'N' " & sqlCodSupervisor & sqlSituacao & sqlLibEvtania & sqlFiltroData & StrSQLCodCliente & "order by c.DtAcaoSupervisor asc "

            dtsDados = Conexao.RetornaDT(strSQL)
            ' Columns are cleared before rebinding so the grid rebuilds them from the new
            ' DataTable.
            lstSolicitacaoCredito.Columns.Clear()
            lstSolicitacaoCredito.DataSource = dtsDados

            ' The row count is an Integer, and VB's implicit conversion turns it into the label
            ' text.
            lblQtdRegistros.Text = lstSolicitacaoCredito.Rows.Count
        Catch eX As Exception
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Me.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, eX.ToString, Erl.ToString, True)
        End Try
    End Sub

End Class
