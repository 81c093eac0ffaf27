''' <summary>The answer typed in frmInputBox, and the kinds of text it accepts.</summary>
Public Class xInputBox
    Public Enum TipoTexto
        SomenteTexto
        SomenteNumero
    End Enum

    Public Shared Resposta As String
End Class
