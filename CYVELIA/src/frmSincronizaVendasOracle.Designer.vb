<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSincronizaVendasOracle
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblStatusVerbas = New System.Windows.Forms.Label()
        Me.pgBarVerbas = New System.Windows.Forms.ProgressBar()
        Me.btnAtualizar = New C1.Win.C1Input.C1Button()
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Status"
        '
        'lblStatusVerbas
        '
        Me.lblStatusVerbas.AutoSize = True
        Me.lblStatusVerbas.Location = New System.Drawing.Point(12, 35)
        Me.lblStatusVerbas.Name = "lblStatusVerbas"
        Me.lblStatusVerbas.Size = New System.Drawing.Size(56, 13)
        Me.lblStatusVerbas.TabIndex = 4
        Me.lblStatusVerbas.Text = "Aguarde..."
        '
        'pgBarVerbas
        '
        Me.pgBarVerbas.Location = New System.Drawing.Point(15, 56)
        Me.pgBarVerbas.Name = "pgBarVerbas"
        Me.pgBarVerbas.Size = New System.Drawing.Size(909, 15)
        Me.pgBarVerbas.TabIndex = 5
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtualizar.Image = My.Resources.Resources.repeat
        Me.btnAtualizar.Location = New System.Drawing.Point(15, 77)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(909, 31)
        Me.btnAtualizar.TabIndex = 17
        Me.btnAtualizar.Text = "Atualizar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        Me.btnAtualizar.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnAtualizar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'frmSincronizaVendasOracle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(934, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAtualizar)
        Me.Controls.Add(Me.pgBarVerbas)
        Me.Controls.Add(Me.lblStatusVerbas)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimumSize = New System.Drawing.Size(6, 150)
        Me.Name = "frmSincronizaVendasOracle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sincronizar Verbas - Venda Real"
        CType(Me.btnAtualizar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblStatusVerbas As System.Windows.Forms.Label
    Friend WithEvents pgBarVerbas As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAtualizar As C1.Win.C1Input.C1Button
End Class
