Public Class frmMsgBox
    ''' <summary>
    ''' Stays False until a button or mapped key records a choice; FormClosing cancels every close
    ''' attempt while it is False, so the dialog can't be dismissed without a choice.
    ''' </summary>
    Private booRetorno As Boolean = False
    ''' <summary>
    ''' The four key strings are compared with Chr of the pressed key code, so the A key yields "A";
    ''' when two strings are equal, the lower-numbered button wins.
    ''' </summary>
    Public strBotao1 As String
    Public strBotao2 As String
    Public strBotao3 As String
    Public strBotao4 As String
    ''' <summary>
    ''' Read once by the focus timer; a value other than the four buttons falls back to btn1.
    ''' </summary>
    Public BotaoFoco As xMsgBox.Foco

#Region "Controle de Instancia"

    Private Shared _Instance As frmMsgBox = Nothing
    Private Shared _NovaInstancia As Boolean = False

    ''' <summary>
    ''' Reports whether the latest Instance call built a new form; assigning it has no effect.
    ''' </summary>
    Public Property NovaInstancia() As Boolean
        Get
            Return _NovaInstancia
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Reuses the single shared form, building a new one only when none exists or the previous one
    ''' was disposed after a choice.
    ''' </summary>
    Public Shared Function Instance() As frmMsgBox
        If _Instance Is Nothing OrElse _Instance.IsDisposed Then
            _Instance = New frmMsgBox()
            _NovaInstancia = True
        Else
            _NovaInstancia = False
        End If

        _Instance.BringToFront()

        Return _Instance
    End Function

#End Region


    Private Sub frmMsgBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If booRetorno = False Then
            e.Cancel = True
        Else
            ' Disposing here makes the next Instance call see IsDisposed and build a fresh form
            ' with booRetorno reset.
            _Instance.Dispose()
        End If
    End Sub

    Private Sub frmMsgBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim intTeclaDigitado As Integer = e.KeyCode

        If Chr(intTeclaDigitado) = strBotao1 Then
            xMsgBox.Retorno = xMsgBox.enRetorno.Botao1
            booRetorno = True
            Close()
        ElseIf Chr(intTeclaDigitado) = strBotao2 Then
            xMsgBox.Retorno = xMsgBox.enRetorno.Botao2
            booRetorno = True
            Close()
        ElseIf Chr(intTeclaDigitado) = strBotao3 Then
            xMsgBox.Retorno = xMsgBox.enRetorno.Botao3
            booRetorno = True
            Close()
        ElseIf Chr(intTeclaDigitado) = strBotao4 Then
            xMsgBox.Retorno = xMsgBox.enRetorno.Botao4
            booRetorno = True
            Close()
        End If
    End Sub

    Private Sub frmMsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Focus is set on the timer's first tick rather than here; the tick disables the timer so
        ' it runs once.
        tmFoco.Enabled = True
    End Sub
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        ' booRetorno must be set before Close, otherwise FormClosing would cancel it.
        xMsgBox.Retorno = xMsgBox.enRetorno.Botao1
        booRetorno = True
        Close()
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        xMsgBox.Retorno = xMsgBox.enRetorno.Botao2
        booRetorno = True
        Close()
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        xMsgBox.Retorno = xMsgBox.enRetorno.Botao3
        booRetorno = True
        Close()
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        xMsgBox.Retorno = xMsgBox.enRetorno.Botao4
        booRetorno = True
        Close()
    End Sub

    Private Sub tmFoco_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles tmFoco.Elapsed
        tmFoco.Enabled = False

        If BotaoFoco = xMsgBox.Foco.Botao1 Then
            btn1.Focus()
        ElseIf BotaoFoco = xMsgBox.Foco.Botao2 Then
            btn2.Focus()
        ElseIf BotaoFoco = xMsgBox.Foco.Botao3 Then
            btn3.Focus()
        ElseIf BotaoFoco = xMsgBox.Foco.Botao4 Then
            btn4.Focus()
        Else
            btn1.Focus()
        End If

    End Sub
End Class
