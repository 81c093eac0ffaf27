<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBox
    Inherits C1.Win.C1Ribbon.C1RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgBox))
        Me.imgQuestion = New System.Windows.Forms.PictureBox()
        Me.btn1 = New C1.Win.C1Input.C1Button()
        Me.btn2 = New C1.Win.C1Input.C1Button()
        Me.btn3 = New C1.Win.C1Input.C1Button()
        Me.btn4 = New C1.Win.C1Input.C1Button()
        Me.tmFoco = New System.Timers.Timer()
        Me.lblMensagem = New System.Windows.Forms.Label()
        Me.imgErro = New System.Windows.Forms.PictureBox()
        Me.imgWarning = New System.Windows.Forms.PictureBox()
        Me.imgOk = New System.Windows.Forms.PictureBox()
        CType(Me.imgQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmFoco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgErro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgOk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgQuestion
        '
        Me.imgQuestion.Image = CType(resources.GetObject("imgQuestion.Image"), System.Drawing.Image)
        Me.imgQuestion.Location = New System.Drawing.Point(12, 9)
        Me.imgQuestion.Name = "imgQuestion"
        Me.imgQuestion.Size = New System.Drawing.Size(68, 70)
        Me.imgQuestion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgQuestion.TabIndex = 0
        Me.imgQuestion.TabStop = False
        Me.imgQuestion.Visible = False
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(8, 120)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(111, 25)
        Me.btn1.TabIndex = 46
        Me.btn1.UseVisualStyleBackColor = True
        Me.btn1.Visible = False
        Me.btn1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(123, 120)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(111, 25)
        Me.btn2.TabIndex = 48
        Me.btn2.UseVisualStyleBackColor = True
        Me.btn2.Visible = False
        Me.btn2.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(238, 120)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(111, 25)
        Me.btn3.TabIndex = 49
        Me.btn3.UseVisualStyleBackColor = True
        Me.btn3.Visible = False
        Me.btn3.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(353, 120)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(111, 25)
        Me.btn4.TabIndex = 50
        Me.btn4.UseVisualStyleBackColor = True
        Me.btn4.Visible = False
        Me.btn4.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'tmFoco
        '
        Me.tmFoco.Enabled = True
        Me.tmFoco.SynchronizingObject = Me
        '
        'lblMensagem
        '
        Me.lblMensagem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensagem.Location = New System.Drawing.Point(86, 9)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(376, 102)
        Me.lblMensagem.TabIndex = 51
        '
        'imgErro
        '
        Me.imgErro.Image = CType(resources.GetObject("imgErro.Image"), System.Drawing.Image)
        Me.imgErro.Location = New System.Drawing.Point(12, 9)
        Me.imgErro.Name = "imgErro"
        Me.imgErro.Size = New System.Drawing.Size(68, 70)
        Me.imgErro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgErro.TabIndex = 52
        Me.imgErro.TabStop = False
        Me.imgErro.Visible = False
        '
        'imgWarning
        '
        Me.imgWarning.Image = CType(resources.GetObject("imgWarning.Image"), System.Drawing.Image)
        Me.imgWarning.Location = New System.Drawing.Point(12, 9)
        Me.imgWarning.Name = "imgWarning"
        Me.imgWarning.Size = New System.Drawing.Size(68, 70)
        Me.imgWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgWarning.TabIndex = 53
        Me.imgWarning.TabStop = False
        Me.imgWarning.Visible = False
        '
        'imgOk
        '
        Me.imgOk.Image = CType(resources.GetObject("imgOk.Image"), System.Drawing.Image)
        Me.imgOk.Location = New System.Drawing.Point(12, 9)
        Me.imgOk.Name = "imgOk"
        Me.imgOk.Size = New System.Drawing.Size(68, 70)
        Me.imgOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOk.TabIndex = 54
        Me.imgOk.TabStop = False
        Me.imgOk.Visible = False
        '
        'frmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(470, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgErro)
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.imgQuestion)
        Me.Controls.Add(Me.imgOk)
        Me.Controls.Add(Me.imgWarning)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsgBox"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MsgBox"
        Me.TopMost = True
        CType(Me.imgQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmFoco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgErro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgOk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgQuestion As System.Windows.Forms.PictureBox
    Friend WithEvents btn1 As C1.Win.C1Input.C1Button
    Friend WithEvents btn2 As C1.Win.C1Input.C1Button
    Friend WithEvents btn3 As C1.Win.C1Input.C1Button
    Friend WithEvents btn4 As C1.Win.C1Input.C1Button
    Friend WithEvents tmFoco As Timers.Timer
    Friend WithEvents lblMensagem As Label
    Friend WithEvents imgOk As PictureBox
    Friend WithEvents imgWarning As PictureBox
    Friend WithEvents imgErro As PictureBox
End Class
