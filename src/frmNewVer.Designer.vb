<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewVer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewVer))
        Me.btnGoTo = New System.Windows.Forms.Button
        Me.lblError = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnGoTo
        '
        Me.btnGoTo.Location = New System.Drawing.Point(22, 71)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(153, 47)
        Me.btnGoTo.TabIndex = 0
        Me.btnGoTo.Text = "Go To www.vendor-site.example"
        Me.btnGoTo.UseVisualStyleBackColor = True
        '
        'lblError
        '
        Me.lblError.Location = New System.Drawing.Point(35, 20)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(133, 30)
        Me.lblError.TabIndex = 1
        Me.lblError.Text = "Error in Connection"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmNewVer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(195, 130)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnGoTo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewVer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGoTo As System.Windows.Forms.Button
    Friend WithEvents lblError As System.Windows.Forms.Label
End Class
