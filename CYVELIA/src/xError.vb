''' <summary>
''' Reports an error that a Catch caught: always on the error output, and to the user in the
''' program's message box when mostrar is True (background work passes False).
''' </summary>
Public Class xError
    Public Shared Sub Show(ByVal sistema As String, ByVal tela As String, ByVal rotina As String, ByVal mensagem As String, ByVal linha As String, ByVal mostrar As Boolean)
        Dim texto As String = "Sistema: " & sistema & vbCrLf & "Tela: " & tela & vbCrLf & "Rotina: " & rotina & vbCrLf & "Linha: " & linha & vbCrLf & "Erro: " & mensagem
        Console.Error.WriteLine(texto.Replace(vbCrLf, " | "))
        If mostrar Then
            xMsgBox.Show(texto, xMsgBox.Contexto.Erro, "Erro", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
        End If
    End Sub
End Class
