''' <summary>
''' Gathers form-input and text helpers: keystroke filters, accent stripping, forbidden-character
''' detection, digit extraction, date reordering, regional-format detection and machine lookups.
''' ValidaKeyPress is the entry point for keystroke filtering. It routes currency input to
''' ValidaKeyMoeda and letter or free-text input to VerificaCaracterEstranho, and a returned 0 marks
''' a rejected key. Every member except RetiraAcentos is Shared, so that one method needs an
''' instance, and no method keeps state between calls.
''' </summary>
Public Class clsGeral


    Public Enum enConfigRegional

        Portugues
        Ingles

    End Enum

#Region " Rotinas para RetiraAcentos "
    ''' <summary>
    ''' Maps each character to exactly one character, so the result is as long as the input.
    ''' Accented vowels and cedilla lose their marks, ª becomes a, º and ° become o, @ becomes a dot
    ''' and both quote characters become spaces; for example, "Ação" gives "Acao".
    ''' </summary>
    Function RetiraAcentos(ByVal Texto As String) As String
        Dim intX As Integer
        Dim strParcela As String
        Dim strTexto As String = ""

        If Len(intX) > 0 Then
            For intX = 1 To Len(Texto)
                strParcela = Mid(Texto, intX, 1)
                Select Case strParcela
                    Case "Á", "À", "Ã", "Â", "Ä"
                        strParcela = "A"
                    Case "á", "à", "ã", "â", "ä", "ª"
                        strParcela = "a"
                    Case "É", "È", "Ê", "Ë"
                        strParcela = "E"
                    Case "é", "è", "ê", "ë"
                        strParcela = "e"
                    Case "Í", "Ì", "Î", "Ï"
                        strParcela = "I"
                    Case "í", "ì", "î", "ï"
                        strParcela = "i"
                    Case "Ó", "Ò", "Õ", "Ô", "Ö"
                        strParcela = "O"
                    Case "ó", "ò", "õ", "ô", "ö", "º", "°"
                        strParcela = "o"
                    Case "Ú", "Ù", "Û", "Ü"
                        strParcela = "U"
                    Case "ú", "ù", "û", "ü"
                        strParcela = "u"
                    Case "Ç"
                        strParcela = "C"
                    Case "ç"
                        strParcela = "c"
                    Case "@"
                        strParcela = "."
                    Case "'"
                        strParcela = " "
                    Case """"
                        strParcela = " "
                    Case Else
                        'caracteres que não precisam de conversão, passam direto
                End Select
                strTexto = strTexto + strParcela
            Next
        End If

        RetiraAcentos = strTexto

    End Function
#End Region


#Region " Rotina para converter data dd/mm/aaaa retornar aaaa/mm/dd "
    ''' <summary>
    ''' Reorders by fixed positions: characters 6 to 9 are the year, 3 to 4 the month and 0 to 1 the
    ''' day, joined with hyphens. The input needs at least ten characters or Substring throws, and
    ''' its separators are never checked.
    ''' </summary>
    Public Shared Function ConverteData(ByVal strData As String)
        Return strData.Substring(6, 4) + "-" + strData.Substring(3, 2) + "-" + strData.Substring(0, 2)

    End Function
#End Region

#Region " ConfiguracaoRegional "

    Public Shared Function ConfiguracaoRegional() As enConfigRegional
        Dim objCultura As System.Globalization.CultureInfo
        Dim objEnConfigRegional As enConfigRegional

        ' Builds a new CultureInfo from the current thread culture's name. A comma as either the
        ' number or the currency decimal separator counts as Portugues; a culture using a dot for
        ' both gives Ingles.
        objCultura = New System.Globalization.CultureInfo(System.Threading.Thread.CurrentThread.CurrentCulture.Name)
        If objCultura.NumberFormat.NumberDecimalSeparator = "," OrElse objCultura.NumberFormat.CurrencyDecimalSeparator = "," Then
            objEnConfigRegional = enConfigRegional.Portugues
        Else
            objEnConfigRegional = enConfigRegional.Ingles
        End If

        Return (objEnConfigRegional)

    End Function
#End Region

