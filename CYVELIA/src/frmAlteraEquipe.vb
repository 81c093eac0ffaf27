' Lets a user move active representatives (nivel 5) from one supervisor's team to another's. On
' load, cmbSupAtual is filled with the current supervisors. Picking one of them loads that team
' into lstSupAtual and fills cmbSupAlteracao with the other supervisors. Picking a target loads
' its team into lstEquipeNova. btnMoveAtual then rewrites the supervisor of the selected
' representative and reloads both lists through atualizalistas. The Conexao field and dtTable are
' shared by these handlers.
Imports C1.Win.C1List

Public Class frmAlteraEquipe

    ''' <summary>
    ''' Used by atualizalistas and the event handlers; the two combo loaders open their own Conexao
    ''' instead.
    ''' </summary>
    Dim Conexao As New Conexao
    Dim Geral As New clsGeral

    Public Sub ComboCarregaEquipeAtual()

        Dim conn As New Conexao
        Dim cls As New ListaCombo
        Dim sSQL As String

        ' UNION merges the fixed row into the query result, and ORDER BY 1 sorts on the supervisor
        ' code, so the code 0 row comes ahead of any positive code.
        sSQL = "select 0 as supervisor, 'TODOS OS SUPERVISORES' as nome " &
                "union " &
                "select u.supervisor, u.nome  " &
                "from   tbl_usuarios u  " &
                "where u.nivel = 3 and u.status = 1 and supervisor not in(999)  " &
                "order by 1 "

        cls.QtdColunas = 2

        cls.Col0Nome = "nº"
        cls.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
        cls.Col0Tamanho = 35

        cls.Col1Nome = "supervisor"
        cls.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
        cls.Col1Tamanho = 300

        cmbSupAtual.DisplayMember = "nome"
        cmbSupAtual.ValueMember = "nome"

        ' ParametrosCombo is called with Montar before the DataSource is set and with Configurar
        ' after it; ComboCarregaEquipeNova repeats this order.
        cls.ParametrosCombo(ListaCombo.enTipo.Montar, cmbSupAtual, DataModeEnum.Normal)
        cmbSupAtual.DataSource = conn.RetornaDT(sSQL)
        cls.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbSupAtual, DataModeEnum.Normal)

        ' The drop-down is sized to the row count plus one.
        cmbSupAtual.MaxDropDownItems = cmbSupAtual.ListCount + 1
        ' Index 0 is the code 0 row, so the combo opens without a team chosen.
        cmbSupAtual.SelectedIndex = 0

        cmbSupAtual.DropDownWidth = 340
        cmbSupAtual.DropdownPosition = DropdownPositionEnum.LeftWhenPossible

    End Sub

    ''' <summary>
    ''' Fills the target combo like ComboCarregaEquipeAtual, but it also leaves out the supervisor
    ''' now chosen in cmbSupAtual. For example, with code 12 chosen, the filter becomes "not in(999,
    ''' 12 )"; an empty value goes through Val to 0.
    ''' </summary>
    Public Sub ComboCarregaEquipeNova()

        Dim conn As New Conexao
        Dim cls As New ListaCombo
        Dim sSQL As String

        sSQL = "select 0 as supervisor, 'TODOS OS SUPERVISORES' as nome " &
                "union " &
                "select u.supervisor, u.nome  " &
                "from   tbl_usuarios u  " &
                "where u.nivel = 3 and u.status = 1 and supervisor not in(999, " & CLng(Val(cmbSupAtual.Columns(0).Value & "")) & " ) " &
                " order by 1 "

        cls.QtdColunas = 2

        cls.Col0Nome = "nº"
        cls.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
        cls.Col0Tamanho = 35

        cls.Col1Nome = "supervisor"
        cls.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
        cls.Col1Tamanho = 300

        cmbSupAlteracao.DisplayMember = "nome"
        cmbSupAlteracao.ValueMember = "nome"

        cls.ParametrosCombo(ListaCombo.enTipo.Montar, cmbSupAlteracao, DataModeEnum.Normal)
        cmbSupAlteracao.DataSource = conn.RetornaDT(sSQL)
        cls.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbSupAlteracao, DataModeEnum.Normal)

        cmbSupAlteracao.MaxDropDownItems = cmbSupAlteracao.ListCount + 1
        cmbSupAlteracao.SelectedIndex = 0

        cmbSupAlteracao.DropDownWidth = 340
        cmbSupAlteracao.DropdownPosition = DropdownPositionEnum.LeftWhenPossible

    End Sub

    ''' <summary>
    ''' The third column holds tbl_usuarios.id at width 1, so it is barely visible, yet btnMoveAtual
    ''' reads it through Columns(2) to find the row to update.
    ''' </summary>
    Public Sub ConfiguraLista(Tipo As ListaCombo.enTipo)

        Dim cls As New ListaCombo

        cls.QtdColunas = 3

        cls.Col0Nome = "COD."
        cls.Col0Tamanho = 70
        cls.Col0Alinhamento = ListaCombo.enAlinhamento.Centro

        cls.Col1Nome = "NOME"
        cls.Col1Tamanho = 300
        cls.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda

        cls.Col2Nome = "ID"
        cls.Col2Tamanho = 1

        cls.ParametrosLista(Tipo, lstSupAtual, DataModeEnum.Normal)

    End Sub

    ''' <summary>
    ''' Only two columns, because the query for the target team selects no id; this list is only
    ''' displayed.
    ''' </summary>
    Public Sub ConfiguraListaNova(Tipo As ListaCombo.enTipo)

        Dim cls As New ListaCombo

        cls.QtdColunas = 2

        cls.Col0Nome = "COD."
        cls.Col0Tamanho = 70
        cls.Col0Alinhamento = ListaCombo.enAlinhamento.Centro

        cls.Col1Nome = "NOME"
        cls.Col1Tamanho = 300
        cls.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda

        cls.ParametrosLista(Tipo, lstEquipeNova, DataModeEnum.Normal)

    End Sub

    ''' <summary>
    ''' Queries both teams again, using the code in column 0 of each combo, so the lists and the
    ''' counts in the labels show the state after a move.
    ''' </summary>
    Public Sub atualizalistas()

        Dim rs As DataTable, Sql As String

        Sql = ""
        Sql = " SELECT u.rca, upper(u.nome), u.id " &
                " from tbl_usuarios u " &
                " WHERE u.nivel = 5 and u.status = 1 and u.supervisor = " & CLng(Val(cmbSupAtual.Columns(0).Text)) & " "

        rs = Conexao.RetornaDT(Sql)

        ' With no rows, the list is emptied.
        lstSupAtual.DataSource = rs
        Call ConfiguraLista(ListaCombo.enTipo.Configurar)
        lblrepresentanteatual.Text = lstSupAtual.ListCount & " Representantes"

        Sql = ""
        Sql = " SELECT u.rca, upper(u.nome) " &
                " from tbl_usuarios u " &
                " WHERE u.nivel = 5 and u.status = 1 and u.supervisor = " & CLng(Val(cmbSupAlteracao.Columns(0).Text)) & " "

        rs = Conexao.RetornaDT(Sql)

        lstEquipeNova.DataSource = rs
        Call ConfiguraListaNova(ListaCombo.enTipo.Configurar)
        lblNovaLista.Text = lstEquipeNova.ListCount & " Representantes"

    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click

        MyBase.Dispose()
        Me.Close()

    End Sub

    Private Sub frmAlteraEquipe_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
    End Sub

    Private Sub frmAlteraEquipe_Load(sender As Object, e As EventArgs) Handles Me.Load

        ComboCarregaEquipeAtual()

    End Sub

    Private Sub cmbSupAtual_Click(sender As Object, e As EventArgs) Handles cmbSupAtual.Click

    End Sub

    ''' <summary>
    ''' Holds the most recent query result; both TextChanged handlers and btnMoveAtual write to it.
    ''' </summary>
    Dim dtTable As DataTable

    ''' <summary>
    ''' When the sentinel row is shown, lstSupAtual keeps whatever it held before. Otherwise the
    ''' chosen supervisor's active representatives are loaded.
    ''' </summary>
    Private Sub cmbSupAtual_TextChanged(sender As Object, e As EventArgs) Handles cmbSupAtual.TextChanged

        If cmbSupAtual.Text = "TODOS OS SUPERVISORES" Then
        Else

            Dim Sql As String = ""

            Sql = " SELECT u.rca, upper(u.nome), u.id " &
                    " from tbl_usuarios u " &
                    " WHERE u.nivel = 5 and u.status = 1 and u.supervisor = " & CLng(Val(cmbSupAtual.Columns(0).Text)) & " "

            dtTable = Conexao.RetornaDT(Sql)

            lstSupAtual.DataSource = dtTable
            Call ConfiguraLista(ListaCombo.enTipo.Configurar)
            lblrepresentanteatual.Text = lstSupAtual.ListCount & " Representantes"

            ' The target combo is filled only when the current team has rows, so an empty team
            ' leaves cmbSupAlteracao as it was.
            If dtTable.Rows.Count > 0 Then

                Call ComboCarregaEquipeNova()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Stops if no target is chosen, asks for confirmation, then updates the selected
    ''' representative and reloads both lists.
    ''' </summary>
    Private Sub btnMoveAtual_Click(sender As Object, e As EventArgs) Handles btnMoveAtual.Click

        Dim sSQL As String = "", iNovaEquipe As Integer = 0

        Try

            If cmbSupAlteracao.Text = "TODOS OS SUPERVISORES" Then
                xMsgBox.Show("Ooops! Antes de mover, selecione quem será o novo supervidor do RCA.", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                cmbSupAlteracao.Focus()

                Exit Sub
            End If

            If xMsgBox.Show("Você confirma a alteração do representante: " & vbNewLine &
                            " " & lstSupAtual.Columns(0).Text & " - " & lstSupAtual.Columns(1).Text & " " & vbNewLine &
                            "do supervidor: " & cmbSupAtual.Columns(0).Text & " para o supervisor " & cmbSupAlteracao.Columns(0).Text & " ?", xMsgBox.Contexto.YesNo, "A T E N Ç Ã O !", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro) = xMsgBox.enRetorno.Botao1 Then

                ' Takes the supervisor code from column 0 of the chosen target row.
                iNovaEquipe = cmbSupAlteracao.Columns(0).Value

                ' Comparing an Integer with Nothing compares it with 0, so the move stops when the
                ' code is 0, as it is for the sentinel row.
                If iNovaEquipe = Nothing Or iNovaEquipe = 0 Then
                    xMsgBox.Show("Ooops! algo deu errado. Tente novamente!", xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                    Exit Sub
                End If

                ' The row is found by the id in the hidden third column of the selected
                ' lstSupAtual row. For example, target 7 and id 150 give "UPDATE tbl_usuarios SET
                ' supervisor = 7 where id = 150 and status = 1".
                sSQL = "UPDATE tbl_usuarios SET supervisor = " & iNovaEquipe & "  where id = " & CLng(Val(lstSupAtual.Columns(2).Text)) & " and status = 1 "

                dtTable = Conexao.RetornaDT(sSQL)

                xMsgBox.Show("Representante alterado de equipe com sucesso!", xMsgBox.Contexto.OK, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

                Call atualizalistas
            Else
            End If

        Catch ex As Exception
            MsgBox("Linha : " & Erl().ToString & " - " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Tests the text of cmbSupAtual, not of this combo: while the current combo shows the
    ''' sentinel, nothing is loaded. Otherwise the chosen target's team fills lstEquipeNova.
    ''' </summary>
    Private Sub cmbSupAlteracao_TextChanged(sender As Object, e As EventArgs) Handles cmbSupAlteracao.TextChanged

        If cmbSupAtual.Text = "TODOS OS SUPERVISORES" Then
        Else

            Dim Sql As String = ""

            Sql = " SELECT u.rca, upper(u.nome) " &
                    " from tbl_usuarios u " &
                    " WHERE u.nivel = 5 and u.status = 1 and u.supervisor = " & CLng(Val(cmbSupAlteracao.Columns(0).Text)) & " "

            dtTable = Conexao.RetornaDT(Sql)

            lstEquipeNova.DataSource = dtTable
            Call ConfiguraListaNova(ListaCombo.enTipo.Configurar)
            lblNovaLista.Text = lstEquipeNova.ListCount & " Representantes"

        End If

    End Sub

End Class
