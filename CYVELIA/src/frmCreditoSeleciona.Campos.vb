' Sets up the form: session values read from a Conexao at construction, a flag shared by all
' instances, and cleanup of its components.
Partial Public Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim Conexao As New Conexao
    Dim Geral As New clsGeral()
    Dim booFormInicio As Boolean = True
    ''' <summary>
    ''' Field initializers capture these values once when the form is constructed, so later changes
    ''' in Conexao are not seen here.
    ''' </summary>
    Dim intNivel As Integer = Conexao.Nivel
    Dim intCodSupervisor As Integer = Conexao.CodSupervisor
    Dim strDepartamento As String = Conexao.Departamento
    Dim strNome As String = Conexao.Nome
    Dim strEmailLogado As String = Conexao.Email
    Public Shared Inicializacao As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base Dispose even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
