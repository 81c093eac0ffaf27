' Registration form for a new client record with its bank details. On load, the bank combo is
' filled from tbl_bancos with a placeholder row on top. Saving first checks every input field,
' then refuses a client code that already exists in Entidades. It then strips the CNPJ's
' punctuation, inserts the row as active and clears the form. Enter in each input field acts like
' Tab, so the fields can be filled in sequence from the keyboard.
#Region "Imports"
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Security
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Data.SqlClient
#End Region

Public Class frmClientes

#Region "Variaveis"
    ''' <summary>
    ''' Form-level connection used by the save handler for both the duplicate lookup and the insert;
    ''' ComboBanco creates its own local instance instead.
    ''' </summary>
    Dim Conexao As New Conexao
    Dim Geral As New clsGeral
#End Region

#Region "Sair"

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()

    End Sub

#End Region

#Region "Combo"

    ''' <summary>
    ''' The list is built in three steps: the layout is set before the data source is assigned, and
    ''' the display properties are applied after it.
    ''' </summary>
    Public Sub ComboBanco()

        Dim SQL As String
        Dim Conexao As Conexao
        Conexao = New Conexao
        Dim oArgumentos As ListaCombo
        oArgumentos = New ListaCombo


        ' The union adds a placeholder row with numero 0. Ordering by the first column puts it
        ' ahead of any bank with a positive number, so it becomes row 0.
        SQL = "select 0 as numero, 'SELECIONE O BANCO' as NomeBanco union select b.numero, b.NomeBanco  from   tbl_bancos b  order by 1 "

        ' Two visible columns, 35 and 300 pixels wide. The name is displayed and the bank number
        ' is the underlying value.
        oArgumentos.QtdColunas = 2
        oArgumentos.Col0Nome = "nº"
        oArgumentos.Col0Alinhamento = ListaCombo.enAlinhamento.Esquerda
        oArgumentos.Col0Tamanho = 35
        oArgumentos.Col1Nome = "NomeBanco"
        oArgumentos.Col1Alinhamento = ListaCombo.enAlinhamento.Esquerda
        oArgumentos.Col1Tamanho = 300
        cmbBanco.DisplayMember = "NomeBanco"
        cmbBanco.ValueMember = "numero"


        'Retornar as configurações do combo para o padrão
        oArgumentos.ParametrosCombo(ListaCombo.enTipo.Montar, cmbBanco, C1.Win.C1List.DataModeEnum.Normal)

        'Carrega combo 
        cmbBanco.DataSource = Conexao.RetornaDT(SQL)

        'Altera as propriedades do combo para o padrão
        oArgumentos.ParametrosCombo(ListaCombo.enTipo.Configurar, cmbBanco, C1.Win.C1List.DataModeEnum.Normal)
        ' Runs after DataSource is assigned because ListCount depends on the loaded rows; the
        ' extra slot lets every row show without scrolling.
        cmbBanco.MaxDropDownItems = cmbBanco.ListCount + 1

        ' Shows the placeholder row, which the save handler treats as no bank chosen.
        cmbBanco.SelectedIndex = 0

        ' 340 pixels fits the 35 + 300 column widths, with the list opening aligned to the right.
        cmbBanco.DropDownWidth = 340
        cmbBanco.DropdownPosition = C1.Win.C1List.DropdownPositionEnum.AbsoluteRight

    End Sub

#End Region

#Region "Sub-Rotinas"

    ''' <summary>
    ''' Called after a successful save. Blanking the combo text leaves it empty rather than on the
    ''' placeholder, and the save check rejects either state.
    ''' </summary>
    Public Sub LimparCampos()

        txtCodCliente.Text = ""
        txtRazaoSocial.Text = ""
        txtCNPJ.Text = ""
        cmbBanco.Text = ""
        txtAgencia.Text = ""
        txtConta.Text = ""

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

#End Region

#Region "Gravar"

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click

        Dim SQL As String = ""
        Dim Tabela1 As DataTable
        Dim cnpj As String = ""

