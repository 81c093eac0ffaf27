Imports System.Security.Cryptography

''' <summary>
''' Reversible character masking: Encrypt and Decrypt use the same key digits and the same cycle, so
''' Decrypt(Encrypt(s)) gives back s when every character code fits in one byte.
''' </summary>
Public Class Cript

    Public Enum enChave
        keyAntiga = 0
        key = 1
    End Enum


    Private Const key As String = "<chave>"

    Private Shared TripleDES As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
    Private Shared MD5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()


    Public Shared Function Encrypt(nStr As String) As String
        Dim ck As String
        Dim I As Integer
        Dim K As Integer
        Dim nCr As Integer
        Dim nChr As Integer
        Dim chStr As String
        Dim nhStr As String
        Dim nKeyStr As String
        Dim nPStr As String

        Dim int_Ln As Integer = 1
        int_Ln = 2
        int_Ln = 3

        chStr = ""
        nhStr = ""
        int_Ln = 4
        nKeyStr = ""
        int_Ln = 5
        nPStr = ""
        int_Ln = 6

        int_Ln = 7
        Try

            int_Ln = 9
            ck = key
            int_Ln = 13

            K = 1
            int_Ln = 14
            ' Expands the key into the decimal codes of its characters; for example, a key
            ' character "A" contributes "65". The mask then cycles through the characters of this
            ' digit string, not through the key itself.
            For I = 1 To Len(ck)
                int_Ln = 15
                nKeyStr = nKeyStr & Asc(Mid(ck, I, 1))
                int_Ln = 16
            Next
            int_Ln = 17
            ' Empty input skips the loop and returns an empty string.
            For I = 1 To Len(nStr)
                int_Ln = 18
                ' nCr is therefore always the code of a digit, from 48 to 57, and K wraps to 1
                ' after the last digit.
                nCr = Asc(Mid(nKeyStr, K, 1))
                int_Ln = 19
                K = K + 1
                If K > Len(nKeyStr) Then K = 1
                int_Ln = 20
                nChr = Asc(Mid(nStr, I, 1))
                int_Ln = 21
                ' Example: input "A" (65) with mask digit "6" (54) gives 65 Xor 54 = 119. chStr
                ' holds this as text, and Hex turns it back into a number, giving "77".
                chStr = nCr Xor nChr
                int_Ln = 22
                nhStr = Hex(chStr)
                int_Ln = 23
                ' Padding to two hex digits makes every input character take exactly two output
                ' characters, which Decrypt relies on when stepping by 2; a code above 255 would
                ' produce more digits.
                If Len(nhStr) < 2 Then nhStr = "0" & nhStr
                int_Ln = 24
                nPStr = nPStr & nhStr

                int_Ln = 25
            Next

            int_Ln = 26
            Encrypt = nPStr

        Catch ex As Exception
            int_Ln = 28
            ' Errors are reported through xError and an empty string is returned, so a caller
            ' cannot tell a failure from empty input.
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "Cript", Reflection.MethodBase.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
            int_Ln = 29
            Encrypt = ""

        End Try
    End Function

    Public Shared Function Decrypt(nStr As String) As String

        Dim ck As String
        Dim I As Integer
        Dim K As Integer
        Dim nCr As Integer
        Dim nChr As Integer
        Dim chStr As String
        Dim nhStr As String
        Dim nPStr As String
        Dim nKeyStr As String
        Dim int_Ln As Integer = 1
        int_Ln = 2
        chStr = ""
        int_Ln = 3
        nhStr = ""
        int_Ln = 4
        nPStr = ""
        nKeyStr = ""
        int_Ln = 5
        int_Ln = 6

        Try

            int_Ln = 8
            ck = key
            int_Ln = 12

            K = 1
            int_Ln = 13
            For I = 1 To Len(ck)
                int_Ln = 14
                nKeyStr = nKeyStr & Asc(Mid(ck, I, 1))
                int_Ln = 15
            Next
            int_Ln = 16
            ' Walks the hex text in pairs and advances K once per pair, so each pair meets the
            ' same mask digit that produced it in Encrypt.
            For I = 1 To Len(nStr) Step 2
                int_Ln = 17
                nCr = Asc(Mid(nKeyStr, K, 1))
                int_Ln = 18
                K = K + 1
                If K > Len(nKeyStr) Then K = 1
                int_Ln = 19
                nhStr = Mid(nStr, I, 2)
                int_Ln = 20
                ' The "&H" prefix parses the pair as hexadecimal; for example, "77" becomes 119,
                ' and 119 Xor 54 gives back 65, which is "A". A pair that is not valid hex throws,
                ' and the Catch shows the error and returns an empty string.
                nPStr = CDbl("&H" & nhStr)
                int_Ln = 21
                nChr = nCr Xor nPStr
                int_Ln = 22
                chStr = chStr & Chr(nChr)
                int_Ln = 23
            Next

            int_Ln = 24
            Decrypt = chStr

        Catch ex As Exception
            int_Ln = 26
            xError.Show(Reflection.Assembly.GetExecutingAssembly.GetName.Name, "Cript", Reflection.MethodBase.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
            int_Ln = 27
            Decrypt = ""
        End Try
    End Function

End Class
