' A reusable dialog that collects one line of text into the shared xInputBox.Resposta field. OK
' stores the trimmed entry, Cancel stores an empty string, and both close the form. Instance
' returns the cached form unless it is missing or disposed, and records in NovaInstancia whether
' it built a new one. TipoTexto, set on the form, makes the textbox keystroke filter accept only
' letters or only digits.
Imports C1.Win.C1Input

Public Class frmInputBox
    Dim booRetorno As Boolean = False
    Public strBotao1 As String
    Public strBotao2 As String
    Public strBotao3 As String
    Public strBotao4 As String
    Public BotaoFoco As xMsgBox.Foco
    Public TipoTexto As xInputBox.TipoTexto
    ''' <summary>
    ''' One cached form shared by every caller of Instance; _NovaInstancia tells whether the last
    ''' call created it.
    ''' </summary>
    Private Shared _Instance As frmInputBox = Nothing
    Private Shared _NovaInstancia As Boolean = False
    Property NovaInstancia As Boolean
        Get
            Return _NovaInstancia
        End Get
        Set(value As Boolean)

        End Set
    End Property

    Public Shared Function Instance() As frmInputBox
        ' A disposed form cannot be shown again, so it is replaced rather than reused.
        If _Instance Is Nothing OrElse _Instance.IsDisposed Then
            _Instance = New frmInputBox()
            _NovaInstancia = True
        Else
            _NovaInstancia = False
        End If
        _Instance.BringToFront()
        Return _Instance
    End Function
    Private Sub frmInputBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character 13) moves focus to the next control in tab order.
        If e.KeyChar = Chr(13) Then
            ActiveForm.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        xInputBox.Resposta = ""
        Me.Close()
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        xInputBox.Resposta = txtResposta.Text.Trim
        Me.Close()
    End Sub
    Private Sub txtResposta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResposta.KeyPress
        Dim keyascii As Short

        keyascii = CShort(Asc(e.KeyChar))
        If TipoTexto = xInputBox.TipoTexto.SomenteTexto Then
            keyascii = CShort(SomenteTexto(keyascii))
        ElseIf TipoTexto = xInputBox.TipoTexto.SomenteNumero Then
            keyascii = SoNumeros(keyascii)
        End If
        ' Both filters return 0 to reject a key, and marking the event handled drops it. Accepted
        ' keys keep their original character, so a lowercase letter stays lowercase.
        If keyascii = 0 Then e.Handled = True
    End Sub
    Function SomenteTexto(ByVal KeyAscii As Integer) As Integer
        ' Uppercasing first lets lowercase letters match the list. For example, 'a' becomes 'A',
        ' is found, and returns 65, while '5' is not found and is neither Backspace nor Space, so
        ' it returns 0.
        KeyAscii = Asc(UCase(Chr(KeyAscii)))
        If InStr("AÃÁBCÇDEÉÊFGHIÍJKLMNOPQRSTUÚVWXYZ", Chr(KeyAscii)) = 0 AndAlso KeyAscii <> CInt(System.Windows.Forms.Keys.Back) AndAlso KeyAscii <> CInt(System.Windows.Forms.Keys.Space) Then
            Return 0
        Else
            Return KeyAscii
        End If
    End Function
    Function SoNumeros(ByVal Keyascii As Short) As Short
        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If
        ' Backspace, Enter and Space are allowed again after the digit check, so Backspace (8)
        ' returns 8 instead of 0.
        Select Case Keyascii
            Case CShort(System.Windows.Forms.Keys.Back)
                SoNumeros = Keyascii
            Case CShort(System.Windows.Forms.Keys.Enter)
                SoNumeros = Keyascii
            Case CShort(System.Windows.Forms.Keys.Space)
                SoNumeros = Keyascii
        End Select
    End Function
    Private Sub frmInputBox_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub


    Private Sub tmFoco_Tick(sender As Object, e As EventArgs) Handles tmFoco.Tick
        ' Disabling the timer first makes it tick only once, so focus moves to the textbox a
        ' single time.
        tmFoco.Enabled = False
        txtResposta.Focus()
    End Sub

End Class
