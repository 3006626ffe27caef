<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupResults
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupResults))
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dgvBackup = New System.Windows.Forms.DataGridView()
        Me.Pic = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Result = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(117, 260)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 31)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dgvBackup
        '
        Me.dgvBackup.AllowUserToAddRows = False
        Me.dgvBackup.AllowUserToDeleteRows = False
        Me.dgvBackup.AllowUserToResizeColumns = False
        Me.dgvBackup.AllowUserToResizeRows = False
        Me.dgvBackup.BackgroundColor = System.Drawing.Color.White
        Me.dgvBackup.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvBackup.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvBackup.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvBackup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBackup.ColumnHeadersVisible = False
        Me.dgvBackup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Pic, Me.Result})
        Me.dgvBackup.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvBackup.Location = New System.Drawing.Point(12, 12)
        Me.dgvBackup.Name = "dgvBackup"
        Me.dgvBackup.RowHeadersVisible = False
        Me.dgvBackup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvBackup.Size = New System.Drawing.Size(315, 220)
        Me.dgvBackup.TabIndex = 1
        '
        'Pic
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = resources.GetObject("DataGridViewCellStyle1.NullValue")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        Me.Pic.DefaultCellStyle = DataGridViewCellStyle1
        Me.Pic.HeaderText = "Pic"
        Me.Pic.Name = "Pic"
        Me.Pic.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Pic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Pic.Width = 25
        '
        'Result
        '
        Me.Result.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        Me.Result.DefaultCellStyle = DataGridViewCellStyle2
        Me.Result.HeaderText = "Result"
        Me.Result.MinimumWidth = 290
        Me.Result.Name = "Result"
        Me.Result.Width = 290
        '
        'frmBackupResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 308)
        Me.Controls.Add(Me.dgvBackup)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupResults"
        Me.Text = "Database Backup Results"
        CType(Me.dgvBackup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dgvBackup As System.Windows.Forms.DataGridView
    Friend WithEvents Pic As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Result As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
