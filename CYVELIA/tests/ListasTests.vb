''' <summary>The list controls as the program's forms configure them through ListaCombo.</summary>
Public Class ListasTests

    <Fact>
    Public Sub ListaDosBancosMantemColunasELinhasDoMontarAoConfigurar()
        Ui.Run(Sub()
                   Dim f As New frmBancosSeleciona
                   f.Show()
                   ' AtualizaLista fills the list; three banks are seeded.
                   f.AtualizaLista()
                   Dim lst = f.lstBancos
                   Assert.Equal(3, lst.ListCount)
                   Assert.Equal("Número", lst.Columns(1).Caption)
                   ' The first column is hidden, and the name column is 260 wide.
                   Assert.False(lst.Splits(0).DisplayColumns(0).Visible)
                   Assert.Equal(260, lst.Splits(0).DisplayColumns(2).Width)
                   ' Setting Row makes Columns(i).Text read that row, while CellValue(2) reads row
                   ' 2 without moving the current row.
                   lst.Row = 1
                   Assert.Equal("237", lst.Columns(1).Text)
                   Assert.Equal("ITAU", lst.Columns(2).CellValue(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ListaComCaixasDizQuaisLinhasForamMarcadas()
        Ui.Run(Sub()
                   Dim f As New frmBancosSeleciona
                   f.Show()
                   f.AtualizaLista()
                   Dim lst = f.lstBancos
                   ' In checkbox mode, SetSelected and SelectedIndices.Add both mark rows, and the
                   ' indices come back ascending (0, 2) whatever order they were marked in.
                   lst.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
                   lst.SetSelected(2, True)
                   lst.SelectedIndices.Add(0)
                   Assert.Equal(4, CInt(lst.SelectionMode))
                   Assert.Equal({0, 2}, {lst.SelectedIndices(0), lst.SelectedIndices(1)})
                   Assert.Equal(2, lst.SelectedIndices.Count)
                   ' Moving to the second marked row, index 2, makes Value read its number.
                   lst.Row = lst.SelectedIndices(1)
                   Assert.Equal("341", lst.Columns(1).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComboLigadoAUmaTabelaDevolveOValorEscolhido()
        Ui.Run(Sub()
                   Dim f As New frmClientes
                   f.Show()
                   Dim cmb = f.cmbBanco
                   Dim dt As New DataTable
                   dt.Columns.Add("numero")
                   dt.Columns.Add("nomeBanco")
                   dt.Rows.Add("001", "BANCO DO BRASIL")
                   dt.Rows.Add("341", "ITAU")
                   cmb.DisplayMember = "nomeBanco"
                   cmb.ValueMember = "numero"
                   ' DisplayMember and ValueMember are set before DataSource, so binding uses them
                   ' at once.
                   cmb.DataSource = dt
                   cmb.SelectedIndex = 1
                   Assert.Equal("ITAU", cmb.Text)
                   Assert.Equal("341", cmb.SelectedValue)
                   Assert.Equal("341", cmb.Columns(0).Value)
                   cmb.Text = "SELECIONE O BANCO"
                   ' Typing text that is not in the list clears the index to -1 but keeps the
                   ' typed text.
                   Assert.Equal(-1, cmb.SelectedIndex)
                   Assert.Equal("SELECIONE O BANCO", cmb.Text)
               End Sub)
    End Sub
End Class
