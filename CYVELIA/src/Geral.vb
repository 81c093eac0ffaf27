Imports System.Drawing.Printing

Public Class Geral

    ''' <summary>
    ''' Returns "Zero Reais" for zero; otherwise it splits the value into whole reais and rounded
    ''' centavos and joins their spelled-out words. For example, 1.05 gives "Um Real e Cinco
    ''' centavos".
    ''' </summary>
    Public Shared Function NumeroToExtenso(ByVal number As Decimal) As String
        Try
            If number = 0 Then Return "Zero Reais"

            ' Cents are the fractional part times 100, rounded half to even. For example, 12.345
            ' gives 34.5, which rounds to 34.
            Dim intCentavos As Integer = CInt(Math.Round((number - Int(number)) * 100, MidpointRounding.ToEven))

            number = Int(number)
            If intCentavos > 0 Then
                If number = 1 Then
                    ' getDecimal ends its words with a space, which separates them from
                    ' "centavos".
                    Return "Um Real e " & getDecimal(intCentavos) & "centavos"
                ElseIf number = 0 Then
                    Return getDecimal(intCentavos) & "centavos"
                Else
                    Return getInteger(number) & " Reais e " & getDecimal(intCentavos) & "centavos"
                End If
            Else
                If number = 1 Then
                    Return "Um Real"
                Else
                    ' Trim drops the trailing space that getInteger leaves. For example, 3 gives
                    ' "Três Reais".
                    Return Trim(getInteger(number)) & " Reais"
                End If
            End If
        Catch ex As Exception
            ' Any exception gives an empty string, so callers cannot tell a failure from a result.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Spells out 1 to 99 as words followed by a trailing space; 0 and values of 100 or more give
    ''' "". Tens that are not round add " e " and recurse on the units digit.
    ''' </summary>
    Public Shared Function getDecimal(ByVal number As Byte) As String
        Try
            Select Case number
                Case 0 : Return ""
                Case 1 To 19
                    Dim arr() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezesseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return arr(number - 1) & " "
                Case 20 To 99
                    Dim arr() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If (number Mod 10) = 0 Then
                        ' The tens table starts at Vinte, so number \ 10 minus 2 indexes it. For
                        ' example, 40 gives index 2, "Quarenta".
                        Return arr((number \ 10) - 2) & " "
                    Else
                        Return arr((number \ 10) - 2) & " e " & getDecimal((number Mod 10)) & " "
                    End If
                Case Else : Return ""
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Spells out the whole part of a Decimal by recursing on groups. Hundreds, thousands, millions
    ''' and billions each prefix the quotient's words and then append the remainder's words.
    ''' </summary>
    Public Shared Function getInteger(ByVal number As Decimal) As String
        Try
            number = Int(number)
            Select Case number
                ' Negatives are handled as "-" plus the words for the absolute value.
                Case Is < 0 : Return "-" & getInteger(-number)
                Case 0 : Return ""
                Case 1 To 19
                    Dim arr() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezesseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return arr(number - 1) & " "
                Case 20 To 99
                    Dim arr() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If (number Mod 10) = 0 Then
                        Return arr(number \ 10 - 2) & " "
                    Else
                        Return arr(number \ 10 - 2) & " e " & getInteger(number Mod 10)
                    End If
                ' Exactly 100 is "Cem"; "Cento" is only used when tens or units follow.
                Case 100 : Return "Cem "
                Case 101 To 999
                    Dim arr() As String = {"Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos", "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If (number Mod 100) = 0 Then
                        ' A round hundred from 200 to 900 returns the hundreds word alone. For
                        ' example, 300 gives "Trezentos ".
                        Return arr(number \ 100 - 1) & " "
                    Else
                        Return arr(number \ 100 - 1) & " e " & getInteger(number Mod 100)
                    End If
                ' From 1000 to 1999 the word is "Mil" without a preceding "Um".
                Case 1000 To 1999
                    Select Case number Mod 1000
                        Case 0 : Return "Mil"
                        ' A remainder of at most 100 is joined with " e ", and a larger one with
                        ' ", ". For example, 1050 gives "Mil e Cinquenta ", and 1250 gives "Mil,
                        ' Duzentos e Cinquenta ".
                        Case Is <= 100 : Return "Mil e " & getInteger(number Mod 1000)
                        Case Else : Return "Mil, " & getInteger(number Mod 1000)
                    End Select
                Case 2000 To 999999
                    Select Case number Mod 1000
                        ' The thousands count comes from a recursive call. For example, 2500 gives
                        ' "Dois " & "Mil, " & "Quinhentos ".
                        Case 0 : Return getInteger(number \ 1000) & "Mil"
                        Case Is <= 100 : Return getInteger(number \ 1000) & "Mil e " & getInteger(number Mod 1000)
                        Case Else : Return getInteger(number \ 1000) & "Mil, " & getInteger(number Mod 1000)
                    End Select
                Case 1000000 To 1999999
                    Select Case number Mod 1000000
                        ' An exact million returns "Um Milhão" directly; other values in this
                        ' range build "Um Milhão" from getInteger(1).
                        Case 0 : Return "Um Milhão"
                        Case Is <= 100 : Return getInteger(number \ 1000000) & "Milhão e " & getInteger(number Mod 1000000)
                        Case Else : Return getInteger(number \ 1000000) & "Milhão, " & getInteger(number Mod 1000000)
                    End Select
                Case 2000000 To 999999999
                    Select Case number Mod 1000000
                        Case 0 : Return getInteger(number \ 1000000) & " Milhões"
                        Case Is <= 100 : Return getInteger(number \ 1000000) & "Milhões e " & getInteger(number Mod 1000000)
                        Case Else : Return getInteger(number \ 1000000) & "Milhões, " & getInteger(number Mod 1000000)
                    End Select
                Case 1000000000 To 1999999999
                    Select Case number Mod 1000000000
                        Case 0 : Return "Um Bilhão"
                        Case Is <= 100 : Return getInteger(number \ 1000000000) & "Bilhão e " & getInteger(number Mod 1000000000)
                        Case Else : Return getInteger(number \ 1000000000) & "Bilhão, " & getInteger(number Mod 1000000000)
                    End Select
                ' This branch covers every value from 2,000,000,000 up, and the billions count is
                ' itself spelled out recursively.
                Case Else
                    Select Case number Mod 1000000000
                        Case 0
                            Return getInteger(number \ 1000000000) & " Bilhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) & "Bilhões e " & getInteger(number Mod 1000000000)
                        Case Else : Return getInteger(number \ 1000000000) & "Bilhões, " & getInteger(number Mod 1000000000)
                    End Select
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Keeps only the characters that IsNumeric accepts one at a time, in their original order. For
    ''' example, "123.456-78" gives "12345678". An empty input skips the loop and returns "".
    ''' </summary>
    Shared Function LimpaIdentificador(ByVal strNumero As String) As String

        Dim X As Integer = 0
        Dim strRetorno As String
        Try

            strRetorno = ""
            ' Mid is 1-based, so the loop runs from 1 to the length.
            For X = 1 To Len(strNumero)

                If IsNumeric(Mid(strNumero, X, 1)) = True Then

                    strRetorno = strRetorno + Mid(strNumero, X, 1)

                End If

            Next

            LimpaIdentificador = strRetorno

        Catch ex As Exception
            LimpaIdentificador = ""
        End Try


    End Function

    ''' <summary>
    ''' Looks through the paper sizes of a new PrintDocument's printer settings and returns the
    ''' first one whose Kind matches. If none matches, or if an error occurs, it returns a new,
    ''' blank PaperSize.
    ''' </summary>
    Public Shared Function AlteraTamanhoPapel(myKind As PaperKind) As PaperSize

        Dim myDoc As PrintDocument
        Dim i As Integer

        Dim TamanhoPapel As PaperSize

        TamanhoPapel = New PaperSize


        Try

            myDoc = New PrintDocument()

            ' DoEvents lets pending window messages run while the printer settings are queried.
            Application.DoEvents()
            For i = 0 To myDoc.PrinterSettings.PaperSizes.Count - 1 ' lista os tamanhos de papel da impressora


                Application.DoEvents()
                If myDoc.PrinterSettings.PaperSizes(i).Kind = myKind Then

                    Application.DoEvents()
                    TamanhoPapel = myDoc.PrinterSettings.PaperSizes(i)

                    ' Exit Try leaves the loop and the rest of the Try block at once, going
                    ' straight to the Return with the matching size.
                    Exit Try


                End If
                Application.DoEvents()


            Next i
            Application.DoEvents()

            myDoc = Nothing
        Catch ex As Exception

            ' The error is shown to the user, and execution continues to return the blank
            ' PaperSize.
            xMsgBox.Show(ex.ToString(), xMsgBox.Contexto.Warning, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

        End Try


        Return TamanhoPapel

    End Function

    ''' <summary>
    ''' Because it is Shared, one value is kept for the whole application, and every caller of
    ''' VersaoSistema reads and writes it.
    ''' </summary>
    Private Shared _VersaoSistema As String 'variavel do sistema

    Public Shared Property VersaoSistema() As String
        Get
            Return _VersaoSistema
        End Get
        Set(ByVal Value As String)
            _VersaoSistema = Value
        End Set
    End Property

End Class
