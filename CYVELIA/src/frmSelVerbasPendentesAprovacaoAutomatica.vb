' Declares the controls of a Windows Forms window and keeps one shared copy of it, handed out by
' Instance. Instance builds a new form only when none exists or the previous one has been
' disposed. It records in the shared _NovaInstancia flag whether that call created the form, and
' brings the form to the front before returning it. Callers read NovaInstancia after calling
' Instance to learn whether the window is fresh, so the flag only means something in that order.
' The constructor runs InitializeComponent, which builds the controls declared as WithEvents
' fields.
Imports C1.Win.C1List.ListBase
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Printing
Imports C1.Win.C1List
Imports SV.SvPublicoBLL
Imports SV.SvVerbasBLL
Imports System.Data.Common
Imports C1.Win.C1Input
Imports System.Runtime.CompilerServices

Partial Public Class frmSelVerbasPendentesAprovacaoAutomatica
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Shared, so it describes the most recent Instance call for the whole application rather than
    ''' any one form object. It stays False until Instance first runs.
    ''' </summary>
    Private Shared _NovaInstancia As Boolean = False

    ''' <summary>
    ''' Public, so code can also create a form directly with New. Doing so bypasses Instance and
    ''' leaves _NovaInstancia unchanged.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Declared WithEvents so methods marked with Handles can bind to their events.
    ''' InitializeComponent assigns them, so they are Nothing until the constructor has run it.
    ''' </summary>
    Friend WithEvents lblAguarde As System.Windows.Forms.Label
    Friend WithEvents lstVerbas As C1.Win.C1List.C1List
    Friend WithEvents pnCarregando As System.Windows.Forms.Panel
    Friend WithEvents picRelogio As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnLimparLista As C1.Win.C1Input.C1Button
    Friend WithEvents btnAprovar As C1.Win.C1Input.C1Button
    Friend WithEvents btnSair As C1.Win.C1Input.C1Button
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSomaQtd As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaVerbas As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label2 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label1 As C1.Win.C1Input.C1Label
    Friend WithEvents btnSincronizar As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSomaSim As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaVerbasSim As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label5 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label6 As C1.Win.C1Input.C1Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSomaNao As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaVerbasNao As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label9 As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label10 As C1.Win.C1Input.C1Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ColunasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnColunas As System.Windows.Forms.Panel
    Friend WithEvents lstColunas As C1.Win.C1List.C1List
    Friend WithEvents btnSairConfigColunas As C1.Win.C1Input.C1Button
    Friend WithEvents lstImprimeVerbas As System.Windows.Forms.ListBox
    Friend WithEvents btnImprimir As C1.Win.C1Input.C1Button
    Friend WithEvents chSelecionarTodos As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodRCA As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmbCodSupervisor As C1.Win.C1List.C1Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdSelecaoSimples As System.Windows.Forms.RadioButton
    Friend WithEvents RdSelecaoMultipla As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTipoVerba As C1.Win.C1List.C1Combo
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rdReprovados As System.Windows.Forms.RadioButton
    Friend WithEvents rdPendentes As System.Windows.Forms.RadioButton
    Friend WithEvents rdAprovados As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDataFim As C1.Win.C1Input.C1DateEdit
    Friend WithEvents txtDataIni As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gpSelecionadas As System.Windows.Forms.GroupBox
    Friend WithEvents lblSomaVerbasSel As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label3 As C1.Win.C1Input.C1Label
    Friend WithEvents lblSomaQtdSel As C1.Win.C1Input.C1Label
    Friend WithEvents C1Label4 As C1.Win.C1Input.C1Label
    Friend WithEvents cmbCodIndustria As C1.Win.C1List.C1Combo
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Every form object reports the same shared value: True only if the latest Instance call had
    ''' to construct a new form.
    ''' </summary>
    Public Property NovaInstancia As Boolean
        Get
            Return _NovaInstancia
        End Get
        Set(value As Boolean)

        End Set
    End Property

    Public Shared Function Instance() As frmSelVerbasPendentesAprovacaoAutomatica

        ' A modeless form is disposed when the user closes it, so the IsDisposed test replaces a
        ' window that was already closed instead of returning a dead object. Example: the first
        ' call creates the form and sets the flag True. A second call while the form is open
        ' returns the same object with the flag False. After the user closes it, the next call
        ' builds a new form and sets the flag True again.
        If _Instance Is Nothing OrElse _Instance.IsDisposed Then
            _Instance = New frmSelVerbasPendentesAprovacaoAutomatica()
            _NovaInstancia = True
        Else
            _NovaInstancia = False
        End If

        ' Runs on both branches, so asking for an existing window also raises it above the others.
        _Instance.BringToFront()
        Return _Instance

    End Function

End Class
