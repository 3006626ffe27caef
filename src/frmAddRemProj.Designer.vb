<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRemProj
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddRemProj))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UncheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnRemProj = New System.Windows.Forms.Button
        Me.txtAddProj = New System.Windows.Forms.TextBox
        Me.btnAddProj = New System.Windows.Forms.Button
        Me.btnChngLoc = New System.Windows.Forms.Button
        Me.dgvProj = New System.Windows.Forms.DataGridView
        Me.state = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ProjName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spacer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProjLoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOK = New System.Windows.Forms.Button
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.dgvProj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckAllToolStripMenuItem, Me.UncheckAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(129, 48)
        '
        'CheckAllToolStripMenuItem
        '
        Me.CheckAllToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.CheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.CheckAllToolStripMenuItem.Image = CType(resources.GetObject("CheckAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckAllToolStripMenuItem.Name = "CheckAllToolStripMenuItem"
        Me.CheckAllToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CheckAllToolStripMenuItem.Text = "Check All"
        '
        'UncheckAllToolStripMenuItem
        '
        Me.UncheckAllToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.UncheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.UncheckAllToolStripMenuItem.Image = CType(resources.GetObject("UncheckAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UncheckAllToolStripMenuItem.Name = "UncheckAllToolStripMenuItem"
        Me.UncheckAllToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.UncheckAllToolStripMenuItem.Text = "Uncheck All"
        '
        'btnRemProj
        '
        Me.btnRemProj.Enabled = False
        Me.btnRemProj.Location = New System.Drawing.Point(12, 272)
        Me.btnRemProj.Name = "btnRemProj"
        Me.btnRemProj.Size = New System.Drawing.Size(166, 30)
        Me.btnRemProj.TabIndex = 1
        Me.btnRemProj.Text = "Remove Selected Projects..."
        Me.btnRemProj.UseVisualStyleBackColor = True
        '
        'txtAddProj
        '
        Me.txtAddProj.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtAddProj.Location = New System.Drawing.Point(12, 21)
        Me.txtAddProj.Name = "txtAddProj"
        Me.txtAddProj.Size = New System.Drawing.Size(198, 20)
        Me.txtAddProj.TabIndex = 2
        Me.txtAddProj.Text = "Enter the name of a new Project List"
        '
        'btnAddProj
        '
        Me.btnAddProj.Enabled = False
        Me.btnAddProj.Location = New System.Drawing.Point(217, 21)
        Me.btnAddProj.Name = "btnAddProj"
        Me.btnAddProj.Size = New System.Drawing.Size(90, 21)
        Me.btnAddProj.TabIndex = 3
        Me.btnAddProj.Text = "Set Location..."
        Me.btnAddProj.UseVisualStyleBackColor = True
        '
        'btnChngLoc
        '
        Me.btnChngLoc.Enabled = False
        Me.btnChngLoc.Location = New System.Drawing.Point(12, 310)
        Me.btnChngLoc.Name = "btnChngLoc"
        Me.btnChngLoc.Size = New System.Drawing.Size(166, 30)
        Me.btnChngLoc.TabIndex = 5
        Me.btnChngLoc.Text = "Change Project List Location..."
        Me.btnChngLoc.UseVisualStyleBackColor = True
        '
        'dgvProj
        '
        Me.dgvProj.AllowUserToAddRows = False
        Me.dgvProj.AllowUserToDeleteRows = False
        Me.dgvProj.AllowUserToResizeColumns = False
        Me.dgvProj.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        Me.dgvProj.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProj.BackgroundColor = System.Drawing.Color.White
        Me.dgvProj.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvProj.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvProj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProj.ColumnHeadersVisible = False
        Me.dgvProj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.state, Me.ProjName, Me.spacer, Me.ProjLoc})
        Me.dgvProj.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgvProj.GridColor = System.Drawing.Color.White
        Me.dgvProj.Location = New System.Drawing.Point(12, 51)
        Me.dgvProj.Name = "dgvProj"
        Me.dgvProj.RowHeadersVisible = False
        Me.dgvProj.Size = New System.Drawing.Size(295, 210)
        Me.dgvProj.TabIndex = 6
        '
        'state
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = False
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        Me.state.DefaultCellStyle = DataGridViewCellStyle2
        Me.state.Frozen = True
        Me.state.HeaderText = "Column1"
        Me.state.Name = "state"
        Me.state.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.state.Width = 25
        '
        'ProjName
        '
        Me.ProjName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        Me.ProjName.DefaultCellStyle = DataGridViewCellStyle3
        Me.ProjName.HeaderText = "Column2"
        Me.ProjName.Name = "projName"
        Me.ProjName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProjName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ProjName.Width = 5
        '
        'spacer
        '
        Me.spacer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        Me.spacer.DefaultCellStyle = DataGridViewCellStyle4
        Me.spacer.HeaderText = "Column1"
        Me.spacer.Name = "spacer"
        Me.spacer.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.spacer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.spacer.Width = 5
        '
        'ProjLoc
        '
        Me.ProjLoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        Me.ProjLoc.DefaultCellStyle = DataGridViewCellStyle5
        Me.ProjLoc.HeaderText = "Column1"
        Me.ProjLoc.Name = "projLoc"
        Me.ProjLoc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProjLoc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ProjLoc.Width = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 339)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 30)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Close"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmAddRemProj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 377)
        Me.Controls.Add(Me.btnChngLoc)
        Me.Controls.Add(Me.dgvProj)
        Me.Controls.Add(Me.txtAddProj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAddProj)
        Me.Controls.Add(Me.btnRemProj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddRemProj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Add / Remove Project List"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dgvProj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRemProj As System.Windows.Forms.Button
    Friend WithEvents txtAddProj As System.Windows.Forms.TextBox
    Friend WithEvents btnAddProj As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnChngLoc As System.Windows.Forms.Button
    Friend WithEvents dgvProj As System.Windows.Forms.DataGridView
    Friend WithEvents state As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ProjName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spacer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjLoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
