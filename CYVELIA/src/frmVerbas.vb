' Designer half of a Windows Forms form: it declares the form's controls, helper objects and state
' fields, builds the controls in the constructor, and releases them on disposal. The controls
' include labels, text boxes, buttons, a combo box, radio buttons and status-bar labels.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmVerbas
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods elsewhere in the class attach to their events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents lblEquipeSV As System.Windows.Forms.Label
    Friend WithEvents txtcodsup As C1.Win.C1Input.C1TextBox
    Friend WithEvents barraStatus As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents gpbVerbasDigitais As System.Windows.Forms.GroupBox
    Friend WithEvents btnAtualizaEmailDigital As C1.Win.C1Input.C1Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtEmailClienteConf As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtEmailCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents lblNomeFooter As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonLabel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents lblMailFooter As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonLabel3 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents lblEquipeFooter As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonLabel4 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents lblCodRcaFooter As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents lblVerbasDigitais As System.Windows.Forms.Label
    Friend WithEvents btnAlterBanc As C1.Win.C1Input.C1Button
    Friend WithEvents btnAlterarEmail As C1.Win.C1Input.C1Button
    Friend WithEvents cmbTipoVerba As C1.Win.C1List.C1Combo
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents rdbCompras As RadioButton
    Friend WithEvents rdbMarketing As RadioButton
    Friend WithEvents rdbProcter As RadioButton
    Friend WithEvents rdbGerencial As RadioButton
    Friend WithEvents rdbGGV As RadioButton

    ''' <summary>
    ''' These objects are created for each form instance as it is constructed, before the
    ''' constructor body runs.
    ''' </summary>
    Dim Conexao As New Conexao
    Dim Geral As New clsGeral
    Dim strCodigoVerba As String
    Dim booAtualizarDados As Boolean = False

    ''' <summary>
    ''' Because it is Shared, one value is used by every instance of this form and outlives any one
    ''' of them.
    ''' </summary>
    Private Shared _TipoVerba As Object

    ''' <summary>
    ''' InitializeComponent must run first so the control fields are set before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only an explicit Dispose passes True; components can still be Nothing, so it is
            ' checked.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally ensures the base form is disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
