' Handles selection and filter changes on the allowance list lstVerbas. The two mode radios switch
' the list between single selection and checkbox selection, show or hide the select-all box, and
' rebuild the list through ConfiguraLista once the new mode is set. The status radios reload data
' by calling btnAtualizar_Click. The select-all box selects or clears every row while totalling
' column 7 and counting selected rows. Each handler returns at once while booFormInicio is True,
' so setup code can change these controls without triggering reloads, and errors are reported
' through xError instead of propagating.
Partial Public Class frmSelVerbasPendentesAprovacaoAutomatica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirror of RdSelecaoMultipla_CheckedChanged: for a given mode, both handlers leave the same
    ''' selection mode and select-all visibility.
    ''' </summary>
    Private Sub rdSelecaoSimples_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSelecaoSimples.CheckedChanged
        Dim intEtapa As Integer = 1

        Try

            intEtapa = 2
            If booFormInicio = True Then Exit Sub

            intEtapa = 3
            If rdSelecaoSimples.Checked = True Then
                intEtapa = 4
                ' The selection mode is set before ConfiguraLista, so the list is rebuilt under
                ' the new mode.
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One
                intEtapa = 5
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                intEtapa = 6
                chSelecionarTodos.Visible = False
                intEtapa = 7
            Else
                intEtapa = 8
                chSelecionarTodos.Visible = True
                intEtapa = 9
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
                intEtapa = 10
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                intEtapa = 11
            End If
            intEtapa = 12

        Catch ex As Exception
            intEtapa = 13
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString, True)
            intEtapa = 14
        End Try

    End Sub

    Private Sub RdSelecaoMultipla_CheckedChanged(sender As Object, e As EventArgs) Handles RdSelecaoMultipla.CheckedChanged
        Dim intEtapa As Integer = 1

        Try

            intEtapa = 2
            If booFormInicio = True Then Exit Sub

            intEtapa = 3
            If RdSelecaoMultipla.Checked = True Then
                intEtapa = 4
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox
                intEtapa = 5
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                intEtapa = 6
                ' DoEvents lets the reconfigured list repaint before the select-all box appears.
                ' BringToFront then keeps the box above the list in the z-order.
                Application.DoEvents()
                intEtapa = 7
                chSelecionarTodos.Visible = True
                intEtapa = 8
                chSelecionarTodos.BringToFront()
                intEtapa = 9
            Else
                intEtapa = 10
                chSelecionarTodos.Visible = False
                intEtapa = 11
                lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One
                intEtapa = 12
                ConfiguraLista(ListaCombo.enTipo.Configurar)
                intEtapa = 13
            End If
            intEtapa = 14


        Catch ex As Exception
            intEtapa = 15
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString, True)
            intEtapa = 16
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all three status radios. CheckedChanged fires for a radio turning off as
    ''' well as one turning on, so a reload can run once per event. Both sender and e are passed as
    ''' Nothing.
    ''' </summary>
    Private Sub rdOpcoes_CheckedChanged(sender As Object, e As EventArgs) Handles rdAprovados.CheckedChanged, rdPendentes.CheckedChanged, rdReprovados.CheckedChanged
        Dim intEtapa As Integer = 1

        Try

            intEtapa = 2
            If booFormInicio = True Then Exit Sub

            intEtapa = 3
            btnAtualizar_Click(Nothing, Nothing)
            intEtapa = 4

        Catch ex As Exception
            intEtapa = 5
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString, True)
            intEtapa = 6
        End Try

    End Sub

    Private Sub chSelecionarTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSelecionarTodos.CheckedChanged
        Dim intEtapa As Integer = 1, i As Integer = 0
        intEtapa = 2
        'VARIÁVEL QUE GUARDARÁ O VALOR TOTAL SELECIONADO
        Dim dblSomaSel As Double = 0
        intEtapa = 3

        Try
            ' The totals group is shown only while select-all is checked.
            If chSelecionarTodos.CheckState = CheckState.Checked Then
                gpSelecionadas.Visible = True
            Else
                gpSelecionadas.Visible = False
            End If

            'PERCORRER TODA A LISTA E SELECIONAR OS CLIENTES
            intEtapa = 4
            For i = 0 To lstVerbas.ListCount - 1
                intEtapa = 5
                ' Moving the current row to i lets Columns(7).Value below read that row's value.
                lstVerbas.Row = i
                intEtapa = 6
                ' CheckState converts to Boolean. Unchecked (0) gives False and clears the row,
                ' and Checked (1) gives True; Indeterminate (2) would also give True.
                lstVerbas.SetSelected(i, chSelecionarTodos.CheckState)

                intEtapa = 7
                ' Only checked rows add to the total, so clearing select-all leaves it at 0. For
                ' rows worth 10, 20.5 and 5 the total is 35.5.
                If chSelecionarTodos.CheckState = CheckState.Checked Then
                    intEtapa = 8
                    dblSomaSel += lstVerbas.Columns(7).Value
                    intEtapa = 9

                Else
                    intEtapa = 10
                    dblSomaSel = dblSomaSel
                    intEtapa = 11
                End If
                intEtapa = 12
            Next
            intEtapa = 13
            ' Two decimals, with a leading zero and digit grouping, so 35.5 shows as 35.50 and
            ' 1234.5 as 1,234.50 under a culture that groups with commas.
            lblSomaVerbasSel.Value = FormatNumber(dblSomaSel, 2, TriState.True, TriState.UseDefault, TriState.True)
            intEtapa = 14
            ' The count is read after the loop, so it reflects every row just selected or cleared.
            lblSomaQtdSel.Value = lstVerbas.SelectedIndices.Count
            intEtapa = 15
        Catch ex As Exception
            intEtapa = 16
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly().GetName().Name, Me.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString(), Erl().ToString, True)
            intEtapa = 17
        End Try

    End Sub


    Private Sub lstVerbas_Click(sender As Object, e As EventArgs) Handles lstVerbas.Click

    End Sub
End Class
