Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabWhite As System.Windows.Forms.TabPage
    Friend WithEvents tabBlack As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tableBlack As System.Windows.Forms.DataGridView
    Friend WithEvents btnBlack As System.Windows.Forms.Button
    Friend WithEvents tabSearch As System.Windows.Forms.TabPage
    Friend WithEvents boxWhite As System.Windows.Forms.CheckBox
    Friend WithEvents boxBlack As System.Windows.Forms.CheckBox
    Friend WithEvents boxDoc As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllAcronymsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllAcronymsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewAcronymToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewAcronymToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tableWhite As System.Windows.Forms.DataGridView
    Friend WithEvents tabProj As System.Windows.Forms.TabPage
    Friend WithEvents tableProject As System.Windows.Forms.DataGridView
    Friend WithEvents btnWhite As System.Windows.Forms.Button
    Friend WithEvents btnProject As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewAcronymToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDefinitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllAcronymsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
End Class