#Region " Rotina para validar entradas de numeros  "
    ''' <summary>
    ''' Returns the code for digits, Backspace (8), Enter (13) and Space (32), and 0 for any other
    ''' key; for example, 65 gives 0 while 53 gives 53. The Select runs after the digit test so that
    ''' it overrides the rejection for those three keys.
    ''' </summary>
    Public Shared Function SoNumeros(ByVal Keyascii As Short) As Short

        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If
        Select Case Keyascii
            Case System.Windows.Forms.Keys.Back
                SoNumeros = Keyascii
            Case System.Windows.Forms.Keys.Enter
                SoNumeros = Keyascii
            Case System.Windows.Forms.Keys.Space '32
                SoNumeros = Keyascii
        End Select
        'Como o 13 é de linha nova no textbox, sempre que se digitar algo e pressionar o enter ele pode ir para o proximo comando 
        'e executar a ultima função ou então cair aqui no comando Chr(Keyascii) onde ele pode dar um erro de caracter invalido.
        'enfim é so selecionar um objeto qq no load do form, e gerar um evento keyup ou keypress


    End Function
#End Region

#Region " NomeComputador "
    Public Shared Function NomeComputador() As String

        Return System.Environment.MachineName

    End Function
#End Region

#Region " Pega o ip da Maquina "
    <Obsolete>
    Public Shared Function PegaIP(ByVal URL As String) As String
        Dim entrada As System.Net.IPHostEntry
        Dim enderecoip As Net.IPAddress()

        entrada = System.Net.Dns.GetHostByName(URL)
        enderecoip = entrada.AddressList

        ' Only the first address is returned; an empty list makes this index throw.
        Return enderecoip(0).ToString

    End Function
#End Region

#Region " ValidaKeyPress "
    Public Shared Function ValidaKeyPress(ByVal intKeyAscii As Integer, ByVal strTipo As String, ByVal Objeto As Object) As Integer
        ' Enter is replaced by a Tab keystroke to move focus, then swallowed by returning 0, so
        ' none of the type checks below see it.
        Select Case intKeyAscii
            Case 13 'Enter
                SendKeys.Send("{TAB}")
                intKeyAscii = 0
        End Select

        If intKeyAscii <> 0 Then
            Select Case strTipo
                Case "M" 'Moeda
                    intKeyAscii = ValidaKeyMoeda(Objeto, intKeyAscii)
                Case "N" 'Numero
                    ' Accepts digits plus Backspace (8), minus (45) and period (46). The
                    ' comparison is between strings, so only single characters from "0" to "9"
                    ' pass as digits.
                    If (Chr(intKeyAscii) < "0" Or Chr(intKeyAscii) > "9") And ((intKeyAscii <> 8) And (intKeyAscii <> 45) And (intKeyAscii <> 46)) Then intKeyAscii = 0 'Somente números
                Case "T" 'Texto, Somente Letras
                    If (IsNumeric(Chr(intKeyAscii))) Then intKeyAscii = 0
                    If VerificaCaracterEstranho(Chr(intKeyAscii), False) Then intKeyAscii = 0
                Case "A"
                    If VerificaCaracterEstranho(Chr(intKeyAscii), False) Then intKeyAscii = 0

            End Select
        End If

        Return intKeyAscii

    End Function
#End Region

#Region " VerificaCaracterEstranho "
    Public Shared Function VerificaCaracterEstranho(ByVal strTexto As String, Optional ByVal booMensagem As Boolean = True) As Boolean
        Dim strCaracterProibido As String = "Ø×®¤¥¼Ð¿¢¬¶µ£',|#¨!§ªº][{};><$´" & Chr(34)
        Dim intPos As Integer

        ' A blank or whitespace-only text returns False without scanning, so a typed space passes
        ' the "T" and "A" checks.
        If Trim(strTexto) = "" Then
            Return False
        Else

            ' Checks the forbidden characters in their listed order and stops at the first one
            ' found, naming only that one when booMensagem is True.
            For intPos = 1 To Len(strCaracterProibido)
                If InStr(1, strTexto, Mid(strCaracterProibido, intPos, 1)) >= 1 Then
                    If booMensagem Then
                        xMsgBox.Show("Utilização de Caracter Estranho Proibida [ " & Mid(strCaracterProibido, intPos, 1) & " ]!", xMsgBox.Contexto.OK, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
                    End If

                    Return True
                End If
            Next

            Return False
        End If


    End Function
#End Region

#Region " Rotina para Limpar Identificadores "
    ''' <summary>
    ''' Keeps each character that IsNumeric accepts on its own and drops the rest; for example,
    ''' "12/34-5" gives "12345".
    ''' </summary>
    Public Shared Function LimpaIdentificador(ByVal strNumero As String) As String
        Dim intPos As Integer
        Dim strNumeroLimpo As String

        Try

            strNumeroLimpo = ""
            For intPos = 1 To Len(strNumero)
                If IsNumeric(Mid(strNumero, intPos, 1)) Then
                    strNumeroLimpo = strNumeroLimpo & Mid(strNumero, intPos, 1)
                End If
            Next intPos

            LimpaIdentificador = strNumeroLimpo

        Catch ex As Exception
            LimpaIdentificador = ""

        End Try

    End Function
#End Region

#Region " Rotinas Gerais para KeyPress "
    Private Shared Function ValidaKeyMoeda(ByVal Objeto As Object, ByVal intKeyAscii As Integer) As Integer
        Dim strValid As String = "0123456789-,"
        Dim intPos As Integer

        ' Objeto is late-bound and must expose Text. intPos is the position of a comma already in
        ' that text, or 0 if there is none.
        intPos = InStr(1, Objeto.Text, ",", CompareMethod.Text)

        If intKeyAscii = 8 Or intKeyAscii = 27 Then
            ValidaKeyMoeda = intKeyAscii
        ElseIf intKeyAscii = 46 Then  'ponto
            ' A period becomes a comma when the text has none yet, so typing "." after "12" gives
            ' "12,", and a second "." is rejected.
            If intPos <> 0 Then ValidaKeyMoeda = 0 Else ValidaKeyMoeda = 44
        ElseIf intKeyAscii = 45 And Objeto.Text <> "" Then
            ValidaKeyMoeda = 0
        ElseIf intKeyAscii = 44 And intPos <> 0 Then
            ValidaKeyMoeda = 0
        Else
            If InStr(strValid, Chr(intKeyAscii)) = 0 Then
                ValidaKeyMoeda = 0
            Else
                ValidaKeyMoeda = intKeyAscii
            End If
        End If

    End Function
#End Region

End Class
