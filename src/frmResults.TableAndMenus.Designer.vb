Partial Class frmResults
    Inherits System.Windows.Forms.Form

    Friend WithEvents tblResults As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents lblDef As System.Windows.Forms.Label
    Friend WithEvents lblAcr As System.Windows.Forms.Label
    Friend WithEvents lblDoc As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllAcronymsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToDataBaseWhiteListAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToDataBaseBlackListAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToDataBaseClearAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllAcronymsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDefinitionsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllDefinitionsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToDataBaseWhiteListAllToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
