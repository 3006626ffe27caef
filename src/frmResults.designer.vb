Partial Class frmResults
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResults))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tblResults = New System.Windows.Forms.DataGridView()
        Me.AddRem = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Acronym = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Definition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Source = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Addtodb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Addtoproj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Find = New System.Windows.Forms.DataGridViewImageColumn()
        Me.SearchWeb = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewAcronymToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewDefinitionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllAcronymsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllAcronymsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseWhiteListAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseBlackListAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblDoc = New System.Windows.Forms.Label()
        Me.lblDef = New System.Windows.Forms.Label()
        Me.lblAcr = New System.Windows.Forms.Label()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewAcronymToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewDefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllAcronymsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllAcronymsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllDefinitionsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllDefinitionsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseWhiteListAllToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseBlackListAllToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToDataBaseClearAllToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchTheWEBToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElreFenHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendFeedbackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForNewVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitWwwElreFencomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PROToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeactivateSWToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutElreFenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LikeUsOnFacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnFacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnTwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TellAFriendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnHL = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.lblTemp = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.tblResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblResults
        '
        Me.tblResults.AllowUserToOrderColumns = True
        Me.tblResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tblResults.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.tblResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tblResults.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.tblResults.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tblResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tblResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblResults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AddRem, Me.Acronym, Me.DefNum, Me.DefCount, Me.Definition, Me.Source, Me.Sel, Me.Addtodb, Me.Addtoproj, Me.Find, Me.SearchWeb})
        Me.tblResults.ContextMenuStrip = Me.ContextMenuStrip1
        Me.tblResults.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.tblResults.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tblResults.Location = New System.Drawing.Point(11, 28)
        Me.tblResults.Name = "tblResults"
        Me.tblResults.RowHeadersWidth = 15
        Me.tblResults.Size = New System.Drawing.Size(764, 320)
        Me.tblResults.TabIndex = 0
        '
        'AddRem
        '
        Me.AddRem.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AddRem.DefaultCellStyle = DataGridViewCellStyle2
        Me.AddRem.HeaderText = "Add/ Rem"
        Me.AddRem.Image = CType(resources.GetObject("AddRem.Image"), System.Drawing.Image)
        Me.AddRem.Name = "AddRem"
        Me.AddRem.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AddRem.ToolTipText = "Add / Remove Acronym"
        Me.AddRem.Width = 45
        '
        'Acronym
        '
        Me.Acronym.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Acronym.DefaultCellStyle = DataGridViewCellStyle4
        Me.Acronym.HeaderText = "Acronym"
        Me.Acronym.Name = "Acronym"
        Me.Acronym.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Acronym.ToolTipText = "Acronym"
        Me.Acronym.Width = 84
        '
        'DefNum
        '
        Me.DefNum.HeaderText = "Def Number"
        Me.DefNum.Name = "DefNum"
        Me.DefNum.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DefCount
        '
        Me.DefCount.HeaderText = "Def Counter"
        Me.DefCount.Name = "DefCount"
        Me.DefCount.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Definition
        '
        Me.Definition.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Definition.DefaultCellStyle = DataGridViewCellStyle5
        Me.Definition.HeaderText = "Definition"
        Me.Definition.Name = "Definition"
        Me.Definition.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Definition.ToolTipText = "Acronym's Definition (Meaning)"
        Me.Definition.Width = 205
        '
        'Source
        '
        Me.Source.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Source.DefaultCellStyle = DataGridViewCellStyle6
        Me.Source.HeaderText = "Sources"
        Me.Source.Name = "Source"
        Me.Source.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Source.ToolTipText = "Definition Sources"
        Me.Source.Width = 115
        '
        'Sel
        '
        Me.Sel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Sel.FalseValue = "0"
        Me.Sel.HeaderText = "Sel."
        Me.Sel.IndeterminateValue = ""
        Me.Sel.Name = "Sel"
        Me.Sel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Sel.ToolTipText = "Select Definition"
        Me.Sel.TrueValue = "1"
        Me.Sel.Width = 35
        '
        'Addtodb
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Addtodb.DefaultCellStyle = DataGridViewCellStyle7
        Me.Addtodb.HeaderText = "Add to Database"
        Me.Addtodb.Name = "Addtodb"
        Me.Addtodb.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Addtodb.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Addtodb.ToolTipText = "Add Acronym to Data Base"
        Me.Addtodb.Width = 90
        '
        'Addtoproj
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Addtoproj.DefaultCellStyle = DataGridViewCellStyle8
        Me.Addtoproj.HeaderText = "Add to Project"
        Me.Addtoproj.Name = "Addtoproj"
        Me.Addtoproj.ReadOnly = True
        Me.Addtoproj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Addtoproj.ToolTipText = "Add Acronym to Project List"
        Me.Addtoproj.Width = 90
        '
        'Find
        '
        Me.Find.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle54.NullValue = CType(resources.GetObject("DataGridViewCellStyle54.NullValue"), Object)
        Me.Find.DefaultCellStyle = DataGridViewCellStyle54
        Me.Find.HeaderText = "Find"
        Me.Find.Image = My.Resources.Resources.blank
        Me.Find.Name = "Find"
        Me.Find.ReadOnly = True
        Me.Find.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Find.ToolTipText = "Find the First Instance of Acronym in the Document"
        Me.Find.Width = 37
        '
        'SearchWeb
        '
        Me.SearchWeb.HeaderText = "Web"
        Me.SearchWeb.Image = My.Resources.Resources.blank
        Me.SearchWeb.Name = "SearchWeb"
        Me.SearchWeb.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SearchWeb.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SearchWeb.ToolTipText = "Find the definition on the WEB"
        Me.SearchWeb.Width = 42
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem1, Me.AddNewDefinitionToolStripMenuItem1, Me.SelectAllAcronymsToolStripMenuItem, Me.RemoveAllAcronymsToolStripMenuItem, Me.SelectAllDefinitionsToolStripMenuItem, Me.RemoveAllDefinitionsToolStripMenuItem, Me.AddToDataBaseWhiteListAllToolStripMenuItem, Me.AddToDataBaseBlackListAllToolStripMenuItem, Me.AddToDataBaseClearAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(224, 202)
        '
        'AddNewAcronymToolStripMenuItem1
        '
        Me.AddNewAcronymToolStripMenuItem1.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem1.Name = "AddNewAcronymToolStripMenuItem1"
        Me.AddNewAcronymToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.AddNewAcronymToolStripMenuItem1.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem1
        '
        Me.AddNewDefinitionToolStripMenuItem1.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem1.Name = "AddNewDefinitionToolStripMenuItem1"
        Me.AddNewDefinitionToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.AddNewDefinitionToolStripMenuItem1.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem
        '
        Me.SelectAllAcronymsToolStripMenuItem.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem.Name = "SelectAllAcronymsToolStripMenuItem"
        Me.SelectAllAcronymsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SelectAllAcronymsToolStripMenuItem.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem
        '
        Me.RemoveAllAcronymsToolStripMenuItem.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem.Name = "RemoveAllAcronymsToolStripMenuItem"
        Me.RemoveAllAcronymsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.RemoveAllAcronymsToolStripMenuItem.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem
        '
        Me.SelectAllDefinitionsToolStripMenuItem.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem.Name = "SelectAllDefinitionsToolStripMenuItem"
        Me.SelectAllDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SelectAllDefinitionsToolStripMenuItem.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem
        '
        Me.RemoveAllDefinitionsToolStripMenuItem.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem.Name = "RemoveAllDefinitionsToolStripMenuItem"
        Me.RemoveAllDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem.Text = "Remove All Definitions"
        '
        'AddToDataBaseWhiteListAllToolStripMenuItem
        '
        Me.AddToDataBaseWhiteListAllToolStripMenuItem.Image = My.Resources.Resources.whitelist
        Me.AddToDataBaseWhiteListAllToolStripMenuItem.Name = "AddToDataBaseWhiteListAllToolStripMenuItem"
        Me.AddToDataBaseWhiteListAllToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseWhiteListAllToolStripMenuItem.Text = "Add to Database: White List All"
        '
        'AddToDataBaseBlackListAllToolStripMenuItem
        '
        Me.AddToDataBaseBlackListAllToolStripMenuItem.Image = CType(resources.GetObject("AddToDataBaseBlackListAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddToDataBaseBlackListAllToolStripMenuItem.Name = "AddToDataBaseBlackListAllToolStripMenuItem"
        Me.AddToDataBaseBlackListAllToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseBlackListAllToolStripMenuItem.Text = "Add to Database: Black List All"
        '
        'AddToDataBaseClearAllToolStripMenuItem
        '
        Me.AddToDataBaseClearAllToolStripMenuItem.Image = CType(resources.GetObject("AddToDataBaseClearAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddToDataBaseClearAllToolStripMenuItem.Name = "AddToDataBaseClearAllToolStripMenuItem"
        Me.AddToDataBaseClearAllToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseClearAllToolStripMenuItem.Text = "Add to Database: Clear All"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lblDoc)
        Me.GroupBox4.Controls.Add(Me.lblDef)
        Me.GroupBox4.Controls.Add(Me.lblAcr)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 404)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(245, 105)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Statistics"
        '
        'lblDoc
        '
        Me.lblDoc.AutoSize = True
        Me.lblDoc.Location = New System.Drawing.Point(10, 21)
        Me.lblDoc.Name = "lblDoc"
        Me.lblDoc.Size = New System.Drawing.Size(39, 13)
        Me.lblDoc.TabIndex = 2
        Me.lblDoc.Text = "Label3"
        '
        'lblDef
        '
        Me.lblDef.AutoSize = True
        Me.lblDef.Location = New System.Drawing.Point(10, 79)
        Me.lblDef.Name = "lblDef"
        Me.lblDef.Size = New System.Drawing.Size(39, 13)
        Me.lblDef.TabIndex = 1
        Me.lblDef.Text = "Label2"
        '
        'lblAcr
        '
        Me.lblAcr.AutoSize = True
        Me.lblAcr.Location = New System.Drawing.Point(10, 50)
        Me.lblAcr.Name = "lblAcr"
        Me.lblAcr.Size = New System.Drawing.Size(39, 13)
        Me.lblAcr.TabIndex = 0
        Me.lblAcr.Text = "Label1"
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(16, 96)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(257, 55)
        Me.btnInsert.TabIndex = 13
        Me.btnInsert.Text = "Continue  >>"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ShareToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(788, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.OpenToolStripMenuItem.Text = "Open saved Acronym List"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaToolStripMenuItem
        '
        Me.SaToolStripMenuItem.Image = CType(resources.GetObject("SaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaToolStripMenuItem.Name = "SaToolStripMenuItem"
        Me.SaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.SaToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SaToolStripMenuItem.Text = "Save As..."
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem, Me.AddNewDefinitionToolStripMenuItem, Me.SelectAllAcronymsToolStripMenuItem2, Me.RemoveAllAcronymsToolStripMenuItem2, Me.SelectAllDefinitionsToolStripMenuItem2, Me.RemoveAllDefinitionsToolStripMenuItem2, Me.AddToDataBaseWhiteListAllToolStripMenuItem2, Me.AddToDataBaseBlackListAllToolStripMenuItem2, Me.AddToDataBaseClearAllToolStripMenuItem2})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'AddNewAcronymToolStripMenuItem
        '
        Me.AddNewAcronymToolStripMenuItem.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem.Name = "AddNewAcronymToolStripMenuItem"
        Me.AddNewAcronymToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AddNewAcronymToolStripMenuItem.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem
        '
        Me.AddNewDefinitionToolStripMenuItem.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem.Name = "AddNewDefinitionToolStripMenuItem"
        Me.AddNewDefinitionToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AddNewDefinitionToolStripMenuItem.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem2
        '
        Me.SelectAllAcronymsToolStripMenuItem2.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem2.Name = "SelectAllAcronymsToolStripMenuItem2"
        Me.SelectAllAcronymsToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.SelectAllAcronymsToolStripMenuItem2.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem2
        '
        Me.RemoveAllAcronymsToolStripMenuItem2.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem2.Name = "RemoveAllAcronymsToolStripMenuItem2"
        Me.RemoveAllAcronymsToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.RemoveAllAcronymsToolStripMenuItem2.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem2
        '
        Me.SelectAllDefinitionsToolStripMenuItem2.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem2.Name = "SelectAllDefinitionsToolStripMenuItem2"
        Me.SelectAllDefinitionsToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.SelectAllDefinitionsToolStripMenuItem2.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem2
        '
        Me.RemoveAllDefinitionsToolStripMenuItem2.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem2.Name = "RemoveAllDefinitionsToolStripMenuItem2"
        Me.RemoveAllDefinitionsToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem2.Text = "Remove All Definitions"
        '
        'AddToDataBaseWhiteListAllToolStripMenuItem2
        '
        Me.AddToDataBaseWhiteListAllToolStripMenuItem2.Image = CType(resources.GetObject("AddToDataBaseWhiteListAllToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AddToDataBaseWhiteListAllToolStripMenuItem2.Name = "AddToDataBaseWhiteListAllToolStripMenuItem2"
        Me.AddToDataBaseWhiteListAllToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseWhiteListAllToolStripMenuItem2.Text = "Add to Database: White List All"
        '
        'AddToDataBaseBlackListAllToolStripMenuItem2
        '
        Me.AddToDataBaseBlackListAllToolStripMenuItem2.Image = CType(resources.GetObject("AddToDataBaseBlackListAllToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AddToDataBaseBlackListAllToolStripMenuItem2.Name = "AddToDataBaseBlackListAllToolStripMenuItem2"
        Me.AddToDataBaseBlackListAllToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseBlackListAllToolStripMenuItem2.Text = "Add to Database: Black List All"
        '
        'AddToDataBaseClearAllToolStripMenuItem2
        '
        Me.AddToDataBaseClearAllToolStripMenuItem2.Image = CType(resources.GetObject("AddToDataBaseClearAllToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AddToDataBaseClearAllToolStripMenuItem2.Name = "AddToDataBaseClearAllToolStripMenuItem2"
        Me.AddToDataBaseClearAllToolStripMenuItem2.Size = New System.Drawing.Size(223, 22)
        Me.AddToDataBaseClearAllToolStripMenuItem2.Text = "Add to Database: Clear All"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupToolStripMenuItem, Me.SearchTheWEBToolStripMenuItem1})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Image = CType(resources.GetObject("BackupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.BackupToolStripMenuItem.Text = "Backup Database"
        '
        'SearchTheWEBToolStripMenuItem1
        '
        Me.SearchTheWEBToolStripMenuItem1.Image = CType(resources.GetObject("SearchTheWEBToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SearchTheWEBToolStripMenuItem1.Name = "SearchTheWEBToolStripMenuItem1"
        Me.SearchTheWEBToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.SearchTheWEBToolStripMenuItem1.Text = "Search the WEB"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElreFenHelpToolStripMenuItem1, Me.SendFeedbackToolStripMenuItem1, Me.CheckForNewVersionToolStripMenuItem, Me.VisitWwwElreFencomToolStripMenuItem1, Me.PROToolStripMenuItem1, Me.DeactivateSWToolStripMenuItem1, Me.AboutElreFenToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ElreFenHelpToolStripMenuItem1
        '
        Me.ElreFenHelpToolStripMenuItem1.Image = CType(resources.GetObject("ElreFenHelpToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ElreFenHelpToolStripMenuItem1.Name = "ElreFenHelpToolStripMenuItem1"
        Me.ElreFenHelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ElreFenHelpToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.ElreFenHelpToolStripMenuItem1.Text = "ElreFen Help"
        '
        'SendFeedbackToolStripMenuItem1
        '
        Me.SendFeedbackToolStripMenuItem1.Image = CType(resources.GetObject("SendFeedbackToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SendFeedbackToolStripMenuItem1.Name = "SendFeedbackToolStripMenuItem1"
        Me.SendFeedbackToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.SendFeedbackToolStripMenuItem1.Text = "Send Feedback"
        '
        'CheckForNewVersionToolStripMenuItem
        '
        Me.CheckForNewVersionToolStripMenuItem.Image = CType(resources.GetObject("CheckForNewVersionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForNewVersionToolStripMenuItem.Name = "CheckForNewVersionToolStripMenuItem"
        Me.CheckForNewVersionToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CheckForNewVersionToolStripMenuItem.Text = "Check for new version"
        '
        'VisitWwwElreFencomToolStripMenuItem1
        '
        Me.VisitWwwElreFencomToolStripMenuItem1.Image = CType(resources.GetObject("VisitWwwElreFencomToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.VisitWwwElreFencomToolStripMenuItem1.Name = "VisitWwwElreFencomToolStripMenuItem1"
        Me.VisitWwwElreFencomToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.VisitWwwElreFencomToolStripMenuItem1.Text = "Visit: www.glossary-tool.example"
        '
        'PROToolStripMenuItem1
        '
        Me.PROToolStripMenuItem1.Image = CType(resources.GetObject("PROToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PROToolStripMenuItem1.Name = "PROToolStripMenuItem1"
        Me.PROToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.PROToolStripMenuItem1.Text = "Upgrade to PRO"
        '
        'DeactivateSWToolStripMenuItem1
        '
        Me.DeactivateSWToolStripMenuItem1.Image = CType(resources.GetObject("DeactivateSWToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DeactivateSWToolStripMenuItem1.Name = "DeactivateSWToolStripMenuItem1"
        Me.DeactivateSWToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.DeactivateSWToolStripMenuItem1.Text = "Deactivate Software"
        '
        'AboutElreFenToolStripMenuItem1
        '
        Me.AboutElreFenToolStripMenuItem1.Image = CType(resources.GetObject("AboutElreFenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AboutElreFenToolStripMenuItem1.Name = "AboutElreFenToolStripMenuItem1"
        Me.AboutElreFenToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.AboutElreFenToolStripMenuItem1.Text = "About ElreFen"
        '
        'ShareToolStripMenuItem
        '
        Me.ShareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LikeUsOnFacebookToolStripMenuItem, Me.FollowUsOnFacebookToolStripMenuItem, Me.FollowUsOnTwitterToolStripMenuItem, Me.FollowUsOnToolStripMenuItem, Me.TellAFriendToolStripMenuItem})
        Me.ShareToolStripMenuItem.Name = "ShareToolStripMenuItem"
        Me.ShareToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ShareToolStripMenuItem.Text = "Share"
        '
        'LikeUsOnFacebookToolStripMenuItem
        '
        Me.LikeUsOnFacebookToolStripMenuItem.Image = CType(resources.GetObject("LikeUsOnFacebookToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LikeUsOnFacebookToolStripMenuItem.Name = "LikeUsOnFacebookToolStripMenuItem"
        Me.LikeUsOnFacebookToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.LikeUsOnFacebookToolStripMenuItem.Text = "Like us on Facebook"
        '
        'FollowUsOnFacebookToolStripMenuItem
        '
        Me.FollowUsOnFacebookToolStripMenuItem.Image = CType(resources.GetObject("FollowUsOnFacebookToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FollowUsOnFacebookToolStripMenuItem.Name = "FollowUsOnFacebookToolStripMenuItem"
        Me.FollowUsOnFacebookToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FollowUsOnFacebookToolStripMenuItem.Text = "Follow us on Facebook"
        '
        'FollowUsOnTwitterToolStripMenuItem
        '
        Me.FollowUsOnTwitterToolStripMenuItem.Image = CType(resources.GetObject("FollowUsOnTwitterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FollowUsOnTwitterToolStripMenuItem.Name = "FollowUsOnTwitterToolStripMenuItem"
        Me.FollowUsOnTwitterToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FollowUsOnTwitterToolStripMenuItem.Text = "Follow us on Twitter"
        '
        'FollowUsOnToolStripMenuItem
        '
        Me.FollowUsOnToolStripMenuItem.Image = CType(resources.GetObject("FollowUsOnToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FollowUsOnToolStripMenuItem.Name = "FollowUsOnToolStripMenuItem"
        Me.FollowUsOnToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FollowUsOnToolStripMenuItem.Text = "Follow us on Google +"
        '
        'TellAFriendToolStripMenuItem
        '
        Me.TellAFriendToolStripMenuItem.Image = CType(resources.GetObject("TellAFriendToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TellAFriendToolStripMenuItem.Name = "TellAFriendToolStripMenuItem"
        Me.TellAFriendToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.TellAFriendToolStripMenuItem.Text = "Tell a Friend"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(273, 17)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Insert Table of Acronyms at the end of the document"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(10, 64)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(272, 17)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "Insert Table of Acronyms at the cursor insertion point"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 40)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(188, 17)
        Me.RadioButton3.TabIndex = 10
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Don't Insert the Table of Acronyms"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.btnInsert)
        Me.GroupBox3.Location = New System.Drawing.Point(490, 352)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(286, 157)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        '
        'btnHL
        '
        Me.btnHL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnHL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHL.Location = New System.Drawing.Point(303, 454)
        Me.btnHL.Name = "btnHL"
        Me.btnHL.Size = New System.Drawing.Size(141, 55)
        Me.btnHL.TabIndex = 16
        Me.btnHL.Text = "Highlight first instance of selected acronyms"
        Me.btnHL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnHL.UseVisualStyleBackColor = True
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewImageColumn1.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn1.ToolTipText = "Add / Remove Acronym"
        Me.DataGridViewImageColumn1.Width = 45
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle55.NullValue = CType(resources.GetObject("DataGridViewCellStyle55.NullValue"), Object)
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewImageColumn2.HeaderText = "Find"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.blank
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.ToolTipText = "Find First Instance of Acronym in the Document"
        Me.DataGridViewImageColumn2.Width = 37
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = "Web"
        Me.DataGridViewImageColumn3.Image = My.Resources.Resources.blank
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn3.ToolTipText = "Find the definition on the WEB"
        Me.DataGridViewImageColumn3.Width = 42
        '
        'lblTemp
        '
        Me.lblTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Location = New System.Drawing.Point(13, 368)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(39, 13)
        Me.lblTemp.TabIndex = 17
        Me.lblTemp.Text = "Label1"
        Me.lblTemp.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 516)
        Me.Controls.Add(Me.lblTemp)
        Me.Controls.Add(Me.btnHL)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.tblResults)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(720, 400)
        Me.Name = "frmResults"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen - Search Results"
        CType(Me.tblResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
