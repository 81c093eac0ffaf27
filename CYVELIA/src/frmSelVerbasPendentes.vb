' Declares part of a Windows Forms dialog: its shared working fields, the labels, combo, button
' and list box it wires with WithEvents, and its constructor and disposal. The level, supervisor
' code and department fields are read once from a Conexao instance when each form instance is
' built.
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Oracle.ManagedDataAccess
Imports Oracle.ManagedDataAccess.Client

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

    Dim Conexao As New Conexao
    Dim Geral As New clsGeral
    Public TipoVerba As tpVerba = tpVerba.Todos
    Dim booFormInicio As Boolean = True
    ''' <summary>
    ''' Field initializers run in declaration order, so the Conexao instance created above already
    ''' exists when these three values are read.
    ''' </summary>
    Dim intNivel As Integer = Conexao.Nivel
    Dim intCodSupervisor As Integer = Conexao.CodSupervisor
    Dim strDepartamento As String = Conexao.Departamento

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
            ' The Finally ensures the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblDtAbertura As System.Windows.Forms.Label
    Friend WithEvents lblDtAcaoSup As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDtAcaoInternos As System.Windows.Forms.Label
    Friend WithEvents btnPesquisar As C1.Win.C1Input.C1Button
    Friend WithEvents cmbIndustrias As C1.Win.C1List.C1Combo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lstAprovaVerbas As ListBox

End Class
