<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResume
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResume))
        Me.stsStrip1 = New System.Windows.Forms.StatusStrip
        Me.sbr3 = New System.Windows.Forms.ToolStripProgressBar
        Me.sbr4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblInsert = New System.Windows.Forms.Label
        Me.lblDoc1 = New System.Windows.Forms.Label
        Me.stsStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stsStrip1
        '
        Me.stsStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbr3, Me.sbr4})
        Me.stsStrip1.Location = New System.Drawing.Point(0, 64)
        Me.stsStrip1.Name = "stsStrip1"
        Me.stsStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.stsStrip1.Size = New System.Drawing.Size(272, 22)
        Me.stsStrip1.SizingGrip = False
        Me.stsStrip1.TabIndex = 0
        Me.stsStrip1.Text = "StatusStrip1"
        '
        'sbr3
        '
        Me.sbr3.MarqueeAnimationSpeed = 1000
        Me.sbr3.Name = "sbr3"
        Me.sbr3.Size = New System.Drawing.Size(232, 16)
        Me.sbr3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'sbr4
        '
        Me.sbr4.AutoSize = False
        Me.sbr4.Name = "sbr4"
        Me.sbr4.Size = New System.Drawing.Size(35, 17)
        Me.sbr4.Text = "0%"
        '
        'lblInsert
        '
        Me.lblInsert.AutoSize = True
        Me.lblInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblInsert.Location = New System.Drawing.Point(41, 9)
        Me.lblInsert.Name = "lblInsert"
        Me.lblInsert.Size = New System.Drawing.Size(195, 16)
        Me.lblInsert.TabIndex = 1
        Me.lblInsert.Text = "Inserting the Table of Acronyms"
        Me.lblInsert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoc1
        '
        Me.lblDoc1.AutoSize = True
        Me.lblDoc1.Location = New System.Drawing.Point(10, 39)
        Me.lblDoc1.MaximumSize = New System.Drawing.Size(254, 0)
        Me.lblDoc1.MinimumSize = New System.Drawing.Size(254, 0)
        Me.lblDoc1.Name = "lblDoc1"
        Me.lblDoc1.Size = New System.Drawing.Size(254, 13)
        Me.lblDoc1.TabIndex = 2
        Me.lblDoc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmResume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 86)
        Me.Controls.Add(Me.lblDoc1)
        Me.Controls.Add(Me.lblInsert)
        Me.Controls.Add(Me.stsStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmResume"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen"
        Me.stsStrip1.ResumeLayout(False)
        Me.stsStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents stsStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents sbr3 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblInsert As System.Windows.Forms.Label
    Friend WithEvents lblDoc1 As System.Windows.Forms.Label
    Friend WithEvents sbr4 As System.Windows.Forms.ToolStripStatusLabel
End Class
