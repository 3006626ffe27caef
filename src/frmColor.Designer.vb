<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColor))
        Me.pbWbg = New System.Windows.Forms.PictureBox
        Me.pbBG = New System.Windows.Forms.PictureBox
        Me.pbYellow = New System.Windows.Forms.PictureBox
        Me.pbNone = New System.Windows.Forms.PictureBox
        Me.pbBrightGreen = New System.Windows.Forms.PictureBox
        Me.pbTurq = New System.Windows.Forms.PictureBox
        Me.pbPink = New System.Windows.Forms.PictureBox
        Me.pbRed = New System.Windows.Forms.PictureBox
        Me.pbDarkYellow = New System.Windows.Forms.PictureBox
        Me.pbTeal = New System.Windows.Forms.PictureBox
        Me.pbGreen = New System.Windows.Forms.PictureBox
        Me.pbBlue = New System.Windows.Forms.PictureBox
        Me.pbGray50 = New System.Windows.Forms.PictureBox
        Me.pbGray25 = New System.Windows.Forms.PictureBox
        Me.pbBlack = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pbWbg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBrightGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTurq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDarkYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGray50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGray25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbWbg
        '
        Me.pbWbg.Enabled = False
        Me.pbWbg.Image = CType(resources.GetObject("pbWbg.Image"), System.Drawing.Image)
        Me.pbWbg.InitialImage = CType(resources.GetObject("pbWbg.InitialImage"), System.Drawing.Image)
        Me.pbWbg.Location = New System.Drawing.Point(8, 8)
        Me.pbWbg.Name = "pbWbg"
        Me.pbWbg.Size = New System.Drawing.Size(192, 48)
        Me.pbWbg.TabIndex = 0
        Me.pbWbg.TabStop = False
        Me.pbWbg.Visible = False
        '
        'pbBG
        '
        Me.pbBG.Enabled = False
        Me.pbBG.Image = CType(resources.GetObject("pbBG.Image"), System.Drawing.Image)
        Me.pbBG.Location = New System.Drawing.Point(8, 56)
        Me.pbBG.Name = "pbBG"
        Me.pbBG.Size = New System.Drawing.Size(48, 48)
        Me.pbBG.TabIndex = 1
        Me.pbBG.TabStop = False
        Me.pbBG.Visible = False
        '
        'pbYellow
        '
        Me.pbYellow.Image = CType(resources.GetObject("pbYellow.Image"), System.Drawing.Image)
        Me.pbYellow.Location = New System.Drawing.Point(20, 68)
        Me.pbYellow.Name = "pbYellow"
        Me.pbYellow.Size = New System.Drawing.Size(24, 24)
        Me.pbYellow.TabIndex = 2
        Me.pbYellow.TabStop = False
        '
        'pbNone
        '
        Me.pbNone.Image = CType(resources.GetObject("pbNone.Image"), System.Drawing.Image)
        Me.pbNone.Location = New System.Drawing.Point(20, 20)
        Me.pbNone.Name = "pbNone"
        Me.pbNone.Size = New System.Drawing.Size(168, 24)
        Me.pbNone.TabIndex = 3
        Me.pbNone.TabStop = False
        '
        'pbBrightGreen
        '
        Me.pbBrightGreen.Image = CType(resources.GetObject("pbBrightGreen.Image"), System.Drawing.Image)
        Me.pbBrightGreen.Location = New System.Drawing.Point(68, 68)
        Me.pbBrightGreen.Name = "pbBrightGreen"
        Me.pbBrightGreen.Size = New System.Drawing.Size(24, 24)
        Me.pbBrightGreen.TabIndex = 4
        Me.pbBrightGreen.TabStop = False
        '
        'pbTurq
        '
        Me.pbTurq.Image = CType(resources.GetObject("pbTurq.Image"), System.Drawing.Image)
        Me.pbTurq.Location = New System.Drawing.Point(116, 68)
        Me.pbTurq.Name = "pbTurq"
        Me.pbTurq.Size = New System.Drawing.Size(24, 24)
        Me.pbTurq.TabIndex = 5
        Me.pbTurq.TabStop = False
        '
        'pbPink
        '
        Me.pbPink.Image = CType(resources.GetObject("pbPink.Image"), System.Drawing.Image)
        Me.pbPink.Location = New System.Drawing.Point(164, 68)
        Me.pbPink.Name = "pbPink"
        Me.pbPink.Size = New System.Drawing.Size(24, 24)
        Me.pbPink.TabIndex = 6
        Me.pbPink.TabStop = False
        '
        'pbRed
        '
        Me.pbRed.Image = CType(resources.GetObject("pbRed.Image"), System.Drawing.Image)
        Me.pbRed.Location = New System.Drawing.Point(20, 116)
        Me.pbRed.Name = "pbRed"
        Me.pbRed.Size = New System.Drawing.Size(24, 24)
        Me.pbRed.TabIndex = 7
        Me.pbRed.TabStop = False
        '
        'pbDarkYellow
        '
        Me.pbDarkYellow.Image = CType(resources.GetObject("pbDarkYellow.Image"), System.Drawing.Image)
        Me.pbDarkYellow.Location = New System.Drawing.Point(20, 164)
        Me.pbDarkYellow.Name = "pbDarkYellow"
        Me.pbDarkYellow.Size = New System.Drawing.Size(24, 24)
        Me.pbDarkYellow.TabIndex = 8
        Me.pbDarkYellow.TabStop = False
        '
        'pbTeal
        '
        Me.pbTeal.Image = CType(resources.GetObject("pbTeal.Image"), System.Drawing.Image)
        Me.pbTeal.Location = New System.Drawing.Point(68, 116)
        Me.pbTeal.Name = "pbTeal"
        Me.pbTeal.Size = New System.Drawing.Size(24, 24)
        Me.pbTeal.TabIndex = 9
        Me.pbTeal.TabStop = False
        '
        'pbGreen
        '
        Me.pbGreen.Image = CType(resources.GetObject("pbGreen.Image"), System.Drawing.Image)
        Me.pbGreen.Location = New System.Drawing.Point(116, 116)
        Me.pbGreen.Name = "pbGreen"
        Me.pbGreen.Size = New System.Drawing.Size(24, 24)
        Me.pbGreen.TabIndex = 10
        Me.pbGreen.TabStop = False
        '
        'pbBlue
        '
        Me.pbBlue.Image = CType(resources.GetObject("pbBlue.Image"), System.Drawing.Image)
        Me.pbBlue.Location = New System.Drawing.Point(164, 116)
        Me.pbBlue.Name = "pbBlue"
        Me.pbBlue.Size = New System.Drawing.Size(24, 24)
        Me.pbBlue.TabIndex = 11
        Me.pbBlue.TabStop = False
        '
        'pbGray50
        '
        Me.pbGray50.Image = CType(resources.GetObject("pbGray50.Image"), System.Drawing.Image)
        Me.pbGray50.Location = New System.Drawing.Point(68, 164)
        Me.pbGray50.Name = "pbGray50"
        Me.pbGray50.Size = New System.Drawing.Size(24, 24)
        Me.pbGray50.TabIndex = 12
        Me.pbGray50.TabStop = False
        '
        'pbGray25
        '
        Me.pbGray25.Image = CType(resources.GetObject("pbGray25.Image"), System.Drawing.Image)
        Me.pbGray25.Location = New System.Drawing.Point(116, 164)
        Me.pbGray25.Name = "pbGray25"
        Me.pbGray25.Size = New System.Drawing.Size(24, 24)
        Me.pbGray25.TabIndex = 13
        Me.pbGray25.TabStop = False
        '
        'pbBlack
        '
        Me.pbBlack.Image = CType(resources.GetObject("pbBlack.Image"), System.Drawing.Image)
        Me.pbBlack.Location = New System.Drawing.Point(164, 164)
        Me.pbBlack.Name = "pbBlack"
        Me.pbBlack.Size = New System.Drawing.Size(24, 24)
        Me.pbBlack.TabIndex = 14
        Me.pbBlack.TabStop = False
        '
        'frmColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(208, 205)
        Me.Controls.Add(Me.pbBlack)
        Me.Controls.Add(Me.pbGray25)
        Me.Controls.Add(Me.pbGray50)
        Me.Controls.Add(Me.pbBlue)
        Me.Controls.Add(Me.pbGreen)
        Me.Controls.Add(Me.pbTeal)
        Me.Controls.Add(Me.pbDarkYellow)
        Me.Controls.Add(Me.pbRed)
        Me.Controls.Add(Me.pbPink)
        Me.Controls.Add(Me.pbTurq)
        Me.Controls.Add(Me.pbBrightGreen)
        Me.Controls.Add(Me.pbNone)
        Me.Controls.Add(Me.pbYellow)
        Me.Controls.Add(Me.pbBG)
        Me.Controls.Add(Me.pbWbg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Highlight Color"
        CType(Me.pbWbg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBrightGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTurq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDarkYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGray50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGray25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBlack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbWbg As System.Windows.Forms.PictureBox
    Friend WithEvents pbBG As System.Windows.Forms.PictureBox
    Friend WithEvents pbYellow As System.Windows.Forms.PictureBox
    Friend WithEvents pbNone As System.Windows.Forms.PictureBox
    Friend WithEvents pbBrightGreen As System.Windows.Forms.PictureBox
    Friend WithEvents pbTurq As System.Windows.Forms.PictureBox
    Friend WithEvents pbPink As System.Windows.Forms.PictureBox
    Friend WithEvents pbRed As System.Windows.Forms.PictureBox
    Friend WithEvents pbDarkYellow As System.Windows.Forms.PictureBox
    Friend WithEvents pbTeal As System.Windows.Forms.PictureBox
    Friend WithEvents pbGreen As System.Windows.Forms.PictureBox
    Friend WithEvents pbBlue As System.Windows.Forms.PictureBox
    Friend WithEvents pbGray50 As System.Windows.Forms.PictureBox
    Friend WithEvents pbGray25 As System.Windows.Forms.PictureBox
    Friend WithEvents pbBlack As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
