''' <summary>
''' Builds and styles ComponentOne C1List lists and C1Combo drop-downs from a flat set of per-column
''' settings, plus ready-made combos (yes/no, yes/no/choose, installed printers). A caller sets
''' QtdColunas and the Col0 to Col40 properties, then calls ParametrosLista or ParametrosCombo,
''' which can rebuild the columns and then apply font, row colours and, for each column index, the
''' caption, visibility, width and alignment (and, for lists only, number format). Per-index lookups
''' go through the Retorna functions, which map an index to the matching Col property and, for
''' format and alignment, translate the class enums into C1 values via the Converte functions. The
''' shared ComboPadrao entry point creates a temporary instance, configures a single column, fills
''' the combo with AddItem and selects an initial row.
''' </summary>
Public Class ListaCombo

    ''' <summary>
    ''' Chooses how the Parametros methods treat the target control: Montar clears its columns and
    ''' creates QtdColunas new ones before styling, while Configurar leaves the existing columns in
    ''' place and only restyles them, so the control must already hold at least QtdColunas columns.
    ''' </summary>
    Public Enum enTipo As Integer
        Montar
        Configurar
    End Enum
    ''' <summary>
    ''' Column display formats; ConverteFormato turns Moeda, Data, DataeHora and Hora into C1 format
    ''' strings, while Standard and Numero both fall through to an empty string.
    ''' </summary>
    Public Enum enFormato As Integer
        Standard
        Moeda
        Data
        DataeHora
        Numero
        Hora
    End Enum
    ''' <summary>
    ''' Horizontal alignment choices, mapped by ConverteAlinhamento to the C1 Center, Far and Near
    ''' values respectively.
    ''' </summary>
    Public Enum enAlinhamento As Integer
        Centro
        Direita
        Esquerda
    End Enum

    ''' <summary>
    ''' Selects which prebuilt combo ComboPadrao fills.
    ''' </summary>
    Public Enum enTipoComboPadrao As Integer
        Impressoras
        SimNao
        SimNaoEscolha
    End Enum


    ''' <summary>
    ''' Number of columns the Parametros methods create (for Montar) and configure; it starts at 0,
    ''' in which case both loops do nothing and only fonts and colours are applied. Only indexes 0
    ''' to 40 have their own settings; any higher index falls back to the Retorna defaults.
    ''' </summary>
    Public Property QtdColunas As Integer
    ''' <summary>
    ''' Each ColN group below holds the settings for column index N, starting at 0; every group
    ''' starts visible, with an empty caption, a width of 100, right alignment and the Standard
    ''' format, so a caller only needs to set what differs.
    ''' </summary>
    Public Property Col0Visivel As Boolean = True
    Public Property Col0Nome As String = ""
    Public Property Col0Tamanho As Double = 100
    ''' <summary>
    ''' Direita is the default, so unless changed each column is aligned to the far side (C1 Far).
    ''' </summary>
    Public Property Col0Alinhamento As enAlinhamento = enAlinhamento.Direita
    ''' <summary>
    ''' Standard produces an empty NumberFormat string in ConverteFormato; only ParametrosLista
    ''' applies this setting.
    ''' </summary>
    Public Property Col0Formato As enFormato = enFormato.Standard

    Public Property Col1Visivel As Boolean = True
    Public Property Col1Nome As String = ""
    Public Property Col1Tamanho As Double = 100
    Public Property Col1Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col1Formato As enFormato = enFormato.Standard

    Public Property Col2Visivel As Boolean = True
    Public Property Col2Nome As String = ""
    Public Property Col2Tamanho As Double = 100
    Public Property Col2Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col2Formato As enFormato = enFormato.Standard

    Public Property Col3Visivel As Boolean = True
    Public Property Col3Nome As String = ""
    Public Property Col3Tamanho As Double = 100
    Public Property Col3Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col3Formato As enFormato = enFormato.Standard

    Public Property Col4Visivel As Boolean = True
    Public Property Col4Nome As String = ""
    Public Property Col4Tamanho As Double = 100
    Public Property Col4Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col4Formato As enFormato = enFormato.Standard

    Public Property Col5Visivel As Boolean = True
    Public Property Col5Nome As String = ""
    Public Property Col5Tamanho As Double = 100
    Public Property Col5Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col5Formato As enFormato = enFormato.Standard

    Public Property Col6Visivel As Boolean = True
    Public Property Col6Nome As String = ""
    Public Property Col6Tamanho As Double = 100
    Public Property Col6Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col6Formato As enFormato = enFormato.Standard

    Public Property Col7Visivel As Boolean = True
    Public Property Col7Nome As String = ""
    Public Property Col7Tamanho As Double = 100
    Public Property Col7Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col7Formato As enFormato = enFormato.Standard

    Public Property Col8Visivel As Boolean = True
    Public Property Col8Nome As String = ""
    Public Property Col8Tamanho As Double = 100
    Public Property Col8Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col8Formato As enFormato = enFormato.Standard

    Public Property Col9Visivel As Boolean = True
    Public Property Col9Nome As String = ""
    Public Property Col9Tamanho As Double = 100
    Public Property Col9Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col9Formato As enFormato = enFormato.Standard

    Public Property Col10Visivel As Boolean = True
    Public Property Col10Nome As String = ""
    Public Property Col10Tamanho As Double = 100
    Public Property Col10Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col10Formato As enFormato = enFormato.Standard

    Public Property Col11Visivel As Boolean = True
    Public Property Col11Nome As String = ""
    Public Property Col11Tamanho As Double = 100
    Public Property Col11Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col11Formato As enFormato = enFormato.Standard

    Public Property Col12Visivel As Boolean = True
    Public Property Col12Nome As String = ""
    Public Property Col12Tamanho As Double = 100
    Public Property Col12Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col12Formato As enFormato = enFormato.Standard

    Public Property Col13Visivel As Boolean = True
    Public Property Col13Nome As String = ""
    Public Property Col13Tamanho As Double = 100
    Public Property Col13Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col13Formato As enFormato = enFormato.Standard

    Public Property Col14Visivel As Boolean = True
    Public Property Col14Nome As String = ""
    Public Property Col14Tamanho As Double = 100
    Public Property Col14Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col14Formato As enFormato = enFormato.Standard


    Public Property Col15Visivel As Boolean = True
    Public Property Col15Nome As String = ""
    Public Property Col15Tamanho As Double = 100
    Public Property Col15Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col15Formato As enFormato = enFormato.Standard


    Public Property Col16Visivel As Boolean = True
    Public Property Col16Nome As String = ""
    Public Property Col16Tamanho As Double = 100
    Public Property Col16Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col16Formato As enFormato = enFormato.Standard


    Public Property Col17Visivel As Boolean = True
    Public Property Col17Nome As String = ""
    Public Property Col17Tamanho As Double = 100
    Public Property Col17Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col17Formato As enFormato = enFormato.Standard


    Public Property Col18Visivel As Boolean = True
    Public Property Col18Nome As String = ""
    Public Property Col18Tamanho As Double = 100
    Public Property Col18Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col18Formato As enFormato = enFormato.Standard


    Public Property Col19Visivel As Boolean = True
    Public Property Col19Nome As String = ""
    Public Property Col19Tamanho As Double = 100
    Public Property Col19Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col19Formato As enFormato = enFormato.Standard


    Public Property Col20Visivel As Boolean = True
    Public Property Col20Nome As String = ""
    Public Property Col20Tamanho As Double = 100
    Public Property Col20Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col20Formato As enFormato = enFormato.Standard


    Public Property Col21Visivel As Boolean = True
    Public Property Col21Nome As String = ""
    Public Property Col21Tamanho As Double = 100
    Public Property Col21Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col21Formato As enFormato = enFormato.Standard


    Public Property Col22Visivel As Boolean = True
    Public Property Col22Nome As String = ""
    Public Property Col22Tamanho As Double = 100
    Public Property Col22Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col22Formato As enFormato = enFormato.Standard


    Public Property Col23Visivel As Boolean = True
    Public Property Col23Nome As String = ""
    Public Property Col23Tamanho As Double = 100
    Public Property Col23Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col23Formato As enFormato = enFormato.Standard

    Public Property Col24Visivel As Boolean = True
    Public Property Col24Nome As String = ""
    Public Property Col24Tamanho As Double = 100
    Public Property Col24Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col24Formato As enFormato = enFormato.Standard

    Public Property Col25Visivel As Boolean = True
    Public Property Col25Nome As String = ""
    Public Property Col25Tamanho As Double = 100
    Public Property Col25Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col25Formato As enFormato = enFormato.Standard

    Public Property Col26Visivel As Boolean = True
    Public Property Col26Nome As String = ""
    Public Property Col26Tamanho As Double = 100
    Public Property Col26Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col26Formato As enFormato = enFormato.Standard

    Public Property Col27Visivel As Boolean = True
    Public Property Col27Nome As String = ""
    Public Property Col27Tamanho As Double = 100
    Public Property Col27Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col27Formato As enFormato = enFormato.Standard

    Public Property Col28Visivel As Boolean = True
    Public Property Col28Nome As String = ""
    Public Property Col28Tamanho As Double = 100
    Public Property Col28Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col28Formato As enFormato = enFormato.Standard

    Public Property Col29Visivel As Boolean = True
    Public Property Col29Nome As String = ""
    Public Property Col29Tamanho As Double = 100
    Public Property Col29Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col29Formato As enFormato = enFormato.Standard

    Public Property Col30Visivel As Boolean = True
    Public Property Col30Nome As String = ""
    Public Property Col30Tamanho As Double = 100
    Public Property Col30Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col30Formato As enFormato = enFormato.Standard

    Public Property Col31Visivel As Boolean = True
    Public Property Col31Nome As String = ""
    Public Property Col31Tamanho As Double = 100
    Public Property Col31Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col31Formato As enFormato = enFormato.Standard

    Public Property Col32Visivel As Boolean = True
    Public Property Col32Nome As String = ""
    Public Property Col32Tamanho As Double = 100
    Public Property Col32Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col32Formato As enFormato = enFormato.Standard

    Public Property Col33Visivel As Boolean = True
    Public Property Col33Nome As String = ""
    Public Property Col33Tamanho As Double = 100
    Public Property Col33Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col33Formato As enFormato = enFormato.Standard

    Public Property Col34Visivel As Boolean = True
    Public Property Col34Nome As String = ""
    Public Property Col34Tamanho As Double = 100
    Public Property Col34Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col34Formato As enFormato = enFormato.Standard

    Public Property Col35Visivel As Boolean = True
    Public Property Col35Nome As String = ""
    Public Property Col35Tamanho As Double = 100
    Public Property Col35Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col35Formato As enFormato = enFormato.Standard

    Public Property Col36Visivel As Boolean = True
    Public Property Col36Nome As String = ""
    Public Property Col36Tamanho As Double = 100
    Public Property Col36Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col36Formato As enFormato = enFormato.Standard


    Public Property Col37Visivel As Boolean = True
    Public Property Col37Nome As String = ""
    Public Property Col37Tamanho As Double = 100
    Public Property Col37Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col37Formato As enFormato = enFormato.Standard


    Public Property Col38Visivel As Boolean = True
    Public Property Col38Nome As String = ""
    Public Property Col38Tamanho As Double = 100
    Public Property Col38Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col38Formato As enFormato = enFormato.Standard


    Public Property Col39Visivel As Boolean = True
    Public Property Col39Nome As String = ""
    Public Property Col39Tamanho As Double = 100
    Public Property Col39Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col39Formato As enFormato = enFormato.Standard


    Public Property Col40Visivel As Boolean = True
    Public Property Col40Nome As String = ""
    Public Property Col40Tamanho As Double = 100
    Public Property Col40Alinhamento As enAlinhamento = enAlinhamento.Direita
    Public Property Col40Formato As enFormato = enFormato.Standard

    ''' <summary>
    ''' Translates the class alignment into the C1 list enum with a fixed mapping: Centro to Center,
    ''' Direita to Far, Esquerda to Near. Any other value, such as an integer cast into the enum,
    ''' gets Near.
    ''' </summary>
    Private Function ConverteAlinhamento(ByVal Alinhamento As enAlinhamento) As C1.Win.C1List.AlignHorzEnum
        Try
            If Alinhamento = enAlinhamento.Centro Then
                Return C1.Win.C1List.AlignHorzEnum.Center
            ElseIf Alinhamento = enAlinhamento.Direita Then
                Return C1.Win.C1List.AlignHorzEnum.Far
            ElseIf Alinhamento = enAlinhamento.Esquerda Then
                Return C1.Win.C1List.AlignHorzEnum.Near
            Else
                Return C1.Win.C1List.AlignHorzEnum.Near
            End If
        Catch EX As Exception
            Return C1.Win.C1List.AlignHorzEnum.Near
        End Try
    End Function
    ''' <summary>
    ''' Gives the NumberFormat string for a column format: Moeda becomes "Currency", Data "Short
    ''' Date", DataeHora "FormatText Event", Hora "Short Time", and Standard, Numero or any other
    ''' value an empty string.
    ''' </summary>
    Private Function ConverteFormato(ByVal Formato As enFormato) As String
        Try
            If Formato = enFormato.Moeda Then
                Return "Currency"
            ElseIf Formato = enFormato.Data Then
                Return "Short Date"
            ElseIf Formato = enFormato.DataeHora Then
                Return "FormatText Event"
            ElseIf Formato = enFormato.Hora Then
                Return "Short Time"
            Else
                Return ""
            End If
        Catch EX As Exception
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Returns the caption for the column at a zero-based index by testing each index in turn
    ''' against the matching ColNNome property; RetornaFormato, RetornaVisible, RetornaTamanho and
    ''' RetornaAlinhamento follow the same pattern for their own setting.
    ''' </summary>
    Private Function RetornaColuna(ByVal intPosicao As Integer) As String
        If intPosicao = 0 Then Return Col0Nome
        If intPosicao = 1 Then Return Col1Nome
        If intPosicao = 2 Then Return Col2Nome
        If intPosicao = 3 Then Return Col3Nome
        If intPosicao = 4 Then Return Col4Nome
        If intPosicao = 5 Then Return Col5Nome
        If intPosicao = 6 Then Return Col6Nome
        If intPosicao = 7 Then Return Col7Nome
        If intPosicao = 8 Then Return Col8Nome
        If intPosicao = 9 Then Return Col9Nome
        If intPosicao = 10 Then Return Col10Nome
        If intPosicao = 11 Then Return Col11Nome
        If intPosicao = 12 Then Return Col12Nome
        If intPosicao = 13 Then Return Col13Nome
        If intPosicao = 14 Then Return Col14Nome
        If intPosicao = 15 Then Return Col15Nome
        If intPosicao = 16 Then Return Col16Nome
        If intPosicao = 17 Then Return Col17Nome
        If intPosicao = 18 Then Return Col18Nome
        If intPosicao = 19 Then Return Col19Nome
        If intPosicao = 20 Then Return Col20Nome
        If intPosicao = 21 Then Return Col21Nome
        If intPosicao = 22 Then Return Col22Nome
        If intPosicao = 23 Then Return Col23Nome
        If intPosicao = 24 Then Return Col24Nome
        If intPosicao = 25 Then Return Col25Nome
        If intPosicao = 26 Then Return Col26Nome
        If intPosicao = 27 Then Return Col27Nome
        If intPosicao = 28 Then Return Col28Nome
        If intPosicao = 29 Then Return Col29Nome
        If intPosicao = 30 Then Return Col30Nome
        If intPosicao = 31 Then Return Col31Nome
        If intPosicao = 32 Then Return Col32Nome
        If intPosicao = 33 Then Return Col33Nome
        If intPosicao = 34 Then Return Col34Nome
        If intPosicao = 35 Then Return Col35Nome
        If intPosicao = 36 Then Return Col36Nome
        If intPosicao = 37 Then Return Col37Nome
        If intPosicao = 38 Then Return Col38Nome
        If intPosicao = 39 Then Return Col39Nome
        If intPosicao = 40 Then Return Col40Nome
        ' Indexes below 0 or above 40 get an empty caption.
        Return ""
    End Function
    ''' <summary>
    ''' Reads the ColNFormato property for the index and converts it through ConverteFormato, so an
    ''' index 0 column set to Data yields "Short Date".
    ''' </summary>
    Private Function RetornaFormato(ByVal intPosicao As Integer) As String
        If intPosicao = 0 Then Return ConverteFormato(Col0Formato)
        If intPosicao = 1 Then Return ConverteFormato(Col1Formato)
        If intPosicao = 2 Then Return ConverteFormato(Col2Formato)
        If intPosicao = 3 Then Return ConverteFormato(Col3Formato)
        If intPosicao = 4 Then Return ConverteFormato(Col4Formato)
        If intPosicao = 5 Then Return ConverteFormato(Col5Formato)
        If intPosicao = 6 Then Return ConverteFormato(Col6Formato)
        If intPosicao = 7 Then Return ConverteFormato(Col7Formato)
        If intPosicao = 8 Then Return ConverteFormato(Col8Formato)
        If intPosicao = 9 Then Return ConverteFormato(Col9Formato)
        If intPosicao = 10 Then Return ConverteFormato(Col10Formato)
        If intPosicao = 11 Then Return ConverteFormato(Col11Formato)
        If intPosicao = 12 Then Return ConverteFormato(Col12Formato)
        If intPosicao = 13 Then Return ConverteFormato(Col13Formato)
        If intPosicao = 14 Then Return ConverteFormato(Col14Formato)
        If intPosicao = 15 Then Return ConverteFormato(Col15Formato)
        If intPosicao = 16 Then Return ConverteFormato(Col16Formato)
        If intPosicao = 17 Then Return ConverteFormato(Col17Formato)
        If intPosicao = 18 Then Return ConverteFormato(Col18Formato)
        If intPosicao = 19 Then Return ConverteFormato(Col19Formato)
        If intPosicao = 20 Then Return ConverteFormato(Col20Formato)
        If intPosicao = 21 Then Return ConverteFormato(Col21Formato)
        If intPosicao = 22 Then Return ConverteFormato(Col22Formato)
        If intPosicao = 23 Then Return ConverteFormato(Col23Formato)
        If intPosicao = 24 Then Return ConverteFormato(Col24Formato)
        If intPosicao = 25 Then Return ConverteFormato(Col25Formato)
        If intPosicao = 26 Then Return ConverteFormato(Col26Formato)
        If intPosicao = 27 Then Return ConverteFormato(Col27Formato)
        If intPosicao = 28 Then Return ConverteFormato(Col28Formato)
        If intPosicao = 29 Then Return ConverteFormato(Col29Formato)
        If intPosicao = 30 Then Return ConverteFormato(Col30Formato)
        If intPosicao = 31 Then Return ConverteFormato(Col31Formato)
        If intPosicao = 32 Then Return ConverteFormato(Col32Formato)
        If intPosicao = 33 Then Return ConverteFormato(Col33Formato)
        If intPosicao = 34 Then Return ConverteFormato(Col34Formato)
        If intPosicao = 35 Then Return ConverteFormato(Col35Formato)
        If intPosicao = 36 Then Return ConverteFormato(Col36Formato)
        If intPosicao = 37 Then Return ConverteFormato(Col37Formato)
        If intPosicao = 38 Then Return ConverteFormato(Col38Formato)
        If intPosicao = 39 Then Return ConverteFormato(Col39Formato)
        If intPosicao = 40 Then Return ConverteFormato(Col40Formato)
        ' Out-of-range indexes get an empty format, the same result as Standard.
        Return ""
    End Function
    ''' <summary>
    ''' Visibility lookup for a column index; unlike the other lookups, its fallback keeps unknown
    ''' columns shown.
    ''' </summary>
    Private Function RetornaVisible(ByVal intPosicao As Integer) As Boolean
        If intPosicao = 0 Then Return Col0Visivel
        If intPosicao = 1 Then Return Col1Visivel
        If intPosicao = 2 Then Return Col2Visivel
        If intPosicao = 3 Then Return Col3Visivel
        If intPosicao = 4 Then Return Col4Visivel
        If intPosicao = 5 Then Return Col5Visivel
        If intPosicao = 6 Then Return Col6Visivel
        If intPosicao = 7 Then Return Col7Visivel
        If intPosicao = 8 Then Return Col8Visivel
        If intPosicao = 9 Then Return Col9Visivel
        If intPosicao = 10 Then Return Col10Visivel
        If intPosicao = 11 Then Return Col11Visivel
        If intPosicao = 12 Then Return Col12Visivel
        If intPosicao = 13 Then Return Col13Visivel
        If intPosicao = 14 Then Return Col14Visivel
        If intPosicao = 15 Then Return Col15Visivel
        If intPosicao = 16 Then Return Col16Visivel
        If intPosicao = 17 Then Return Col17Visivel
        If intPosicao = 18 Then Return Col18Visivel
        If intPosicao = 19 Then Return Col19Visivel
        If intPosicao = 20 Then Return Col20Visivel
        If intPosicao = 21 Then Return Col21Visivel
        If intPosicao = 22 Then Return Col22Visivel
        If intPosicao = 23 Then Return Col23Visivel
        If intPosicao = 24 Then Return Col24Visivel
        If intPosicao = 25 Then Return Col25Visivel
        If intPosicao = 26 Then Return Col26Visivel
        If intPosicao = 27 Then Return Col27Visivel
        If intPosicao = 28 Then Return Col28Visivel
        If intPosicao = 29 Then Return Col29Visivel
        If intPosicao = 30 Then Return Col30Visivel
        If intPosicao = 31 Then Return Col31Visivel
        If intPosicao = 32 Then Return Col32Visivel
        If intPosicao = 33 Then Return Col33Visivel
        If intPosicao = 34 Then Return Col34Visivel
        If intPosicao = 35 Then Return Col35Visivel
        If intPosicao = 36 Then Return Col36Visivel
        If intPosicao = 37 Then Return Col37Visivel
        If intPosicao = 38 Then Return Col38Visivel
        If intPosicao = 39 Then Return Col39Visivel
        If intPosicao = 40 Then Return Col40Visivel
        ' Indexes outside 0 to 40 stay visible.
        Return True
    End Function
    ''' <summary>
    ''' Width lookup; the Double property is returned as an Integer, so Visual Basic's implicit
    ''' conversion rounds halves to the nearest even value: a width of 116.5 comes back as 116,
    ''' 117.5 as 118.
    ''' </summary>
    Private Function RetornaTamanho(ByVal intPosicao As Integer) As Integer
        If intPosicao = 0 Then Return Col0Tamanho
        If intPosicao = 1 Then Return Col1Tamanho
        If intPosicao = 2 Then Return Col2Tamanho
        If intPosicao = 3 Then Return Col3Tamanho
        If intPosicao = 4 Then Return Col4Tamanho
        If intPosicao = 5 Then Return Col5Tamanho
        If intPosicao = 6 Then Return Col6Tamanho
        If intPosicao = 7 Then Return Col7Tamanho
        If intPosicao = 8 Then Return Col8Tamanho
        If intPosicao = 9 Then Return Col9Tamanho
        If intPosicao = 10 Then Return Col10Tamanho
        If intPosicao = 11 Then Return Col11Tamanho
        If intPosicao = 12 Then Return Col12Tamanho
        If intPosicao = 13 Then Return Col13Tamanho
        If intPosicao = 14 Then Return Col14Tamanho
        If intPosicao = 15 Then Return Col15Tamanho
        If intPosicao = 16 Then Return Col16Tamanho
        If intPosicao = 17 Then Return Col17Tamanho
        If intPosicao = 18 Then Return Col18Tamanho
        If intPosicao = 19 Then Return Col19Tamanho
        If intPosicao = 20 Then Return Col20Tamanho
        If intPosicao = 21 Then Return Col21Tamanho
        If intPosicao = 22 Then Return Col22Tamanho
        If intPosicao = 23 Then Return Col23Tamanho
        If intPosicao = 24 Then Return Col24Tamanho
        If intPosicao = 25 Then Return Col25Tamanho
        If intPosicao = 26 Then Return Col26Tamanho
        If intPosicao = 27 Then Return Col27Tamanho
        If intPosicao = 28 Then Return Col28Tamanho
        If intPosicao = 29 Then Return Col29Tamanho
        If intPosicao = 30 Then Return Col30Tamanho
        If intPosicao = 31 Then Return Col31Tamanho
        If intPosicao = 32 Then Return Col32Tamanho
        If intPosicao = 33 Then Return Col33Tamanho
        If intPosicao = 34 Then Return Col34Tamanho
        If intPosicao = 35 Then Return Col35Tamanho
        If intPosicao = 36 Then Return Col36Tamanho
        If intPosicao = 37 Then Return Col37Tamanho
        If intPosicao = 38 Then Return Col38Tamanho
        If intPosicao = 39 Then Return Col39Tamanho
        If intPosicao = 40 Then Return Col40Tamanho
        ' Indexes outside 0 to 40 get a width of 0.
        Return 0
    End Function
    ''' <summary>
    ''' Alignment lookup for a column index, routed through ConverteAlinhamento so the result is
    ''' already a C1 value.
    ''' </summary>
    Private Function RetornaAlinhamento(ByVal intPosicao As Integer) As C1.Win.C1List.AlignHorzEnum
        If intPosicao = 0 Then Return ConverteAlinhamento(Col0Alinhamento)
        If intPosicao = 1 Then Return ConverteAlinhamento(Col1Alinhamento)
        If intPosicao = 2 Then Return ConverteAlinhamento(Col2Alinhamento)
        If intPosicao = 3 Then Return ConverteAlinhamento(Col3Alinhamento)
        If intPosicao = 4 Then Return ConverteAlinhamento(Col4Alinhamento)
        If intPosicao = 5 Then Return ConverteAlinhamento(Col5Alinhamento)
        If intPosicao = 6 Then Return ConverteAlinhamento(Col6Alinhamento)
        If intPosicao = 7 Then Return ConverteAlinhamento(Col7Alinhamento)
        If intPosicao = 8 Then Return ConverteAlinhamento(Col8Alinhamento)
        If intPosicao = 9 Then Return ConverteAlinhamento(Col9Alinhamento)
        If intPosicao = 10 Then Return ConverteAlinhamento(Col10Alinhamento)
        If intPosicao = 11 Then Return ConverteAlinhamento(Col11Alinhamento)
        If intPosicao = 12 Then Return ConverteAlinhamento(Col12Alinhamento)
        If intPosicao = 13 Then Return ConverteAlinhamento(Col13Alinhamento)
        If intPosicao = 14 Then Return ConverteAlinhamento(Col14Alinhamento)
        If intPosicao = 15 Then Return ConverteAlinhamento(Col15Alinhamento)
        If intPosicao = 16 Then Return ConverteAlinhamento(Col16Alinhamento)
        If intPosicao = 17 Then Return ConverteAlinhamento(Col17Alinhamento)
        If intPosicao = 18 Then Return ConverteAlinhamento(Col18Alinhamento)
        If intPosicao = 19 Then Return ConverteAlinhamento(Col19Alinhamento)
        If intPosicao = 20 Then Return ConverteAlinhamento(Col20Alinhamento)
        If intPosicao = 21 Then Return ConverteAlinhamento(Col21Alinhamento)
        If intPosicao = 22 Then Return ConverteAlinhamento(Col22Alinhamento)
        If intPosicao = 23 Then Return ConverteAlinhamento(Col23Alinhamento)
        If intPosicao = 24 Then Return ConverteAlinhamento(Col24Alinhamento)
        If intPosicao = 25 Then Return ConverteAlinhamento(Col25Alinhamento)
        If intPosicao = 26 Then Return ConverteAlinhamento(Col26Alinhamento)
        If intPosicao = 27 Then Return ConverteAlinhamento(Col27Alinhamento)
        If intPosicao = 28 Then Return ConverteAlinhamento(Col28Alinhamento)
        If intPosicao = 29 Then Return ConverteAlinhamento(Col29Alinhamento)
        If intPosicao = 30 Then Return ConverteAlinhamento(Col30Alinhamento)
        If intPosicao = 31 Then Return ConverteAlinhamento(Col31Alinhamento)
        If intPosicao = 32 Then Return ConverteAlinhamento(Col32Alinhamento)
        If intPosicao = 33 Then Return ConverteAlinhamento(Col33Alinhamento)
        If intPosicao = 34 Then Return ConverteAlinhamento(Col34Alinhamento)
        If intPosicao = 35 Then Return ConverteAlinhamento(Col35Alinhamento)
        If intPosicao = 36 Then Return ConverteAlinhamento(Col36Alinhamento)
        If intPosicao = 37 Then Return ConverteAlinhamento(Col37Alinhamento)
        If intPosicao = 38 Then Return ConverteAlinhamento(Col38Alinhamento)
        If intPosicao = 39 Then Return ConverteAlinhamento(Col39Alinhamento)
        If intPosicao = 40 Then Return ConverteAlinhamento(Col40Alinhamento)
        ' For indexes outside 0 to 40 the integer 1 is converted straight to the C1 enum, without
        ' passing through ConverteAlinhamento.
        Return 1
    End Function


    ''' <summary>
    ''' Configures a C1List: it sets the data mode, blanks the caption, rebuilds the columns when
    ''' Tipo is Montar, applies a shared font and row colours, and then, for each column index below
    ''' QtdColunas, copies caption, visibility, width, alignment and number format from the Col
    ''' properties.
    ''' </summary>
    Public Sub ParametrosLista(ByVal Tipo As enTipo, ByVal Lista As C1.Win.C1List.C1List, Optional ByVal Modo As C1.Win.C1List.DataModeEnum = C1.Win.C1List.DataModeEnum.Normal)
        Try
            ' Any mode passed in is assigned directly, unlike ParametrosCombo, which copies only
            ' AddItem and Normal.
            Lista.DataMode = Modo

            'Titulo do Grid
            Lista.Caption = ""


            ' Only Montar clears and recreates columns; with Configurar the existing columns are
            ' reused and must number at least QtdColunas, or the indexing in the loop below fails.
            If Tipo = enTipo.Montar Then
                'Coluna
                Dim Coluna0 As C1.Win.C1List.C1DataColumn
                ' Clearing first means a repeated Montar call replaces the columns instead of
                ' appending, so calling it with QtdColunas = 3 always leaves exactly three
                ' columns.
                Lista.Columns.Clear()

                'cria colunas
                Dim intx As Integer
                ' The loop runs from 1, so it adds exactly QtdColunas columns; with QtdColunas at
                ' 0 no columns are added.
                For intx = 1 To QtdColunas
                    Coluna0 = New C1.Win.C1List.C1DataColumn
                    Lista.Columns.Add(Coluna0)
                Next

            End If
            ' An 11-pixel Verdana font with the given GDI character set byte, shared by the
            ' control and every row style below.
            Dim Font As New Font("Verdana", 11, FontStyle.Regular, GraphicsUnit.Pixel, CType(134, Byte))

            Lista.Font = Font
            Lista.EvenRowStyle.Font = Font
            Lista.EvenRowStyle.BackColor = Color.White
            Lista.EvenRowStyle.ForeColor = Color.Black
            Lista.OddRowStyle.Font = Font
            ' Even rows are white and odd rows WhiteSmoke, giving alternating row shading;
            ' selected and highlighted rows both use white text on MidnightBlue.
            Lista.OddRowStyle.BackColor = Color.WhiteSmoke
            Lista.OddRowStyle.ForeColor = Color.Black
            Lista.SelectedStyle.Font = Font
            Lista.SelectedStyle.BackColor = Color.MidnightBlue
            Lista.SelectedStyle.ForeColor = Color.White
            Lista.HighLightRowStyle.Font = Font
            Lista.HighLightRowStyle.BackColor = Color.MidnightBlue
            Lista.HighLightRowStyle.ForeColor = Color.White

            Dim inty As Integer
            ' Zero-based indexes 0 to QtdColunas - 1 match the positions the Retorna lookups use,
            ' so column 0 takes the Col0 settings.
            For inty = 0 To QtdColunas - 1
                ' Caption and number format are set on the data column, while visibility, width
                ' and alignment are set on the matching display column of the first split, so both
                ' collections must share the same index order.
                Lista.Columns(inty).Caption = RetornaColuna(inty)
                Lista.Splits(0).DisplayColumns(inty).Visible = RetornaVisible(inty)
                ' The width is the rounded Integer from RetornaTamanho, so a column set to 100 is
                ' 100 wide and one left unset beyond index 40 gets 0.
                Lista.Splits(0).DisplayColumns(inty).Width = RetornaTamanho(inty)
                Lista.Splits(0).DisplayColumns(inty).Style.HorizontalAlignment = RetornaAlinhamento(inty)
                ' Only the list variant applies number formats; ParametrosCombo never sets
                ' NumberFormat.
                Lista.Columns(inty).NumberFormat = RetornaFormato(inty)
            Next
        Catch ex As Exception
            ' Message and stack trace are joined so the match below can be found in either text.
            Dim strMsg As String = ex.Message & " " & ex.StackTrace
            ' The text is lowered before comparing, so the English and Portuguese null-reference
            ' messages match regardless of case. Any other exception is passed on to the caller.
            If InStr(strMsg.ToLower, "object reference not set to an instance of an object") = 0 And
               InStr(strMsg.ToLower, "object reference") = 0 And
               InStr(strMsg.ToLower, "referência de objeto não definida para uma instância de um objeto") = 0 Then
                ' Throw without an argument rethrows the caught exception with its original stack
                ' trace; a null-reference error that matches any of the three texts is instead
                ' swallowed, so the method returns with the control only partly configured.
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Combo counterpart of ParametrosLista: the same column rebuild, font, row colours and
    ''' per-column caption, visibility, width and alignment, but with no caption blanking and no
    ''' number format.
    ''' </summary>
    Public Sub ParametrosCombo(ByVal Tipo As enTipo, ByVal Combo As C1.Win.C1List.C1Combo, Optional ByVal Modo As C1.Win.C1List.DataModeEnum = C1.Win.C1List.DataModeEnum.Normal)
        Try

            ' Only AddItem and Normal are copied to the combo; any other mode leaves the combo's
            ' current DataMode unchanged.
            If Modo = C1.Win.C1List.DataModeEnum.AddItem Then Combo.DataMode = C1.Win.C1List.DataModeEnum.AddItem
            If Modo = C1.Win.C1List.DataModeEnum.Normal Then Combo.DataMode = C1.Win.C1List.DataModeEnum.Normal

            ' Montar clears and recreates QtdColunas columns; Configurar keeps the existing ones,
            ' which is how ComboImpressoras restyles its combo after filling it.
            If Tipo = enTipo.Montar Then
                'Coluna
                Dim Coluna0 As C1.Win.C1List.C1DataColumn
                Combo.Columns.Clear()

                'cria colunas
                Dim intx As Integer
                ' Adds exactly QtdColunas empty columns, one per pass from 1 to QtdColunas.
                For intx = 1 To QtdColunas
                    Coluna0 = New C1.Win.C1List.C1DataColumn
                    Combo.Columns.Add(Coluna0)
                Next

            End If

            ' The same 11-pixel Verdana font and character set as the list variant, shared by the
            ' combo and its row styles.
            Dim Font As New Font("Verdana", 11, FontStyle.Regular, GraphicsUnit.Pixel, CType(134, Byte))

            Combo.Font = Font
            Combo.EvenRowStyle.Font = Font
            Combo.EvenRowStyle.BackColor = Color.White
            Combo.EvenRowStyle.ForeColor = Color.Black
            Combo.OddRowStyle.Font = Font
            Combo.OddRowStyle.BackColor = Color.WhiteSmoke
            Combo.OddRowStyle.ForeColor = Color.Black
            Combo.HighLightRowStyle.Font = Font
            Combo.HighLightRowStyle.BackColor = Color.MidnightBlue
            Combo.HighLightRowStyle.ForeColor = Color.White
            Combo.SelectedStyle.Font = Font
            Combo.SelectedStyle.BackColor = Color.MidnightBlue
            Combo.SelectedStyle.ForeColor = Color.White

            Dim inty As Integer
            ' For ComboSimNao, with QtdColunas = 1, this runs once for index 0, giving the caption
            ' "Descrição", visible, a width of 10 and Near alignment.
            For inty = 0 To QtdColunas - 1
                Combo.Columns(inty).Caption = RetornaColuna(inty)
                Combo.Splits(0).DisplayColumns(inty).Visible = RetornaVisible(inty)
                Combo.Splits(0).DisplayColumns(inty).Width = RetornaTamanho(inty)
                ' Alignment is applied through the first split's display column; ComboSimNao and
                ' ComboImpressoras rely on the same index 0 display column for their width.
                Combo.Splits(0).DisplayColumns(inty).Style.HorizontalAlignment = RetornaAlinhamento(inty)

            Next
        Catch ex As Exception
            ' Same filter as ParametrosLista: the lowered message and stack trace are searched for
            ' the null-reference texts.
            Dim strMsg As String = ex.Message & " " & ex.StackTrace
            If InStr(strMsg.ToLower, "object reference not set to an instance of an object") = 0 And
               InStr(strMsg.ToLower, "object reference") = 0 And
               InStr(strMsg.ToLower, "referência de objeto não definida para uma instância de um objeto") = 0 Then
                ' Rethrows every error whose text matches none of the three null-reference
                ' phrases; a matching error is swallowed and the combo is left as far as the loop
                ' got.
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Dispatches to one prebuilt combo by type; the three checks are independent but each value
    ''' matches at most one. Only intIndex is passed on, and only to the yes/no variants; the
    ''' printer combo picks its own selection.
    ''' </summary>
    Public Shared Sub ComboPadrao(ByVal Tipo As enTipoComboPadrao, ByVal Combo As C1.Win.C1List.C1Combo, Optional ByVal intIndex As Integer = 0, Optional ByVal lngCodigo As Long = 0, Optional ByVal strAux As String = "", Optional ByVal Tributacao As String = "", Optional ByVal UsarIndice As Boolean = False)
        If Tipo = enTipoComboPadrao.SimNao Then ComboSimNao(Combo, intIndex)
        If Tipo = enTipoComboPadrao.SimNaoEscolha Then ComboSimNaoEscolha(Combo, intIndex)
        ' The printer combo takes no index because it selects the current default printer itself.
        If Tipo = enTipoComboPadrao.Impressoras Then ComboImpressoras(Combo)
    End Sub
    ''' <summary>
    ''' Fills a one-column combo with "SIM" and "NÃO" and selects the row at intIndex, so index 0
    ''' selects "SIM" and 1 selects "NÃO".
    ''' </summary>
    Private Shared Sub ComboSimNao(ByVal Combo As C1.Win.C1List.C1Combo, ByVal intIndex As Integer)
        Dim Lista1 As New ListaCombo
        With Lista1
            ' A fresh instance is configured for a single left-aligned column before
            ' ParametrosCombo rebuilds the combo in AddItem mode, which AddItem below requires.
            .QtdColunas = 1
            .Col0Alinhamento = enAlinhamento.Esquerda
            .Col0Nome = "Descrição"
            ' This width is only what ParametrosCombo applies; it is replaced once the items are
            ' added.
            .Col0Tamanho = 10
            .ParametrosCombo(enTipo.Montar, Combo, C1.Win.C1List.DataModeEnum.AddItem)
        End With
        ' Row order fixes the meaning of intIndex: 0 is "SIM" and 1 is "NÃO".
        Combo.AddItem("SIM")
        Combo.AddItem("NÃO")
        ' With no horizontal scroll bar, the single column is sized to the combo width below.
        Combo.HScrollBar.Style = C1.Win.C1List.ScrollBarStyleEnum.None
        ' Stretches the only column to the combo width less 3.5; the Double result is converted on
        ' assignment, so a combo 120 wide gives 116.5, which rounds to 116.
        Combo.Splits(0).DisplayColumns(0).Width = Combo.Width - 3.5
        ' Sizing the drop-down to the item count (2 here) shows every row without scrolling.
        Combo.MaxDropDownItems = Combo.ListCount
        ' Selection comes last, after the items exist, so the index refers to a filled list.
        Combo.SelectedIndex = intIndex
    End Sub
    ''' <summary>
    ''' Same as ComboSimNao but with a leading "ESCOLHA" row, so intIndex 0 selects "ESCOLHA", 1
    ''' "SIM" and 2 "NÃO".
    ''' </summary>
    Private Shared Sub ComboSimNaoEscolha(ByVal Combo As C1.Win.C1List.C1Combo, ByVal intIndex As Integer)
        Dim Lista1 As New ListaCombo
        With Lista1
            .QtdColunas = 1
            .Col0Alinhamento = enAlinhamento.Esquerda
            .Col0Nome = "Descrição"
            .Col0Tamanho = 10
            .ParametrosCombo(enTipo.Montar, Combo, C1.Win.C1List.DataModeEnum.AddItem)
        End With
        ' The default intIndex of 0 therefore starts this combo on "ESCOLHA" rather than on a
        ' yes/no answer.
        Combo.AddItem("ESCOLHA")
        Combo.AddItem("SIM")
        Combo.AddItem("NÃO")
        ' Same stretch as ComboSimNao: combo width less 3.5, rounded on assignment.
        Combo.Splits(0).DisplayColumns(0).Width = Combo.Width - 3.5
        Combo.MaxDropDownItems = Combo.ListCount
        ' Selects the requested row after the three items are added.
        Combo.SelectedIndex = intIndex
    End Sub
    ''' <summary>
    ''' Lists every installed printer name in a one-column combo and selects the one that matches
    ''' the printer of a new PageSettings object.
    ''' </summary>
    Private Shared Sub ComboImpressoras(ByVal Combo As C1.Win.C1List.C1Combo)
        Dim Lista1 As New ListaCombo

        ' A new PageSettings object picks up the default printer settings, so its PrinterName is
        ' the name the loop compares against.
        Dim pgStd As Printing.PageSettings = New Printing.PageSettings
        ' InstalledPrinters returns the printer names as strings, in the order in which they are
        ' added to the combo.
        Dim ps As Printing.PrinterSettings.StringCollection = Printing.PrinterSettings.InstalledPrinters
        Dim I As Integer
        Dim Printer As Integer
        ' Captured once before the loop; each printer name is compared against it by exact,
        ' case-sensitive string equality.
        Dim PrinterAtual As String = pgStd.PrinterSettings.PrinterName

        'Montando a lista de Combo
        With Lista1
            ' Unlike the yes/no combos, the column width comes from the combo width here, so
            ' ParametrosCombo applies it through RetornaTamanho: a combo 120 wide gives 116.5,
            ' rounded to 116.
            .QtdColunas = 1
            .Col0Alinhamento = enAlinhamento.Esquerda
            .Col0Nome = "Descrição"
            .Col0Tamanho = Combo.Width - 3.5
            ' Montar builds the single column in AddItem mode before any names are added.
            .ParametrosCombo(enTipo.Montar, Combo, C1.Win.C1List.DataModeEnum.AddItem)
        End With

        ' Removes any rows left from an earlier fill so that each call lists the printers once.
        Combo.ClearItems()

        'Preenchendo combo
        For I = I To ps.Count - 1
            Combo.AddItem(ps.Item(I).ToString())

            ' When several names match, the last match wins; when none match, Printer keeps its
            ' default of 0 and the first printer is selected.
            If ps.Item(I).ToString() = PrinterAtual Then
                Printer = I
            End If
        Next

        ' The horizontal scroll bar is hidden because the column is already sized to the combo
        ' width.
        Combo.HScrollBar.Style = C1.Win.C1List.ScrollBarStyleEnum.None

        ' A second pass with Configurar reapplies the font, row styles and column settings to the
        ' existing column without clearing it, so the added names are kept.
        Lista1.ParametrosCombo(enTipo.Configurar, Combo, C1.Win.C1List.DataModeEnum.AddItem)

        ' Sets the drop-down height to the number of installed printers, so all of them show
        ' without scrolling.
        Combo.MaxDropDownItems = Combo.ListCount
        ' Printer holds the zero-based position of the matching name, which is also its row in the
        ' combo because names are added in the same order.
        Combo.SelectedIndex = Printer
    End Sub

End Class
