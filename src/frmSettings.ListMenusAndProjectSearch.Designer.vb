Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents SelectAllDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewAcronymToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDefinitionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllAcronymsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAcronymsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllDefinitionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllDefinitionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddRemProj As System.Windows.Forms.Button
    Friend WithEvents lblProj As System.Windows.Forms.Label
    Friend WithEvents clbProjSearch As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmbProj As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewAcronymToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewAcronymToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDefinitionToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDefinitionToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
End Class
