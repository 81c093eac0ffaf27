<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsulta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtConsulta = New LanviVio.TalreNix.TextBoxTalreNix()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtgConsulta = New System.Windows.Forms.DataGridView()
        Me.BtnAtualizar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.dtgConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtConsulta
        '
        Me.TxtConsulta.Backcolor = System.Drawing.SystemColors.Window
        Me.TxtConsulta.Backcolor = System.Drawing.SystemColors.Window
        Me.TxtConsulta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtConsulta.GotFocusColor = System.Drawing.Color.LightYellow
        Me.TxtConsulta.Invalido = False
        Me.TxtConsulta.Location = New System.Drawing.Point(8, 21)
        Me.TxtConsulta.LostFocusColor = System.Drawing.Color.White
        Me.TxtConsulta.Multiline = True
        Me.TxtConsulta.Name = "TxtConsulta"
        Me.TxtConsulta.Size = New System.Drawing.Size(866, 212)
        Me.TxtConsulta.TabIndex = 223
        Me.TxtConsulta.TipoValidacao = "Default"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 222
        Me.Label4.Text = "Cliente"
        '
        'dtgConsulta
        '
        Me.dtgConsulta.BackgroundColor = System.Drawing.Color.White
        Me.dtgConsulta.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgConsulta.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgConsulta.EnableHeadersVisualStyles = False
        Me.dtgConsulta.GridColor = System.Drawing.Color.White
        Me.dtgConsulta.Location = New System.Drawing.Point(8, 239)
        Me.dtgConsulta.Name = "dtgConsulta"
        Me.dtgConsulta.RowHeadersVisible = False
        Me.dtgConsulta.Size = New System.Drawing.Size(866, 207)
        Me.dtgConsulta.TabIndex = 224
        '
        'BtnAtualizar
        '
        Me.BtnAtualizar.Image = My.Resources.Resources.repeat
        Me.BtnAtualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAtualizar.Location = New System.Drawing.Point(8, 452)
        Me.BtnAtualizar.Name = "BtnAtualizar"
        Me.BtnAtualizar.Size = New System.Drawing.Size(171, 36)
        Me.BtnAtualizar.TabIndex = 226
        Me.BtnAtualizar.Text = "Consultar"
        Me.BtnAtualizar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.repeat
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(185, 452)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(171, 36)
        Me.Button1.TabIndex = 227
        Me.Button1.Text = "Executar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmConsulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 505)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnAtualizar)
        Me.Controls.Add(Me.dtgConsulta)
        Me.Controls.Add(Me.TxtConsulta)
        Me.Controls.Add(Me.Label4)
        Me.Name = "FrmConsulta"
        Me.Text = "FrmConsulta"
        CType(Me.dtgConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TxtConsulta As LanviVio.TalreNix.TextBoxTalreNix
    Friend WithEvents Label4 As Label
    Friend WithEvents dtgConsulta As DataGridView
    Friend WithEvents BtnAtualizar As Button
    Friend WithEvents Button1 As Button
End Class
