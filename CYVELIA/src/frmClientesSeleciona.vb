' Searches active entities by code and by a fragment of their name, and shows up to 100 matches in
' a four-column list. Loading the form builds the list layout. Searching clears the list, shows a
' loading panel, runs the query, reapplies the columns and then empties the filter boxes.
Imports C1.Win.C1List
Imports C1.Win.C1List.Util

Public Class frmClientesSeleciona
    Private Conexao As New Conexao
    Private Geral As New clsGeral

    ''' <summary>
    ''' Column 0 carries the id but stays hidden. This method is called with Montar when the form
    ''' loads and with Configurar after every query.
    ''' </summary>
    Public Sub ConfiguraLista(ByVal Tipo As ListaCombo.enTipo)
        Dim ClsLst As New ListaCombo
        ClsLst.QtdColunas = 4

        ClsLst.Col0Nome = "id"
        ClsLst.Col0Visivel = False

        ClsLst.Col1Nome = "Código"
        ClsLst.Col1Alinhamento = ListaCombo.enAlinhamento.Centro
        ClsLst.Col1Tamanho = 90

        ClsLst.Col2Nome = "Razão Social"
        ClsLst.Col2Tamanho = 500
        ClsLst.Col2Alinhamento = ListaCombo.enAlinhamento.Esquerda

        ClsLst.Col3Nome = "CNPJ/CPF"
        ClsLst.Col3Tamanho = 180
        ClsLst.Col3Alinhamento = ListaCombo.enAlinhamento.Centro
        ClsLst.Col3Formato = ListaCombo.enFormato.Standard

        'Parametrisar Lista:
        ClsLst.ParametrosLista(Tipo, lstClientes, DataModeEnum.Normal)

    End Sub

    Public Sub AtualizaLista()
        Dim SQLTemp As String = ""
        Dim DTTemp As DataTable
        Dim CodEnt As String = ""
        Dim RazaoSocial As String = ""
        Try
            If txtCodCliente.Text <> "" Then
                ' Backslashes and single quotes are doubled so the typed text stays inside the
                ' quoted literal. For example, O'Neil becomes O''Neil.
                CodEnt = " and e.CodEnt = '" & Replace(Replace(txtCodCliente.Text, "\", "\\"), "'", "''") & "' "
            End If

            If txtRazaoSocial.Text <> "" Then
                ' The text is wrapped in % so it matches anywhere in the name. For example, SILVA
                ' matches JOAO SILVA LTDA.
                RazaoSocial = " and e.RazaoSocial like '%" & Replace(Replace(txtRazaoSocial.Text, "\", "\\"), "'", "''") & "%' "
            End If


            lstClientes.ClearItems()
            pnCarregando.Visible = True
            pnCarregando.BringToFront()
            ' DoEvents lets the loading panel paint before the blocking query runs.
            Application.DoEvents()

            SQLTemp = " select e.id, e.CodEnt, e.RazaoSocial, e.CNPJ  " _
                & " from   Entidades e  " _
                & " where ativo = 'S' " & CodEnt & RazaoSocial _
                & "  order by e.CodEnt DESC LIMIT 100 "

            DTTemp = Conexao.RetornaDT(SQLTemp)
            lstClientes.DataSource = DTTemp
            lblSomaQtd.Value = lstClientes.ListCount
        Catch ex As Exception
            MsgBox("Linha : " & Erl.ToString & " - " & ex.ToString)
        Finally
            ' This sits in Finally so the columns are reapplied and the panel is hidden even when
            ' the query fails.
            ConfiguraLista(ListaCombo.enTipo.Configurar)
            pnCarregando.Visible = False
        End Try
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        txtCodCliente.Text = ""
        txtRazaoSocial.Text = ""
        lstClientes.ClearFields()
        lblSomaQtd.Value = 0
        Me.Close()
    End Sub

    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click
        AtualizaLista()
        ' The filters are cleared only after AtualizaLista has read them.
        txtCodCliente.Text = ""
        txtRazaoSocial.Text = ""
    End Sub

    Private Sub frmClientesSeleciona_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConfiguraLista(ListaCombo.enTipo.Montar)
    End Sub

    Private Sub btnPesquisar_Click(sender As Object, e As EventArgs) Handles btnPesquisar.Click
        ' Search reuses the refresh handler.
        btnAtualizar.PerformClick()
    End Sub

    Private Sub btnLimparLista_Click(sender As Object, e As EventArgs) Handles btnLimparLista.Click
        lstClientes.ClearFields()
        lblSomaQtd.Value = 0
    End Sub

    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        frmClientes.ShowDialog()

    End Sub
End Class
