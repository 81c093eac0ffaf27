' Declares part of a Windows Forms form class: the labels, picture boxes, buttons, timer and
' status-strip labels it shows, plus two numeric fields. Because the class is Partial, these
' declarations merge with the class's other partial declarations into one type, so event handlers
' and layout code elsewhere in the class reach the same control instances.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCreditoSeleciona
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method in the class attach to these controls' events with a Handles
    ''' clause, and reassigning one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents lblQtdRegistros As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMotivoReprovado As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnCopiaCNPJ As System.Windows.Forms.Button
    Friend WithEvents btnCopiaCNPJMatriz As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblNomeUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblEmailUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnCCMotivoReprova As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnAnexo2 As System.Windows.Forms.Button
    Friend WithEvents btnAnexo3 As System.Windows.Forms.Button
    Friend WithEvents btnDesfazer As System.Windows.Forms.Button
    Friend WithEvents btnEmail As Button
    Friend WithEvents BtnRelatorio As Button

    ''' <summary>
    ''' Dim at class level makes these private, and as Long values they start at 0 until assigned.
    ''' </summary>
    Dim SolRCA As Long
    Dim SolSupervisor As Long

End Class
