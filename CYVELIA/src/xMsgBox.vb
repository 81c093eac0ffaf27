''' <summary>
''' The program's message box: shows frmMsgBox modally and returns the button chosen.
''' Empty captions take the buttons of the context: YesNo shows Sim and Não, the others one OK.
''' </summary>
Public Class xMsgBox
    Public Enum Contexto
        Warning
        OK
        YesNo
        Informations
        Erro
    End Enum

    Public Enum Foco
        Botao1
        Botao2
        Botao3
        Botao4
    End Enum

    Public Enum Formato
        Erro
    End Enum

    Public Enum enRetorno
        Botao1
        Botao2
        Botao3
        Botao4
    End Enum

    ''' <summary>
    ''' Shared, so every call reads and writes the same value; two message boxes open at once would
    ''' overwrite each other's answer.
    ''' </summary>
    Public Shared Retorno As enRetorno

    Public Shared Function Show(ByVal mensagem As String, ByVal tipo As Contexto, ByVal titulo As String, ByVal botaoFoco As Foco,
                                ByVal b1 As String, ByVal b2 As String, ByVal b3 As String, ByVal b4 As String, ByVal estilo As Formato) As enRetorno
        Dim frm As frmMsgBox = frmMsgBox.Instance()
        ' Joining all four captions tests them together: the defaults apply only when every
        ' caption is empty, and a Nothing caption joins as empty.
        If b1 & b2 & b3 & b4 = "" Then
            If tipo = Contexto.YesNo Then
                b1 = "&Sim"
                b2 = "&Não"
            Else
                b1 = "&OK"
            End If
        End If
        ' Appending "" turns any Nothing caption into an empty string, so the loop's IndexOf and
        ' empty-string checks never meet Nothing.
        Dim captions() As String = {b1 & "", b2 & "", b3 & "", b4 & ""}
        Dim botoes() As C1.Win.C1Input.C1Button = {frm.btn1, frm.btn2, frm.btn3, frm.btn4}
        Dim atalhos(3) As String
        For i As Integer = 0 To 3
            botoes(i).Text = captions(i)
            botoes(i).Visible = captions(i) <> ""
            Dim pos As Integer = captions(i).IndexOf("&"c)
            ' The shortcut is the upper-cased character after the first "&": "&Sim" gives "S" and
            ' "&Não" gives "N". A caption with no "&", or with "&" as its last character, gets
            ' Chr(0).
            atalhos(i) = If(pos >= 0 AndAlso pos < captions(i).Length - 1, captions(i).Substring(pos + 1, 1).ToUpper, Chr(0))
        Next
        frm.strBotao1 = atalhos(0)
        frm.strBotao2 = atalhos(1)
        frm.strBotao3 = atalhos(2)
        frm.strBotao4 = atalhos(3)
        frm.imgQuestion.Visible = tipo = Contexto.YesNo
        frm.imgWarning.Visible = tipo = Contexto.Warning
        frm.imgOk.Visible = tipo = Contexto.OK OrElse tipo = Contexto.Informations
        frm.imgErro.Visible = tipo = Contexto.Erro
        frm.BotaoFoco = botaoFoco
        frm.lblMensagem.Text = mensagem
        frm.Text = titulo
        ' Reset before each dialog, so the call returns Botao1 unless Retorno is set while the
        ' modal dialog runs.
        Retorno = enRetorno.Botao1
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
        Return Retorno
    End Function
End Class
