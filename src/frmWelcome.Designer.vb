<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.btnOK = New System.Windows.Forms.Button
        Me.cb0 = New System.Windows.Forms.CheckBox
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.cb2 = New System.Windows.Forms.CheckBox
        Me.cb3 = New System.Windows.Forms.CheckBox
        Me.cb4 = New System.Windows.Forms.CheckBox
        Me.cb5 = New System.Windows.Forms.CheckBox
        Me.cb6 = New System.Windows.Forms.CheckBox
        Me.cb7 = New System.Windows.Forms.CheckBox
        Me.cb8 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(129, 403)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Continue"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cb0
        '
        Me.cb0.AutoSize = True
        Me.cb0.Location = New System.Drawing.Point(33, 95)
        Me.cb0.Name = "cb0"
        Me.cb0.Size = New System.Drawing.Size(123, 17)
        Me.cb0.TabIndex = 4
        Me.cb0.Text = "Astronomy acronyms"
        Me.cb0.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(33, 121)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(181, 17)
        Me.cb1.TabIndex = 5
        Me.cb1.Text = "Atmospheric Research acronyms"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(33, 150)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(119, 17)
        Me.cb2.TabIndex = 6
        Me.cb2.Text = "Chemistry acronyms"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'cb3
        '
        Me.cb3.AutoSize = True
        Me.cb3.Location = New System.Drawing.Point(33, 181)
        Me.cb3.Name = "cb3"
        Me.cb3.Size = New System.Drawing.Size(96, 17)
        Me.cb3.TabIndex = 7
        Me.cb3.Text = "DoD acronyms"
        Me.cb3.UseVisualStyleBackColor = True
        '
        'cb4
        '
        Me.cb4.AutoSize = True
        Me.cb4.Location = New System.Drawing.Point(33, 211)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(111, 17)
        Me.cb4.TabIndex = 8
        Me.cb4.Text = "Medical acronyms"
        Me.cb4.UseVisualStyleBackColor = True
        '
        'cb5
        '
        Me.cb5.AutoSize = True
        Me.cb5.Location = New System.Drawing.Point(33, 242)
        Me.cb5.Name = "cb5"
        Me.cb5.Size = New System.Drawing.Size(103, 17)
        Me.cb5.TabIndex = 9
        Me.cb5.Text = "NASA acronyms"
        Me.cb5.UseVisualStyleBackColor = True
        '
        'cb6
        '
        Me.cb6.AutoSize = True
        Me.cb6.Location = New System.Drawing.Point(33, 275)
        Me.cb6.Name = "cb6"
        Me.cb6.Size = New System.Drawing.Size(171, 17)
        Me.cb6.TabIndex = 10
        Me.cb6.Text = "Telecommunications acronyms"
        Me.cb6.UseVisualStyleBackColor = True
        '
        'cb7
        '
        Me.cb7.AutoSize = True
        Me.cb7.Location = New System.Drawing.Point(33, 307)
        Me.cb7.Name = "cb7"
        Me.cb7.Size = New System.Drawing.Size(150, 17)
        Me.cb7.TabIndex = 11
        Me.cb7.Text = "US Government acronyms"
        Me.cb7.UseVisualStyleBackColor = True
        '
        'cb8
        '
        Me.cb8.AutoSize = True
        Me.cb8.Location = New System.Drawing.Point(33, 341)
        Me.cb8.Name = "cb8"
        Me.cb8.Size = New System.Drawing.Size(124, 17)
        Me.cb8.TabIndex = 12
        Me.cb8.Text = "US Military acronyms"
        Me.cb8.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Thank you for installing ElreFen Pro! "
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(30, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(273, 47)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Please select relevant built-in databases to get started. The database selection " & _
            "can be changed later via the settings menu."
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 450)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cb8)
        Me.Controls.Add(Me.cb7)
        Me.Controls.Add(Me.cb6)
        Me.Controls.Add(Me.cb5)
        Me.Controls.Add(Me.cb4)
        Me.Controls.Add(Me.cb3)
        Me.Controls.Add(Me.cb2)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.cb0)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cb0 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