#Region "Checagem dos campos"

        ' Fields are checked in screen order. The first empty one gets focus and stops the save,
        ' so at most one message appears per click.
        If txtCodCliente.Text = "" Then
            MsgBox("Informe o código do cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            txtCodCliente.Focus()
            Exit Sub
        End If
        If txtRazaoSocial.Text = "" Then
            MsgBox("Informe a razão social do cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            txtRazaoSocial.Focus()
            Exit Sub
        End If
        If txtCNPJ.Text = "" Then
            MsgBox("Informe o CNPJ do cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            txtCNPJ.Focus()
            Exit Sub
        End If
        ' Rejects both an empty combo text and the placeholder row's text.
        If cmbBanco.Text = "" Or cmbBanco.Text = "SELECIONE O BANCO" Then
            MsgBox("Selecione o banco utilizado pelo cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            cmbBanco.Focus()
            Exit Sub
        End If
        If txtAgencia.Text = "" Then
            MsgBox("Informe a agência utilizada pelo cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            txtAgencia.Focus()
            Exit Sub
        End If
        If txtConta.Text = "" Then
            MsgBox("Informe a conta utilizada pelo cliente!!", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            txtConta.Focus()
            Exit Sub
        End If

#End Region

#Region "CÓDIGO REPETIDO"

        ' Looks up the code before inserting and reports the existing client's code and name if it
        ' is found.
        SQL = "SELECT * FROM Entidades e WHERE e.CodEnt = '" & TextoSql(txtCodCliente.Text) & "' "
        Tabela1 = Conexao.RetornaDT(SQL)

        If Tabela1.Rows.Count > 0 Then
            MsgBox("Esse código já está cadastrado como: " & vbNewLine & Tabela1.Rows(0).Item("CodEnt") & " - " & Tabela1.Rows(0).Item("RazaoSocial") & vbNewLine & "Impossível Continuar", vbExclamation + vbOKOnly, "PREENCHA CORRETAMENTE!")
            Exit Sub
        End If

#End Region

        ' Removes dots, slashes, dashes and commas, e.g. "12.345.678/0001-90" is stored as
        ' "12345678000190".
        cnpj = Replace(Replace(Replace(Replace(txtCNPJ.Text, ".", ""), "/", ""), "-", ""), ",", "")
        ' Banco stores the displayed bank name (cmbBanco.Text), not the numero value. New clients
        ' are always inserted with Ativo = 'S'.
        SQL = "INSERT INTO Entidades (CodEnt, RazaoSocial, CNPJ, Banco, Agencia, Conta, Ativo) VALUES ('" & TextoSql(txtCodCliente.Text) & "','" & TextoSql(txtRazaoSocial.Text) & "','" & TextoSql(cnpj) & "','" & TextoSql(cmbBanco.Text) & "','" & TextoSql(txtAgencia.Text) & "','" & TextoSql(txtConta.Text) & "', 'S') "
        Conexao.Executa(SQL)

        xMsgBox.Show("Cliente cadastrado com sucesso!", xMsgBox.Contexto.OK, "CADASTRO REALIZADO!!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

        ' Clearing only happens after the insert, so a failed validation keeps what the user
        ' typed.
        LimparCampos()

    End Sub

#End Region

#Region "Load"

    ''' <summary>
    ''' The bank list must exist before the user can pick a bank or save.
    ''' </summary>
    Private Sub frmClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboBanco()

    End Sub

#End Region

#Region "Botao Adicionar Banco"

    ''' <summary>
    ''' Opens the bank selection form modally, blocking this form until it closes.
    ''' </summary>
    Private Sub picAdicionaCliente_Click(sender As Object, e As EventArgs) Handles picAdicionaCliente.Click
        frmBancosSeleciona.ShowDialog()

    End Sub

#End Region

#Region "Tecla Enter"

    ''' <summary>
    ''' Turns Enter into a Tab to move focus along the tab order. Marking the event handled keeps
    ''' the Enter character out of the box.
    ''' </summary>
    Private Sub txtCodCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodCliente.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCodCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCodCliente.TextChanged

    End Sub


    ''' <summary>
    ''' Same Enter-to-Tab behaviour as the client code field.
    ''' </summary>
    Private Sub txtRazaoSocial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRazaoSocial.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtRazaoSocial_TextChanged(sender As Object, e As EventArgs) Handles txtRazaoSocial.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab behaviour, moving from the CNPJ field to the next control.
    ''' </summary>
    Private Sub txtCNPJ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCNPJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtCNPJ_TextChanged(sender As Object, e As EventArgs) Handles txtCNPJ.TextChanged

    End Sub
    ''' <summary>
    ''' In the combo, Enter also advances focus instead of being handled by the list.
    ''' </summary>
    Private Sub cmbBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbBanco.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub cmbBanco_TextChanged(sender As Object, e As EventArgs) Handles cmbBanco.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab behaviour for the agency field.
    ''' </summary>
    Private Sub txtAgencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAgencia.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtAgencia_TextChanged(sender As Object, e As EventArgs) Handles txtAgencia.TextChanged

    End Sub

    ''' <summary>
    ''' Enter in the last input field still sends Tab, moving focus on to the next control in the
    ''' tab order.
    ''' </summary>
    Private Sub txtConta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConta.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub txtConta_TextChanged(sender As Object, e As EventArgs) Handles txtConta.TextChanged

    End Sub

#End Region

End Class
