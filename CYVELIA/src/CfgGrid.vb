' Holds per-column display settings for a DataGridView in parallel arrays and applies them,
' together with a fixed read-only look, to a grid. The caller creates an instance with the column
' count, fills the Col arrays by column index, and then calls Configura, or ConfiguraChk for a
' grid with a leading checkbox column. Both methods translate the enum settings through
' RetornaFormato and RetornaAlinhamento into cell format strings and alignments.
' EnableDoubleBuffered works on its own, apart from the column settings.
Imports System.Windows.Forms
Imports System.Drawing

Public Class CfgGrid
    ''' <summary>
    ''' Horizontal alignment only; RetornaAlinhamento maps every value to a vertically centered
    ''' alignment.
    ''' </summary>
    Enum EnAlinhamento
        Centro
        Direita
        Esquerda
    End Enum

    ''' <summary>
    ''' Display format per column, turned into a .NET format string by RetornaFormato. Texto is
    ''' value 0, so unset entries default to plain text.
    ''' </summary>
    Enum EnFormato
        Texto
        Moeda
        Decimal1
        Decimal2
        Decimal3
        Decimal4
        Decimal5
        Decimal6
        Decimal7
        Decimal8
        Decimal9
        Decimal10
        DataHoraMinutoSegundos
        DataHoraMinutos
        HoraMinutos
        HoraMinutoSegundos
        DiaMesHoraMinutos
        Data
        DataAno2Casas
        Percentual0
        Percentual1
        Percentual2
        Percentual3
        Percentual4
    End Enum

    ''' <summary>
    ''' Column count fixed by the constructor; it sizes the arrays and bounds the loops in Configura
    ''' and ConfiguraChk.
    ''' </summary>
    Private Property QtdColunas As Integer
    ''' <summary>
    ''' Font sizes in points for the header and the rows, read when Configura or ConfiguraChk builds
    ''' its fonts, so set them before those calls.
    ''' </summary>
    Public Property TamanhoCabecalho As Integer = 8
    Public Property TamanhoLinha As Integer = 8

    ''' <summary>
    ''' Parallel arrays indexed by column number; entry i of each describes column i.
    ''' </summary>
    Public ColNome() As String
    Public ColTamanho() As Integer
    Public ColVisivel() As Boolean
    Public ColAlinhamento() As EnAlinhamento
    Public ColFormato() As EnFormato

    ''' <summary>
    ''' ReDim takes an upper bound, so each array gets intQtdColunas + 1 entries, e.g. 3 gives
    ''' indexes 0 to 3. The loop fills 0 to intQtdColunas - 1 with visible, left-aligned,
    ''' text-formatted, unnamed columns. The extra last entry keeps the type defaults (Nothing, 0,
    ''' False, Centro, Texto), and neither configuration method reads it.
    ''' </summary>
    Public Sub New(intQtdColunas As Integer)
        QtdColunas = intQtdColunas
        ReDim ColNome(QtdColunas)
        ReDim ColTamanho(QtdColunas)
        ReDim ColVisivel(QtdColunas)
        ReDim ColAlinhamento(QtdColunas)
        ReDim ColFormato(QtdColunas)

        For i As Integer = 0 To QtdColunas - 1
            ColNome(i) = ""
            ColTamanho(i) = 0
            ColVisivel(i) = True
            ColAlinhamento(i) = EnAlinhamento.Esquerda
            ColFormato(i) = EnFormato.Texto
        Next
    End Sub

    ''' <summary>
    ''' An unbound grid gets exactly QtdColunas text columns. A bound grid keeps the columns its
    ''' DataSource created, which must number at least QtdColunas and at least two, or the
    ''' Columns(...) lookups throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub Configura(ByRef dtgGrid As DataGridView, Zebrado As Boolean, Optional AlterarExcluir As Boolean = False)
        Dim fCabecalho As New Font("Verdana", TamanhoCabecalho, FontStyle.Regular)
        Dim fLinha As New Font("Verdana", TamanhoLinha, FontStyle.Regular)

        '*** Criar as colunas de campos
        If dtgGrid.DataSource Is Nothing Then
            dtgGrid.ColumnCount = QtdColunas
        End If

        With dtgGrid
            .EnableHeadersVisualStyles = False
            .ShowCellErrors = False
            .ShowCellToolTips = False
            .ShowEditingIcon = False
            .ShowRowErrors = False
            .AllowDrop = False
            .AllowUserToAddRows = False 'Esconde a ultima linha
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing

            ' Zebra striping tints every other row; otherwise alternating rows stay plain white.
            If Zebrado Then
                .AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(223, 232, 255)
            Else
                .AlternatingRowsDefaultCellStyle.BackColor = Color.White
            End If

            .ColumnHeadersDefaultCellStyle.BackColor = Color.Navy
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.Font = fCabecalho
            .DefaultCellStyle.Font = fLinha
            ' Cells enter edit mode only from code, so clicking a cell never edits it.
            .EditMode = DataGridViewEditMode.EditProgrammatically
            .BackgroundColor = Color.White
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .GridColor = Color.SteelBlue
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .RowHeadersVisible = False

            ' The loop below overrides these two when ColVisivel says otherwise.
            .Columns(0).Visible = True
            .Columns(1).Visible = True

            For intCont As Integer = 0 To QtdColunas - 1
                .Columns(intCont).HeaderText = ColNome(intCont)
                ' A width of 0, the constructor default, falls back to the column's MinimumWidth.
                .Columns(intCont).Width = Math.Max(ColTamanho(intCont), .Columns(intCont).MinimumWidth)
                .Columns(intCont).Visible = ColVisivel(intCont)
                ' An empty format string shows cell values as their plain text.
                .Columns(intCont).DefaultCellStyle.Format = RetornaFormato(ColFormato(intCont))
                .Columns(intCont).DefaultCellStyle.Alignment = RetornaAlinhamento(ColAlinhamento(intCont))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Same styling as Configura plus a checkbox column at index 0, with array entry 0 reserved for
    ''' it. An unbound grid gets QtdColunas - 1 text columns, and the insert brings the count to
    ''' QtdColunas, so QtdColunas = 4 gives a check column plus three configured columns. On a bound
    ''' grid each data column shifts right by one, so data column k is styled by entry k + 1. Each
    ''' call inserts another checkbox column.
    ''' </summary>
    Public Sub ConfiguraChk(ByRef dtgGrid As DataGridView, Zebrado As Boolean, Optional Marcado As Boolean = True, Optional Mostrar As Boolean = True)
        Dim fCabecalho As New Font("Verdana", TamanhoCabecalho, FontStyle.Regular)
        Dim fLinha As New Font("Verdana", TamanhoLinha, FontStyle.Regular)

        '*** Criar as colunas de campos
        If dtgGrid.DataSource Is Nothing Then
            dtgGrid.ColumnCount = QtdColunas - 1
        End If

        With dtgGrid
            .EnableHeadersVisualStyles = False
            .ShowCellErrors = False
            .ShowCellToolTips = False
            .ShowEditingIcon = False
            .ShowRowErrors = False
            .AllowDrop = False
            .AllowUserToAddRows = False 'Esconde a ultima linha
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing

            If Zebrado Then
                .AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(223, 232, 255)
            Else
                .AlternatingRowsDefaultCellStyle.BackColor = Color.White
            End If

            .ColumnHeadersDefaultCellStyle.BackColor = Color.Navy
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.Font = fCabecalho
            .DefaultCellStyle.Font = fLinha
            .EditMode = DataGridViewEditMode.EditProgrammatically
            .BackgroundColor = Color.White
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .GridColor = Color.SteelBlue
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .RowHeadersVisible = False

            '*** Inserir a coluna de check
            Dim ColCheckBox As New DataGridViewCheckBoxColumn()
            .Columns.Insert(0, ColCheckBox)
            ColCheckBox.Width = 30
            ' NullValue shows Marcado in cells that have no value; existing rows are then set
            ' explicitly in the loop below.
            ColCheckBox.DefaultCellStyle.NullValue = Marcado
            For Each dgvLinha As DataGridViewRow In .Rows
                dgvLinha.Cells(0).Value = Marcado
            Next

            ' Hiding the column keeps it in place, so grid indexes 1 and up still line up with the
            ' arrays.
            If Mostrar Then
                .Columns(0).Visible = True
            Else
                .Columns(0).Visible = False
            End If

            For intCont As Integer = 1 To QtdColunas - 1
                .Columns(intCont).HeaderText = ColNome(intCont)
                .Columns(intCont).Width = Math.Max(ColTamanho(intCont), .Columns(intCont).MinimumWidth)
                .Columns(intCont).Visible = ColVisivel(intCont)
                .Columns(intCont).DefaultCellStyle.Format = RetornaFormato(ColFormato(intCont))
                .Columns(intCont).DefaultCellStyle.Alignment = RetornaAlinhamento(ColAlinhamento(intCont))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sets the protected DoubleBuffered property through reflection, since it cannot be set from
    ''' outside the control, so painting goes through an off-screen buffer and flickers less.
    ''' GetType returns the runtime type, so grids derived from DataGridView are handled as well.
    ''' </summary>
    Public Sub EnableDoubleBuffered(ByVal dgv As DataGridView)
        Dim dgvType As Type = dgv.GetType()
        Dim pi As Reflection.PropertyInfo = dgvType.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, True, Nothing)
    End Sub

    ''' <summary>
    ''' Maps each format value to a .NET format string applied at display time. "n2" gives grouped
    ''' numbers with two decimals, "c" gives currency in the current culture, and "p1" multiplies by
    ''' 100, e.g. 0.125 shows as 12.5 %. Date patterns only affect DateTime cell values, and in them
    ''' "/" and ":" become the culture's date and time separators. Texto and any unlisted value
    ''' return an empty string, which means no formatting.
    ''' </summary>
    Public Function RetornaFormato(ByVal Formato As EnFormato) As String
        If Formato = EnFormato.Texto Then
            Return ""
        ElseIf Formato = EnFormato.Decimal1 Then
            Return "n1"
        ElseIf Formato = EnFormato.Decimal2 Then
            Return "n2"
        ElseIf Formato = EnFormato.Decimal3 Then
            Return "n3"
        ElseIf Formato = EnFormato.Decimal4 Then
            Return "n4"
        ElseIf Formato = EnFormato.Decimal5 Then
            Return "n5"
        ElseIf Formato = EnFormato.Decimal6 Then
            Return "n6"
        ElseIf Formato = EnFormato.Decimal7 Then
            Return "n7"
        ElseIf Formato = EnFormato.Decimal8 Then
            Return "n8"
        ElseIf Formato = EnFormato.Decimal9 Then
            Return "n9"
        ElseIf Formato = EnFormato.Decimal10 Then
            Return "n10"
        ElseIf Formato = EnFormato.Moeda Then
            Return "c"
        ElseIf Formato = EnFormato.DataHoraMinutoSegundos Then
            Return "dd/MM/yyyy HH:mm:ss"
        ElseIf Formato = EnFormato.DataHoraMinutos Then
            Return "dd/MM/yyyy HH:mm"
        ElseIf Formato = EnFormato.Data Then
            Return "dd/MM/yyyy"
        ElseIf Formato = EnFormato.DataAno2Casas Then
            Return "dd/MM/yy"
        ElseIf Formato = EnFormato.DiaMesHoraMinutos Then
            Return "dd/MM HH:mm"
        ElseIf Formato = EnFormato.HoraMinutos Then
            Return "HH:mm"
        ElseIf Formato = EnFormato.HoraMinutoSegundos Then
            Return "HH:mm:ss"
        ElseIf Formato = EnFormato.Percentual0 Then
            Return "p0"
        ElseIf Formato = EnFormato.Percentual1 Then
            Return "p1"
        ElseIf Formato = EnFormato.Percentual2 Then
            Return "p2"
        ElseIf Formato = EnFormato.Percentual3 Then
            Return "p3"
        ElseIf Formato = EnFormato.Percentual4 Then
            Return "p4"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Values outside the enum fall back to MiddleLeft, the same as Esquerda.
    ''' </summary>
    Public Function RetornaAlinhamento(ByVal Alinhamento As EnAlinhamento) As DataGridViewContentAlignment
        If Alinhamento = EnAlinhamento.Centro Then
            Return DataGridViewContentAlignment.MiddleCenter
        ElseIf Alinhamento = EnAlinhamento.Esquerda Then
            Return DataGridViewContentAlignment.MiddleLeft
        ElseIf Alinhamento = EnAlinhamento.Direita Then
            Return DataGridViewContentAlignment.MiddleRight
        Else
            Return DataGridViewContentAlignment.MiddleLeft
        End If
    End Function

End Class
