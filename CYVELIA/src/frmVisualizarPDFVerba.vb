''' <summary>
''' Navigates the WebBrowser to strURL on load, so strURL must be set first.
''' </summary>
Public Class frmVisualizarPDFVerba
    Public Property strURL As String

    Private Sub frmVisualizarPDFVerba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WebBrowser.Navigate(strURL)

    End Sub

End Class
