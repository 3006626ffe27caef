Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabWhite = New System.Windows.Forms.TabPage
        Me.btnWLhelp = New System.Windows.Forms.Button
        Me.btnWhite = New System.Windows.Forms.Button
        Me.tableWhite = New System.Windows.Forms.DataGridView
        Me.AddRemW = New System.Windows.Forms.DataGridViewImageColumn
        Me.sortAcronymW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AcronymW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefNumW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefCountW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefinitionW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelW = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewAcronymToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewAcronymToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDefinitionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllDefinitionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllDefinitionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tabBlack = New System.Windows.Forms.TabPage
        Me.btnBLhelp = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewAcronymToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnBlack = New System.Windows.Forms.Button
        Me.tableBlack = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewAcronymToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabSearch = New System.Windows.Forms.TabPage
        Me.btnDAhelp = New System.Windows.Forms.Button
        Me.btnDAok = New System.Windows.Forms.Button
        Me.btnDAcancel = New System.Windows.Forms.Button
        Me.btnDAapply = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnAddRemProj = New System.Windows.Forms.Button
        Me.lblProj = New System.Windows.Forms.Label
        Me.clbProjSearch = New System.Windows.Forms.CheckedListBox
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UncheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.boxDoc = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblWLloc = New System.Windows.Forms.Label
        Me.btnWLloc = New System.Windows.Forms.Button
        Me.boxWhite = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblBLloc = New System.Windows.Forms.Label
        Me.btnBLloc = New System.Windows.Forms.Button
        Me.boxBlack = New System.Windows.Forms.CheckBox
        Me.TabSearch2 = New System.Windows.Forms.TabPage
        Me.btnAChelp = New System.Windows.Forms.Button
        Me.btnACok = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.boxCap = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.boxLowerCase = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.boxPlural = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.boxNumbers = New System.Windows.Forms.CheckBox
        Me.boxConWords = New System.Windows.Forms.CheckBox
        Me.boxChars = New System.Windows.Forms.CheckBox
        Me.btnACcancel = New System.Windows.Forms.Button
        Me.btnACapply = New System.Windows.Forms.Button
        Me.tabBackup = New System.Windows.Forms.TabPage
        Me.btnDBhelp = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.boxAutoBack = New System.Windows.Forms.CheckBox
        Me.btnBackup = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblBackup = New System.Windows.Forms.Label
        Me.btnBackLoc = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDBapply = New System.Windows.Forms.Button
        Me.btnDBcancel = New System.Windows.Forms.Button
        Me.btnDBok = New System.Windows.Forms.Button
        Me.tabProj = New System.Windows.Forms.TabPage
        Me.btnPLhelp = New System.Windows.Forms.Button
        Me.cmbProj = New System.Windows.Forms.ComboBox
        Me.btnProject = New System.Windows.Forms.Button
        Me.tableProject = New System.Windows.Forms.DataGridView
        Me.AddRemP = New System.Windows.Forms.DataGridViewImageColumn
        Me.AcronymP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sortAcronymP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefNumP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefCountP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DefinitionP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelP = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewAcronymToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDefinitionToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllDefinitionsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllDefinitionsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip
        Me.EditToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewAcronymToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDefinitionToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllAcronymsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllAcronymsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllDefinitionsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveAllDefinitionsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tabWeb = New System.Windows.Forms.TabPage
        Me.btnWShelp = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Google = New System.Windows.Forms.RadioButton
        Me.TheFreeDictionary = New System.Windows.Forms.RadioButton
        Me.AcronymFinder = New System.Windows.Forms.RadioButton
        Me.abbreviations = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnWSok = New System.Windows.Forms.Button
        Me.btnWScancel = New System.Windows.Forms.Button
        Me.btnWSapply = New System.Windows.Forms.Button
        Me.Misc = New System.Windows.Forms.TabPage
        Me.btnMapply = New System.Windows.Forms.Button
        Me.btnMcancel = New System.Windows.Forms.Button
        Me.btnMok = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.boxTwoMonitors = New System.Windows.Forms.CheckBox
        Me.tabSkin = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnSkin = New System.Windows.Forms.Button
        Me.cmbSkin = New System.Windows.Forms.ComboBox
        Me.lblSkin = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Button22 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Button23 = New System.Windows.Forms.Button
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MenuStrip5 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MenuStrip6 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn5 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn6 = New System.Windows.Forms.DataGridViewImageColumn
        Me.AddRem = New System.Windows.Forms.DataGridViewImageColumn
        Me.Acronym = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabWhite.SuspendLayout()
        CType(Me.tableWhite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.tabBlack.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.tableBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabSearch.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabSearch2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tabBackup.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabProj.SuspendLayout()
        CType(Me.tableProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.tabWeb.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Misc.SuspendLayout()
        Me.tabSkin.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.MenuStrip4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabWhite
        '
        Me.tabWhite.Controls.Add(Me.btnWLhelp)
        Me.tabWhite.Controls.Add(Me.btnWhite)
        Me.tabWhite.Controls.Add(Me.tableWhite)
        Me.tabWhite.Controls.Add(Me.MenuStrip2)
        Me.tabWhite.Location = New System.Drawing.Point(4, 40)
        Me.tabWhite.Name = "tabWhite"
        Me.tabWhite.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWhite.Size = New System.Drawing.Size(612, 507)
        Me.tabWhite.TabIndex = 2
        Me.tabWhite.Text = "White List"
        Me.tabWhite.UseVisualStyleBackColor = True
        '
        'btnWLhelp
        '
        Me.btnWLhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWLhelp.Image = CType(resources.GetObject("btnWLhelp.Image"), System.Drawing.Image)
        Me.btnWLhelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWLhelp.Location = New System.Drawing.Point(25, 455)
        Me.btnWLhelp.Name = "btnWLhelp"
        Me.btnWLhelp.Size = New System.Drawing.Size(75, 30)
        Me.btnWLhelp.TabIndex = 20
        Me.btnWLhelp.Text = "Help"
        Me.btnWLhelp.UseVisualStyleBackColor = True
        '
        'btnWhite
        '
        Me.btnWhite.Location = New System.Drawing.Point(230, 400)
        Me.btnWhite.Name = "btnWhite"
        Me.btnWhite.Size = New System.Drawing.Size(151, 30)
        Me.btnWhite.TabIndex = 0
        Me.btnWhite.Text = "Display White List"
        Me.btnWhite.UseVisualStyleBackColor = True
        '
        'tableWhite
        '
        Me.tableWhite.AllowUserToAddRows = False
        Me.tableWhite.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tableWhite.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tableWhite.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tableWhite.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AddRemW, Me.sortAcronymW, Me.AcronymW, Me.DefNumW, Me.DefCountW, Me.DefinitionW, Me.SelW})
        Me.tableWhite.ContextMenuStrip = Me.ContextMenuStrip2
        Me.tableWhite.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.tableWhite.Location = New System.Drawing.Point(25, 40)
        Me.tableWhite.Name = "tableWhite"
        Me.tableWhite.RowHeadersVisible = False
        Me.tableWhite.Size = New System.Drawing.Size(562, 335)
        Me.tableWhite.TabIndex = 0
        '
        'AddRemW
        '
        Me.AddRemW.HeaderText = "Add/ Rem"
        Me.AddRemW.Image = CType(resources.GetObject("AddRemW.Image"), System.Drawing.Image)
        Me.AddRemW.Name = "AddRemW"
        Me.AddRemW.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AddRemW.ToolTipText = "Add/Remove Acronyms to/from White List"
        Me.AddRemW.Width = 45
        '
        'sortAcronymW
        '
        Me.sortAcronymW.HeaderText = "sortAcronym"
        Me.sortAcronymW.Name = "sortAcronymW"
        Me.sortAcronymW.Visible = False
        '
        'AcronymW
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcronymW.DefaultCellStyle = DataGridViewCellStyle2
        Me.AcronymW.HeaderText = "Acronym"
        Me.AcronymW.Name = "AcronymW"
        Me.AcronymW.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AcronymW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AcronymW.ToolTipText = "Acronym"
        Me.AcronymW.Width = 136
        '
        'DefNumW
        '
        Me.DefNumW.HeaderText = "Def Num"
        Me.DefNumW.Name = "DefNumW"
        Me.DefNumW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefCountW
        '
        Me.DefCountW.HeaderText = "DefCount"
        Me.DefCountW.Name = "DefCountW"
        Me.DefCountW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefinitionW
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.DefinitionW.DefaultCellStyle = DataGridViewCellStyle3
        Me.DefinitionW.HeaderText = "Definition"
        Me.DefinitionW.Name = "DefinitionW"
        Me.DefinitionW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DefinitionW.ToolTipText = "Acronym's Definition (Meaning)"
        Me.DefinitionW.Width = 302
        '
        'SelW
        '
        Me.SelW.HeaderText = "Sel."
        Me.SelW.Name = "SelW"
        Me.SelW.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SelW.ToolTipText = "Select Definition"
        Me.SelW.Width = 35
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem2, Me.AddNewDefinitionToolStripMenuItem, Me.SelectAllAcronymsToolStripMenuItem2, Me.RemoveAllAcronymsToolStripMenuItem2, Me.SelectAllDefinitionsToolStripMenuItem, Me.RemoveAllDefinitionsToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(181, 136)
        '
        'AddNewAcronymToolStripMenuItem2
        '
        Me.AddNewAcronymToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem2.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem2.Name = "AddNewAcronymToolStripMenuItem2"
        Me.AddNewAcronymToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.AddNewAcronymToolStripMenuItem2.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem
        '
        Me.AddNewDefinitionToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewDefinitionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewDefinitionToolStripMenuItem.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem.Name = "AddNewDefinitionToolStripMenuItem"
        Me.AddNewDefinitionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddNewDefinitionToolStripMenuItem.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem2
        '
        Me.SelectAllAcronymsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem2.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem2.Name = "SelectAllAcronymsToolStripMenuItem2"
        Me.SelectAllAcronymsToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllAcronymsToolStripMenuItem2.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem2
        '
        Me.RemoveAllAcronymsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem2.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem2.Name = "RemoveAllAcronymsToolStripMenuItem2"
        Me.RemoveAllAcronymsToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllAcronymsToolStripMenuItem2.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem
        '
        Me.SelectAllDefinitionsToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllDefinitionsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllDefinitionsToolStripMenuItem.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem.Name = "SelectAllDefinitionsToolStripMenuItem"
        Me.SelectAllDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllDefinitionsToolStripMenuItem.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem
        '
        Me.RemoveAllDefinitionsToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllDefinitionsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllDefinitionsToolStripMenuItem.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem.Name = "RemoveAllDefinitionsToolStripMenuItem"
        Me.RemoveAllDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem.Text = "Remove All Definitions"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem1})
        Me.MenuStrip2.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip2.TabIndex = 1
        Me.MenuStrip2.Text = "MenuStrip2"
        Me.MenuStrip2.Visible = False
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem3, Me.AddNewDefinitionToolStripMenuItem1, Me.SelectAllAcronymsToolStripMenuItem3, Me.RemoveAllAcronymsToolStripMenuItem3, Me.SelectAllDefinitionsToolStripMenuItem1, Me.RemoveAllDefinitionsToolStripMenuItem1})
        Me.EditToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'AddNewAcronymToolStripMenuItem3
        '
        Me.AddNewAcronymToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem3.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem3.Name = "AddNewAcronymToolStripMenuItem3"
        Me.AddNewAcronymToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.AddNewAcronymToolStripMenuItem3.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem1
        '
        Me.AddNewDefinitionToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewDefinitionToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewDefinitionToolStripMenuItem1.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem1.Name = "AddNewDefinitionToolStripMenuItem1"
        Me.AddNewDefinitionToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.AddNewDefinitionToolStripMenuItem1.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem3
        '
        Me.SelectAllAcronymsToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem3.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem3.Name = "SelectAllAcronymsToolStripMenuItem3"
        Me.SelectAllAcronymsToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllAcronymsToolStripMenuItem3.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem3
        '
        Me.RemoveAllAcronymsToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem3.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem3.Name = "RemoveAllAcronymsToolStripMenuItem3"
        Me.RemoveAllAcronymsToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllAcronymsToolStripMenuItem3.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem1
        '
        Me.SelectAllDefinitionsToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllDefinitionsToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllDefinitionsToolStripMenuItem1.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem1.Name = "SelectAllDefinitionsToolStripMenuItem1"
        Me.SelectAllDefinitionsToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllDefinitionsToolStripMenuItem1.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem1
        '
        Me.RemoveAllDefinitionsToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllDefinitionsToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllDefinitionsToolStripMenuItem1.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem1.Name = "RemoveAllDefinitionsToolStripMenuItem1"
        Me.RemoveAllDefinitionsToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem1.Text = "Remove All Definitions"
        '
        'tabBlack
        '
        Me.tabBlack.Controls.Add(Me.btnBLhelp)
        Me.tabBlack.Controls.Add(Me.MenuStrip1)
        Me.tabBlack.Controls.Add(Me.btnBlack)
        Me.tabBlack.Controls.Add(Me.tableBlack)
        Me.tabBlack.Location = New System.Drawing.Point(4, 40)
        Me.tabBlack.Name = "tabBlack"
        Me.tabBlack.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBlack.Size = New System.Drawing.Size(612, 507)
        Me.tabBlack.TabIndex = 1
        Me.tabBlack.Text = "Black List"
        Me.tabBlack.UseVisualStyleBackColor = True
        '
        'btnBLhelp
        '
        Me.btnBLhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnBLhelp.Image = CType(resources.GetObject("btnBLhelp.Image"), System.Drawing.Image)
        Me.btnBLhelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBLhelp.Location = New System.Drawing.Point(42, 461)
        Me.btnBLhelp.Name = "btnBLhelp"
        Me.btnBLhelp.Size = New System.Drawing.Size(75, 30)
        Me.btnBLhelp.TabIndex = 19
        Me.btnBLhelp.Text = "Help"
        Me.btnBLhelp.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem, Me.SelectAllAcronymsToolStripMenuItem1, Me.RemoveAllAcronymsToolStripMenuItem1})
        Me.EditToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'AddNewAcronymToolStripMenuItem
        '
        Me.AddNewAcronymToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem.Name = "AddNewAcronymToolStripMenuItem"
        Me.AddNewAcronymToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AddNewAcronymToolStripMenuItem.Text = "Add New Acronym"
        '
        'SelectAllAcronymsToolStripMenuItem1
        '
        Me.SelectAllAcronymsToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem1.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem1.Name = "SelectAllAcronymsToolStripMenuItem1"
        Me.SelectAllAcronymsToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.SelectAllAcronymsToolStripMenuItem1.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem1
        '
        Me.RemoveAllAcronymsToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem1.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem1.Name = "RemoveAllAcronymsToolStripMenuItem1"
        Me.RemoveAllAcronymsToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.RemoveAllAcronymsToolStripMenuItem1.Text = "Remove All Acronyms"
        '
        'btnBlack
        '
        Me.btnBlack.Location = New System.Drawing.Point(251, 400)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(130, 30)
        Me.btnBlack.TabIndex = 0
        Me.btnBlack.Text = "Display Black List"
        Me.btnBlack.UseVisualStyleBackColor = True
        '
        'tableBlack
        '
        Me.tableBlack.AllowUserToAddRows = False
        Me.tableBlack.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tableBlack.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tableBlack.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.tableBlack.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tableBlack.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AddRem, Me.Acronym})
        Me.tableBlack.ContextMenuStrip = Me.ContextMenuStrip1
        Me.tableBlack.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.tableBlack.Location = New System.Drawing.Point(47, 40)
        Me.tableBlack.Name = "tableBlack"
        Me.tableBlack.RowHeadersVisible = False
        Me.tableBlack.Size = New System.Drawing.Size(517, 335)
        Me.tableBlack.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem1, Me.SelectAllAcronymsToolStripMenuItem, Me.RemoveAllAcronymsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 70)
        '
        'AddNewAcronymToolStripMenuItem1
        '
        Me.AddNewAcronymToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem1.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem1.Name = "AddNewAcronymToolStripMenuItem1"
        Me.AddNewAcronymToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.AddNewAcronymToolStripMenuItem1.Text = "Add New Acronym"
        '
        'SelectAllAcronymsToolStripMenuItem
        '
        Me.SelectAllAcronymsToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem.Name = "SelectAllAcronymsToolStripMenuItem"
        Me.SelectAllAcronymsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SelectAllAcronymsToolStripMenuItem.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem
        '
        Me.RemoveAllAcronymsToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem.Name = "RemoveAllAcronymsToolStripMenuItem"
        Me.RemoveAllAcronymsToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.RemoveAllAcronymsToolStripMenuItem.Text = "Remove All Acronyms"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabSearch)
        Me.TabControl1.Controls.Add(Me.TabSearch2)
        Me.TabControl1.Controls.Add(Me.tabBackup)
        Me.TabControl1.Controls.Add(Me.tabBlack)
        Me.TabControl1.Controls.Add(Me.tabWhite)
        Me.TabControl1.Controls.Add(Me.tabProj)
        Me.TabControl1.Controls.Add(Me.tabWeb)
        Me.TabControl1.Controls.Add(Me.Misc)
        Me.TabControl1.Controls.Add(Me.tabSkin)
        Me.TabControl1.Location = New System.Drawing.Point(-1, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(620, 551)
        Me.TabControl1.TabIndex = 0
        '
        'tabSearch
        '
        Me.tabSearch.Controls.Add(Me.btnDAhelp)
        Me.tabSearch.Controls.Add(Me.btnDAok)
        Me.tabSearch.Controls.Add(Me.btnDAcancel)
        Me.tabSearch.Controls.Add(Me.btnDAapply)
        Me.tabSearch.Controls.Add(Me.GroupBox4)
        Me.tabSearch.Controls.Add(Me.GroupBox3)
        Me.tabSearch.Controls.Add(Me.GroupBox2)
        Me.tabSearch.Controls.Add(Me.GroupBox1)
        Me.tabSearch.Location = New System.Drawing.Point(4, 40)
        Me.tabSearch.Name = "tabSearch"
        Me.tabSearch.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSearch.Size = New System.Drawing.Size(612, 507)
        Me.tabSearch.TabIndex = 0
        Me.tabSearch.Text = "Database associations"
        Me.tabSearch.UseVisualStyleBackColor = True
        '
        'btnDAhelp
        '
        Me.btnDAhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDAhelp.Image = CType(resources.GetObject("btnDAhelp.Image"), System.Drawing.Image)
        Me.btnDAhelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDAhelp.Location = New System.Drawing.Point(15, 467)
        Me.btnDAhelp.Name = "btnDAhelp"
        Me.btnDAhelp.Size = New System.Drawing.Size(75, 30)
        Me.btnDAhelp.TabIndex = 5
        Me.btnDAhelp.Text = "Help"
        Me.btnDAhelp.UseVisualStyleBackColor = True
        '
        'btnDAok
        '
        Me.btnDAok.Location = New System.Drawing.Point(342, 467)
        Me.btnDAok.Name = "btnDAok"
        Me.btnDAok.Size = New System.Drawing.Size(75, 30)
        Me.btnDAok.TabIndex = 18
        Me.btnDAok.Text = "OK"
        Me.btnDAok.UseVisualStyleBackColor = True
        '
        'btnDAcancel
        '
        Me.btnDAcancel.Location = New System.Drawing.Point(522, 467)
        Me.btnDAcancel.Name = "btnDAcancel"
        Me.btnDAcancel.Size = New System.Drawing.Size(75, 30)
        Me.btnDAcancel.TabIndex = 17
        Me.btnDAcancel.Text = "Cancel"
        Me.btnDAcancel.UseVisualStyleBackColor = True
        '
        'btnDAapply
        '
        Me.btnDAapply.Location = New System.Drawing.Point(432, 467)
        Me.btnDAapply.Name = "btnDAapply"
        Me.btnDAapply.Size = New System.Drawing.Size(75, 30)
        Me.btnDAapply.TabIndex = 16
        Me.btnDAapply.Text = "Apply"
        Me.btnDAapply.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnAddRemProj)
        Me.GroupBox4.Controls.Add(Me.lblProj)
        Me.GroupBox4.Controls.Add(Me.clbProjSearch)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 259)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(582, 185)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'btnAddRemProj
        '
        Me.btnAddRemProj.Location = New System.Drawing.Point(434, 141)
        Me.btnAddRemProj.Name = "btnAddRemProj"
        Me.btnAddRemProj.Size = New System.Drawing.Size(127, 30)
        Me.btnAddRemProj.TabIndex = 5
        Me.btnAddRemProj.Text = "Manage Project Lists..."
        Me.btnAddRemProj.UseVisualStyleBackColor = True
        '
        'lblProj
        '
        Me.lblProj.AutoSize = True
        Me.lblProj.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblProj.Location = New System.Drawing.Point(13, 11)
        Me.lblProj.Name = "lblProj"
        Me.lblProj.Size = New System.Drawing.Size(191, 17)
        Me.lblProj.TabIndex = 4
        Me.lblProj.Text = "Search selected Project Lists"
        '
        'clbProjSearch
        '
        Me.clbProjSearch.CheckOnClick = True
        Me.clbProjSearch.ContextMenuStrip = Me.ContextMenuStrip4
        Me.clbProjSearch.FormattingEnabled = True
        Me.clbProjSearch.Location = New System.Drawing.Point(13, 32)
        Me.clbProjSearch.Name = "clbProjSearch"
        Me.clbProjSearch.Size = New System.Drawing.Size(358, 139)
        Me.clbProjSearch.TabIndex = 3
        Me.clbProjSearch.TabStop = False
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckAllToolStripMenuItem, Me.UncheckAllToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(129, 48)
        '
        'CheckAllToolStripMenuItem
        '
        Me.CheckAllToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAllToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAllToolStripMenuItem.Image = CType(resources.GetObject("CheckAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckAllToolStripMenuItem.Name = "CheckAllToolStripMenuItem"
        Me.CheckAllToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CheckAllToolStripMenuItem.Text = "Check All"
        '
        'UncheckAllToolStripMenuItem
        '
        Me.UncheckAllToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.UncheckAllToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UncheckAllToolStripMenuItem.Image = CType(resources.GetObject("UncheckAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UncheckAllToolStripMenuItem.Name = "UncheckAllToolStripMenuItem"
        Me.UncheckAllToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.UncheckAllToolStripMenuItem.Text = "Uncheck All"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.boxDoc)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 214)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(582, 35)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'boxDoc
        '
        Me.boxDoc.AutoSize = True
        Me.boxDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.boxDoc.Location = New System.Drawing.Point(13, 11)
        Me.boxDoc.Name = "boxDoc"
        Me.boxDoc.Size = New System.Drawing.Size(396, 21)
        Me.boxDoc.TabIndex = 2
        Me.boxDoc.Text = "Search the Document for Acronyms Definitions (Meanings)"
        Me.boxDoc.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblWLloc)
        Me.GroupBox2.Controls.Add(Me.btnWLloc)
        Me.GroupBox2.Controls.Add(Me.boxWhite)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(582, 92)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'lblWLloc
        '
        Me.lblWLloc.Location = New System.Drawing.Point(13, 46)
        Me.lblWLloc.MaximumSize = New System.Drawing.Size(492, 40)
        Me.lblWLloc.Name = "lblWLloc"
        Me.lblWLloc.Size = New System.Drawing.Size(492, 40)
        Me.lblWLloc.TabIndex = 12
        Me.lblWLloc.Text = "White List location: "
        '
        'btnWLloc
        '
        Me.btnWLloc.Location = New System.Drawing.Point(476, 13)
        Me.btnWLloc.Name = "btnWLloc"
        Me.btnWLloc.Size = New System.Drawing.Size(85, 30)
        Me.btnWLloc.TabIndex = 7
        Me.btnWLloc.Text = "Set Location..."
        Me.btnWLloc.UseVisualStyleBackColor = True
        '
        'boxWhite
        '
        Me.boxWhite.AutoSize = True
        Me.boxWhite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.boxWhite.Location = New System.Drawing.Point(13, 14)
        Me.boxWhite.Name = "boxWhite"
        Me.boxWhite.Size = New System.Drawing.Size(162, 21)
        Me.boxWhite.TabIndex = 1
        Me.boxWhite.Text = "Search the White List"
        Me.boxWhite.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblBLloc)
        Me.GroupBox1.Controls.Add(Me.btnBLloc)
        Me.GroupBox1.Controls.Add(Me.boxBlack)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(582, 92)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'lblBLloc
        '
        Me.lblBLloc.Location = New System.Drawing.Point(13, 46)
        Me.lblBLloc.MaximumSize = New System.Drawing.Size(492, 40)
        Me.lblBLloc.Name = "lblBLloc"
        Me.lblBLloc.Size = New System.Drawing.Size(492, 40)
        Me.lblBLloc.TabIndex = 11
        Me.lblBLloc.Text = "Black List location: "
        '
        'btnBLloc
        '
        Me.btnBLloc.Location = New System.Drawing.Point(476, 13)
        Me.btnBLloc.Name = "btnBLloc"
        Me.btnBLloc.Size = New System.Drawing.Size(85, 30)
        Me.btnBLloc.TabIndex = 6
        Me.btnBLloc.Text = "Set Location..."
        Me.btnBLloc.UseVisualStyleBackColor = True
        '
        'boxBlack
        '
        Me.boxBlack.AutoSize = True
        Me.boxBlack.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.boxBlack.Location = New System.Drawing.Point(13, 14)
        Me.boxBlack.Name = "boxBlack"
        Me.boxBlack.Size = New System.Drawing.Size(160, 21)
        Me.boxBlack.TabIndex = 0
        Me.boxBlack.Text = "Search the Black List"
        Me.boxBlack.UseVisualStyleBackColor = True
        '
        'TabSearch2
        '
        Me.TabSearch2.Controls.Add(Me.btnAChelp)
        Me.TabSearch2.Controls.Add(Me.btnACok)
        Me.TabSearch2.Controls.Add(Me.GroupBox6)
        Me.TabSearch2.Controls.Add(Me.btnACcancel)
        Me.TabSearch2.Controls.Add(Me.btnACapply)
        Me.TabSearch2.Location = New System.Drawing.Point(4, 40)
        Me.TabSearch2.Name = "TabSearch2"
        Me.TabSearch2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSearch2.Size = New System.Drawing.Size(612, 507)
        Me.TabSearch2.TabIndex = 5
        Me.TabSearch2.Text = "Acronym criteria"
        Me.TabSearch2.UseVisualStyleBackColor = True
        '
        'btnAChelp
        '
        Me.btnAChelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAChelp.Image = CType(resources.GetObject("btnAChelp.Image"), System.Drawing.Image)
        Me.btnAChelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAChelp.Location = New System.Drawing.Point(15, 467)
        Me.btnAChelp.Name = "btnAChelp"
        Me.btnAChelp.Size = New System.Drawing.Size(75, 30)
        Me.btnAChelp.TabIndex = 19
        Me.btnAChelp.Text = "Help"
        Me.btnAChelp.UseVisualStyleBackColor = True
        '
        'btnACok
        '
        Me.btnACok.Location = New System.Drawing.Point(342, 467)
        Me.btnACok.Name = "btnACok"
        Me.btnACok.Size = New System.Drawing.Size(75, 30)
        Me.btnACok.TabIndex = 22
        Me.btnACok.Text = "OK"
        Me.btnACok.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.boxCap)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.boxLowerCase)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.boxPlural)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.boxNumbers)
        Me.GroupBox6.Controls.Add(Me.boxConWords)
        Me.GroupBox6.Controls.Add(Me.boxChars)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(582, 420)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 368)
        Me.Label9.MaximumSize = New System.Drawing.Size(500, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(472, 26)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "(For example: if in the document PC appears as ""personal computer"", in the Result" & _
            "s Table it will be displayed as ""Personal Computer"")"
        '
        'boxCap
        '
        Me.boxCap.AutoSize = True
        Me.boxCap.Location = New System.Drawing.Point(18, 345)
        Me.boxCap.Name = "boxCap"
        Me.boxCap.Size = New System.Drawing.Size(166, 17)
        Me.boxCap.TabIndex = 10
        Me.boxCap.Text = "Capitalize detected definitions"
        Me.boxCap.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(255, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "(For example: VoIP - Voice over Internet Protcol etc.)"
        '
        'boxLowerCase
        '
        Me.boxLowerCase.AutoSize = True
        Me.boxLowerCase.Location = New System.Drawing.Point(18, 219)
        Me.boxLowerCase.Name = "boxLowerCase"
        Me.boxLowerCase.Size = New System.Drawing.Size(194, 17)
        Me.boxLowerCase.TabIndex = 8
        Me.boxLowerCase.Text = "Identify acronyms with ""lower case"""
        Me.boxLowerCase.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "(For example: PCs, ATMs etc.)"
        '
        'boxPlural
        '
        Me.boxPlural.AutoSize = True
        Me.boxPlural.Location = New System.Drawing.Point(18, 156)
        Me.boxPlural.Name = "boxPlural"
        Me.boxPlural.Size = New System.Drawing.Size(136, 17)
        Me.boxPlural.TabIndex = 6
        Me.boxPlural.Text = "Identify plural acronyms"
        Me.boxPlural.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.boxPlural.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 305)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(397, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "(For example: USA – United States of America,  AOG – Aircraft on the Ground, etc" & _
            ".)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "(For example: B2B, RS232 etc.)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(166, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "(For example: NI-CD, AC/DC etc.)"
        '
        'boxNumbers
        '
        Me.boxNumbers.AutoSize = True
        Me.boxNumbers.Location = New System.Drawing.Point(18, 30)
        Me.boxNumbers.Name = "boxNumbers"
        Me.boxNumbers.Size = New System.Drawing.Size(173, 17)
        Me.boxNumbers.TabIndex = 0
        Me.boxNumbers.Text = "Identify acronyms with numbers"
        Me.boxNumbers.UseVisualStyleBackColor = True
        '
        'boxConWords
        '
        Me.boxConWords.AutoSize = True
        Me.boxConWords.Location = New System.Drawing.Point(18, 282)
        Me.boxConWords.Name = "boxConWords"
        Me.boxConWords.Size = New System.Drawing.Size(248, 17)
        Me.boxConWords.TabIndex = 2
        Me.boxConWords.Text = "Identify definitions with prepositions and articles"
        Me.boxConWords.UseVisualStyleBackColor = True
        '
        'boxChars
        '
        Me.boxChars.AutoSize = True
        Me.boxChars.Location = New System.Drawing.Point(18, 93)
        Me.boxChars.Name = "boxChars"
        Me.boxChars.Size = New System.Drawing.Size(232, 17)
        Me.boxChars.TabIndex = 1
        Me.boxChars.Text = "Identify acronyms with  -,  /, \,  && characters"
        Me.boxChars.UseVisualStyleBackColor = True
        '
        'btnACcancel
        '
        Me.btnACcancel.Location = New System.Drawing.Point(522, 467)
        Me.btnACcancel.Name = "btnACcancel"
        Me.btnACcancel.Size = New System.Drawing.Size(75, 30)
        Me.btnACcancel.TabIndex = 21
        Me.btnACcancel.Text = "Cancel"
        Me.btnACcancel.UseVisualStyleBackColor = True
        '
        'btnACapply
        '
        Me.btnACapply.Location = New System.Drawing.Point(432, 467)
        Me.btnACapply.Name = "btnACapply"
        Me.btnACapply.Size = New System.Drawing.Size(75, 30)
        Me.btnACapply.TabIndex = 20
        Me.btnACapply.Text = "Apply"
        Me.btnACapply.UseVisualStyleBackColor = True
        '
        'tabBackup
        '
        Me.tabBackup.Controls.Add(Me.btnDBhelp)
        Me.tabBackup.Controls.Add(Me.GroupBox5)
        Me.tabBackup.Controls.Add(Me.btnDBapply)
        Me.tabBackup.Controls.Add(Me.btnDBcancel)
        Me.tabBackup.Controls.Add(Me.btnDBok)
        Me.tabBackup.Location = New System.Drawing.Point(4, 40)
        Me.tabBackup.Name = "tabBackup"
        Me.tabBackup.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBackup.Size = New System.Drawing.Size(612, 507)
        Me.tabBackup.TabIndex = 4
        Me.tabBackup.Text = "Database Backup"
        Me.tabBackup.UseVisualStyleBackColor = True
        '
        'btnDBhelp
        '
        Me.btnDBhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDBhelp.Image = CType(resources.GetObject("btnDBhelp.Image"), System.Drawing.Image)
        Me.btnDBhelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDBhelp.Location = New System.Drawing.Point(15, 467)
        Me.btnDBhelp.Name = "btnDBhelp"
        Me.btnDBhelp.Size = New System.Drawing.Size(75, 30)
        Me.btnDBhelp.TabIndex = 19
        Me.btnDBhelp.Text = "Help"
        Me.btnDBhelp.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.boxAutoBack)
        Me.GroupBox5.Controls.Add(Me.btnBackup)
        Me.GroupBox5.Controls.Add(Me.lblDate)
        Me.GroupBox5.Controls.Add(Me.lblBackup)
        Me.GroupBox5.Controls.Add(Me.btnBackLoc)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(582, 420)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'boxAutoBack
        '
        Me.boxAutoBack.AutoSize = True
        Me.boxAutoBack.Location = New System.Drawing.Point(22, 28)
        Me.boxAutoBack.Name = "boxAutoBack"
        Me.boxAutoBack.Size = New System.Drawing.Size(127, 17)
        Me.boxAutoBack.TabIndex = 3
        Me.boxAutoBack.Text = "Enable Auto Backup "
        Me.boxAutoBack.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        Me.btnBackup.Location = New System.Drawing.Point(244, 307)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(123, 30)
        Me.btnBackup.TabIndex = 0
        Me.btnBackup.Text = "Backup Database"
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(22, 253)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(79, 13)
        Me.lblDate.TabIndex = 6
        Me.lblDate.Text = "Last Backup:  -"
        '
        'lblBackup
        '
        Me.lblBackup.AutoSize = True
        Me.lblBackup.Location = New System.Drawing.Point(22, 132)
        Me.lblBackup.MaximumSize = New System.Drawing.Size(400, 200)
        Me.lblBackup.Name = "lblBackup"
        Me.lblBackup.Size = New System.Drawing.Size(64, 13)
        Me.lblBackup.TabIndex = 1
        Me.lblBackup.Text = "Not Defined"
        '
        'btnBackLoc
        '
        Me.btnBackLoc.Location = New System.Drawing.Point(244, 98)
        Me.btnBackLoc.Name = "btnBackLoc"
        Me.btnBackLoc.Size = New System.Drawing.Size(165, 30)
        Me.btnBackLoc.TabIndex = 5
        Me.btnBackLoc.Text = "Set Backup folder location..."
        Me.btnBackLoc.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Backup folder location:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(407, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "(An automatic backup is performed before the ElreFen application is close" & _
            "d)"
        '
        'btnDBapply
        '
        Me.btnDBapply.Location = New System.Drawing.Point(432, 467)
        Me.btnDBapply.Name = "btnDBapply"
        Me.btnDBapply.Size = New System.Drawing.Size(75, 30)
        Me.btnDBapply.TabIndex = 20
        Me.btnDBapply.Text = "Apply"
        Me.btnDBapply.UseVisualStyleBackColor = True
        '
        'btnDBcancel
        '
        Me.btnDBcancel.Location = New System.Drawing.Point(522, 467)
        Me.btnDBcancel.Name = "btnDBcancel"
        Me.btnDBcancel.Size = New System.Drawing.Size(75, 30)
        Me.btnDBcancel.TabIndex = 21
        Me.btnDBcancel.Text = "Cancel"
        Me.btnDBcancel.UseVisualStyleBackColor = True
        '
        'btnDBok
        '
        Me.btnDBok.Location = New System.Drawing.Point(342, 467)
        Me.btnDBok.Name = "btnDBok"
        Me.btnDBok.Size = New System.Drawing.Size(75, 30)
        Me.btnDBok.TabIndex = 22
        Me.btnDBok.Text = "OK"
        Me.btnDBok.UseVisualStyleBackColor = True
        '
        'tabProj
        '
        Me.tabProj.Controls.Add(Me.btnPLhelp)
        Me.tabProj.Controls.Add(Me.cmbProj)
        Me.tabProj.Controls.Add(Me.btnProject)
        Me.tabProj.Controls.Add(Me.tableProject)
        Me.tabProj.Controls.Add(Me.MenuStrip3)
        Me.tabProj.Location = New System.Drawing.Point(4, 40)
        Me.tabProj.Name = "tabProj"
        Me.tabProj.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProj.Size = New System.Drawing.Size(612, 507)
        Me.tabProj.TabIndex = 3
        Me.tabProj.Text = "Project Lists"
        Me.tabProj.UseVisualStyleBackColor = True
        '
        'btnPLhelp
        '
        Me.btnPLhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnPLhelp.Image = CType(resources.GetObject("btnPLhelp.Image"), System.Drawing.Image)
        Me.btnPLhelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPLhelp.Location = New System.Drawing.Point(25, 455)
        Me.btnPLhelp.Name = "btnPLhelp"
        Me.btnPLhelp.Size = New System.Drawing.Size(75, 30)
        Me.btnPLhelp.TabIndex = 21
        Me.btnPLhelp.Text = "Help"
        Me.btnPLhelp.UseVisualStyleBackColor = True
        '
        'cmbProj
        '
        Me.cmbProj.Location = New System.Drawing.Point(25, 400)
        Me.cmbProj.Name = "cmbProj"
        Me.cmbProj.Size = New System.Drawing.Size(113, 21)
        Me.cmbProj.TabIndex = 1
        Me.cmbProj.Text = "Select Project List"
        '
        'btnProject
        '
        Me.btnProject.Location = New System.Drawing.Point(230, 400)
        Me.btnProject.Name = "btnProject"
        Me.btnProject.Size = New System.Drawing.Size(151, 30)
        Me.btnProject.TabIndex = 0
        Me.btnProject.Text = "Display Project List"
        Me.btnProject.UseVisualStyleBackColor = True
        '
        'tableProject
        '
        Me.tableProject.AllowUserToAddRows = False
        Me.tableProject.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tableProject.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.tableProject.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tableProject.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AddRemP, Me.AcronymP, Me.sortAcronymP, Me.DefNumP, Me.DefCountP, Me.DefinitionP, Me.SelP})
        Me.tableProject.ContextMenuStrip = Me.ContextMenuStrip3
        Me.tableProject.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.tableProject.Location = New System.Drawing.Point(25, 40)
        Me.tableProject.Name = "tableProject"
        Me.tableProject.RowHeadersVisible = False
        Me.tableProject.Size = New System.Drawing.Size(562, 335)
        Me.tableProject.TabIndex = 0
        '
        'AddRemP
        '
        Me.AddRemP.HeaderText = "Add/ Rem"
        Me.AddRemP.Image = My.Resources.Resources.blank
        Me.AddRemP.Name = "AddRemP"
        Me.AddRemP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AddRemP.ToolTipText = "Add/Remove Acronyms to/from Project List"
        Me.AddRemP.Width = 45
        '
        'AcronymP
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcronymP.DefaultCellStyle = DataGridViewCellStyle8
        Me.AcronymP.HeaderText = "Acronym"
        Me.AcronymP.Name = "AcronymP"
        Me.AcronymP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AcronymP.ToolTipText = "Acronym"
        Me.AcronymP.Width = 136
        '
        'sortAcronymP
        '
        Me.sortAcronymP.HeaderText = "sortAcornym"
        Me.sortAcronymP.Name = "sortAcronymP"
        Me.sortAcronymP.Visible = False
        '
        'DefNumP
        '
        Me.DefNumP.HeaderText = "Def Num"
        Me.DefNumP.Name = "DefNumP"
        Me.DefNumP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefCountP
        '
        Me.DefCountP.HeaderText = "Def Count"
        Me.DefCountP.Name = "DefCountP"
        Me.DefCountP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefinitionP
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.DefinitionP.DefaultCellStyle = DataGridViewCellStyle9
        Me.DefinitionP.HeaderText = "Definition"
        Me.DefinitionP.Name = "DefinitionP"
        Me.DefinitionP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DefinitionP.ToolTipText = "Acronym's Definition (Meaning)"
        Me.DefinitionP.Width = 302
        '
        'SelP
        '
        Me.SelP.HeaderText = "Sel."
        Me.SelP.Name = "SelP"
        Me.SelP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SelP.ToolTipText = "Select Definition"
        Me.SelP.Width = 35
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem5, Me.AddNewDefinitionToolStripMenuItem3, Me.SelectAllAcronymsToolStripMenuItem5, Me.RemoveAllAcronymsToolStripMenuItem5, Me.SelectAllDefinitionsToolStripMenuItem3, Me.RemoveAllDefinitionsToolStripMenuItem3})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(181, 136)
        '
        'AddNewAcronymToolStripMenuItem5
        '
        Me.AddNewAcronymToolStripMenuItem5.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem5.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem5.Name = "AddNewAcronymToolStripMenuItem5"
        Me.AddNewAcronymToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.AddNewAcronymToolStripMenuItem5.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem3
        '
        Me.AddNewDefinitionToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewDefinitionToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewDefinitionToolStripMenuItem3.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem3.Name = "AddNewDefinitionToolStripMenuItem3"
        Me.AddNewDefinitionToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.AddNewDefinitionToolStripMenuItem3.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem5
        '
        Me.SelectAllAcronymsToolStripMenuItem5.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem5.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem5.Name = "SelectAllAcronymsToolStripMenuItem5"
        Me.SelectAllAcronymsToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllAcronymsToolStripMenuItem5.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem5
        '
        Me.RemoveAllAcronymsToolStripMenuItem5.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem5.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem5.Name = "RemoveAllAcronymsToolStripMenuItem5"
        Me.RemoveAllAcronymsToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllAcronymsToolStripMenuItem5.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem3
        '
        Me.SelectAllDefinitionsToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllDefinitionsToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllDefinitionsToolStripMenuItem3.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem3.Name = "SelectAllDefinitionsToolStripMenuItem3"
        Me.SelectAllDefinitionsToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllDefinitionsToolStripMenuItem3.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem3
        '
        Me.RemoveAllDefinitionsToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllDefinitionsToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllDefinitionsToolStripMenuItem3.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem3.Name = "RemoveAllDefinitionsToolStripMenuItem3"
        Me.RemoveAllDefinitionsToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem3.Text = "Remove All Definitions"
        '
        'MenuStrip3
        '
        Me.MenuStrip3.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem2})
        Me.MenuStrip3.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip3.TabIndex = 2
        Me.MenuStrip3.Text = "MenuStrip3"
        Me.MenuStrip3.Visible = False
        '
        'EditToolStripMenuItem2
        '
        Me.EditToolStripMenuItem2.BackColor = System.Drawing.Color.Transparent
        Me.EditToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewAcronymToolStripMenuItem4, Me.AddNewDefinitionToolStripMenuItem2, Me.SelectAllAcronymsToolStripMenuItem4, Me.RemoveAllAcronymsToolStripMenuItem4, Me.SelectAllDefinitionsToolStripMenuItem2, Me.RemoveAllDefinitionsToolStripMenuItem2})
        Me.EditToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditToolStripMenuItem2.Name = "EditToolStripMenuItem2"
        Me.EditToolStripMenuItem2.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem2.Text = "Edit"
        '
        'AddNewAcronymToolStripMenuItem4
        '
        Me.AddNewAcronymToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewAcronymToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewAcronymToolStripMenuItem4.Image = CType(resources.GetObject("AddNewAcronymToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.AddNewAcronymToolStripMenuItem4.Name = "AddNewAcronymToolStripMenuItem4"
        Me.AddNewAcronymToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.AddNewAcronymToolStripMenuItem4.Text = "Add New Acronym"
        '
        'AddNewDefinitionToolStripMenuItem2
        '
        Me.AddNewDefinitionToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.AddNewDefinitionToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddNewDefinitionToolStripMenuItem2.Image = CType(resources.GetObject("AddNewDefinitionToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AddNewDefinitionToolStripMenuItem2.Name = "AddNewDefinitionToolStripMenuItem2"
        Me.AddNewDefinitionToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.AddNewDefinitionToolStripMenuItem2.Text = "Add New Definition"
        '
        'SelectAllAcronymsToolStripMenuItem4
        '
        Me.SelectAllAcronymsToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllAcronymsToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllAcronymsToolStripMenuItem4.Image = CType(resources.GetObject("SelectAllAcronymsToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.SelectAllAcronymsToolStripMenuItem4.Name = "SelectAllAcronymsToolStripMenuItem4"
        Me.SelectAllAcronymsToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllAcronymsToolStripMenuItem4.Text = "Select All Acronyms"
        '
        'RemoveAllAcronymsToolStripMenuItem4
        '
        Me.RemoveAllAcronymsToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllAcronymsToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllAcronymsToolStripMenuItem4.Image = CType(resources.GetObject("RemoveAllAcronymsToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.RemoveAllAcronymsToolStripMenuItem4.Name = "RemoveAllAcronymsToolStripMenuItem4"
        Me.RemoveAllAcronymsToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllAcronymsToolStripMenuItem4.Text = "Remove All Acronyms"
        '
        'SelectAllDefinitionsToolStripMenuItem2
        '
        Me.SelectAllDefinitionsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllDefinitionsToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllDefinitionsToolStripMenuItem2.Image = CType(resources.GetObject("SelectAllDefinitionsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SelectAllDefinitionsToolStripMenuItem2.Name = "SelectAllDefinitionsToolStripMenuItem2"
        Me.SelectAllDefinitionsToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.SelectAllDefinitionsToolStripMenuItem2.Text = "Select All Definitions"
        '
        'RemoveAllDefinitionsToolStripMenuItem2
        '
        Me.RemoveAllDefinitionsToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.RemoveAllDefinitionsToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemoveAllDefinitionsToolStripMenuItem2.Image = CType(resources.GetObject("RemoveAllDefinitionsToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.RemoveAllDefinitionsToolStripMenuItem2.Name = "RemoveAllDefinitionsToolStripMenuItem2"
        Me.RemoveAllDefinitionsToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.RemoveAllDefinitionsToolStripMenuItem2.Text = "Remove All Definitions"
        '
        'tabWeb
        '
        Me.tabWeb.Controls.Add(Me.btnWShelp)
        Me.tabWeb.Controls.Add(Me.GroupBox8)
        Me.tabWeb.Controls.Add(Me.btnWSok)
        Me.tabWeb.Controls.Add(Me.btnWScancel)
        Me.tabWeb.Controls.Add(Me.btnWSapply)
        Me.tabWeb.Location = New System.Drawing.Point(4, 40)
        Me.tabWeb.Name = "tabWeb"
        Me.tabWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWeb.Size = New System.Drawing.Size(612, 507)
        Me.tabWeb.TabIndex = 7
        Me.tabWeb.Text = "WEB Search"
        Me.tabWeb.UseVisualStyleBackColor = True
        '
        'btnWShelp
        '
        Me.btnWShelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWShelp.Image = CType(resources.GetObject("btnWShelp.Image"), System.Drawing.Image)
        Me.btnWShelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWShelp.Location = New System.Drawing.Point(15, 467)
        Me.btnWShelp.Name = "btnWShelp"
        Me.btnWShelp.Size = New System.Drawing.Size(75, 30)
        Me.btnWShelp.TabIndex = 23
        Me.btnWShelp.Text = "Help"
        Me.btnWShelp.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Google)
        Me.GroupBox8.Controls.Add(Me.TheFreeDictionary)
        Me.GroupBox8.Controls.Add(Me.AcronymFinder)
        Me.GroupBox8.Controls.Add(Me.abbreviations)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(80, 80)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(452, 230)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'Google
        '
        Me.Google.AutoSize = True
        Me.Google.Location = New System.Drawing.Point(20, 188)
        Me.Google.Name = "Google"
        Me.Google.Size = New System.Drawing.Size(134, 17)
        Me.Google.TabIndex = 4
        Me.Google.TabStop = True
        Me.Google.Text = "Google Custom Search"
        Me.Google.UseVisualStyleBackColor = True
        '
        'TheFreeDictionary
        '
        Me.TheFreeDictionary.AutoSize = True
        Me.TheFreeDictionary.Location = New System.Drawing.Point(20, 148)
        Me.TheFreeDictionary.Name = "TheFreeDictionary"
        Me.TheFreeDictionary.Size = New System.Drawing.Size(135, 17)
        Me.TheFreeDictionary.TabIndex = 3
        Me.TheFreeDictionary.TabStop = True
        Me.TheFreeDictionary.Text = "TheFreeDictionary.com"
        Me.TheFreeDictionary.UseVisualStyleBackColor = True
        '
        'AcronymFinder
        '
        Me.AcronymFinder.AutoSize = True
        Me.AcronymFinder.Location = New System.Drawing.Point(20, 108)
        Me.AcronymFinder.Name = "AcronymFinder"
        Me.AcronymFinder.Size = New System.Drawing.Size(118, 17)
        Me.AcronymFinder.TabIndex = 2
        Me.AcronymFinder.TabStop = True
        Me.AcronymFinder.Text = "AcronymFinder.com"
        Me.AcronymFinder.UseVisualStyleBackColor = True
        '
        'abbreviations
        '
        Me.abbreviations.AutoSize = True
        Me.abbreviations.Location = New System.Drawing.Point(20, 68)
        Me.abbreviations.Name = "abbreviations"
        Me.abbreviations.Size = New System.Drawing.Size(112, 17)
        Me.abbreviations.TabIndex = 1
        Me.abbreviations.Text = "Abbreviations.com"
        Me.abbreviations.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(242, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Select acronyms and abbreviations search engine"
        '
        'btnWSok
        '
        Me.btnWSok.Location = New System.Drawing.Point(342, 467)
        Me.btnWSok.Name = "btnWSok"
        Me.btnWSok.Size = New System.Drawing.Size(75, 30)
        Me.btnWSok.TabIndex = 26
        Me.btnWSok.Text = "OK"
        Me.btnWSok.UseVisualStyleBackColor = True
        '
        'btnWScancel
        '
        Me.btnWScancel.Location = New System.Drawing.Point(522, 467)
        Me.btnWScancel.Name = "btnWScancel"
        Me.btnWScancel.Size = New System.Drawing.Size(75, 30)
        Me.btnWScancel.TabIndex = 25
        Me.btnWScancel.Text = "Cancel"
        Me.btnWScancel.UseVisualStyleBackColor = True
        '
        'btnWSapply
        '
        Me.btnWSapply.Location = New System.Drawing.Point(432, 467)
        Me.btnWSapply.Name = "btnWSapply"
        Me.btnWSapply.Size = New System.Drawing.Size(75, 30)
        Me.btnWSapply.TabIndex = 24
        Me.btnWSapply.Text = "Apply"
        Me.btnWSapply.UseVisualStyleBackColor = True
        '
        'Misc
        '
        Me.Misc.Controls.Add(Me.btnMapply)
        Me.Misc.Controls.Add(Me.btnMcancel)
        Me.Misc.Controls.Add(Me.btnMok)
        Me.Misc.Controls.Add(Me.Label31)
        Me.Misc.Controls.Add(Me.boxTwoMonitors)
        Me.Misc.Location = New System.Drawing.Point(4, 40)
        Me.Misc.Name = "Misc"
        Me.Misc.Padding = New System.Windows.Forms.Padding(3)
        Me.Misc.Size = New System.Drawing.Size(612, 507)
        Me.Misc.TabIndex = 8
        Me.Misc.Text = "Misc."
        Me.Misc.UseVisualStyleBackColor = True
        '
        'btnMapply
        '
        Me.btnMapply.Enabled = False
        Me.btnMapply.Location = New System.Drawing.Point(432, 467)
        Me.btnMapply.Name = "btnMapply"
        Me.btnMapply.Size = New System.Drawing.Size(75, 30)
        Me.btnMapply.TabIndex = 5
        Me.btnMapply.Text = "Apply"
        Me.btnMapply.UseVisualStyleBackColor = True
        '
        'btnMcancel
        '
        Me.btnMcancel.Location = New System.Drawing.Point(522, 467)
        Me.btnMcancel.Name = "btnMcancel"
        Me.btnMcancel.Size = New System.Drawing.Size(75, 30)
        Me.btnMcancel.TabIndex = 4
        Me.btnMcancel.Text = "Cancel"
        Me.btnMcancel.UseVisualStyleBackColor = True
        '
        'btnMok
        '
        Me.btnMok.Location = New System.Drawing.Point(342, 467)
        Me.btnMok.Name = "btnMok"
        Me.btnMok.Size = New System.Drawing.Size(75, 30)
        Me.btnMok.TabIndex = 3
        Me.btnMok.Text = "OK"
        Me.btnMok.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(36, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(392, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Don’t minimize AM when clicking ""Find"" icon or ""Highlight"" button in Results tabl" & _
            "e"
        '
        'boxTwoMonitors
        '
        Me.boxTwoMonitors.AutoSize = True
        Me.boxTwoMonitors.Location = New System.Drawing.Point(39, 39)
        Me.boxTwoMonitors.Name = "boxTwoMonitors"
        Me.boxTwoMonitors.Size = New System.Drawing.Size(139, 17)
        Me.boxTwoMonitors.TabIndex = 0
        Me.boxTwoMonitors.Text = "Two Monitors Operation"
        Me.boxTwoMonitors.UseVisualStyleBackColor = True
        '
        'tabSkin
        '
        Me.tabSkin.Controls.Add(Me.GroupBox7)
        Me.tabSkin.Location = New System.Drawing.Point(4, 40)
        Me.tabSkin.Name = "tabSkin"
        Me.tabSkin.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSkin.Size = New System.Drawing.Size(612, 507)
        Me.tabSkin.TabIndex = 6
        Me.tabSkin.Text = "Skin"
        Me.tabSkin.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnSkin)
        Me.GroupBox7.Controls.Add(Me.cmbSkin)
        Me.GroupBox7.Controls.Add(Me.lblSkin)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(582, 420)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'btnSkin
        '
        Me.btnSkin.Location = New System.Drawing.Point(86, 168)
        Me.btnSkin.Name = "btnSkin"
        Me.btnSkin.Size = New System.Drawing.Size(75, 30)
        Me.btnSkin.TabIndex = 3
        Me.btnSkin.Text = "Apply Skin"
        Me.btnSkin.UseVisualStyleBackColor = True
        '
        'cmbSkin
        '
        Me.cmbSkin.DropDownHeight = 206
        Me.cmbSkin.FormattingEnabled = True
        Me.cmbSkin.IntegralHeight = False
        Me.cmbSkin.Items.AddRange(New Object() {"None (default)", "Mac Style", "Cloud", "Deka", "Eclipse", "Gloss", "Glow", "Vista Black", "Zondar"})
        Me.cmbSkin.Location = New System.Drawing.Point(25, 77)
        Me.cmbSkin.Name = "cmbSkin"
        Me.cmbSkin.Size = New System.Drawing.Size(136, 21)
        Me.cmbSkin.TabIndex = 2
        '
        'lblSkin
        '
        Me.lblSkin.AutoSize = True
        Me.lblSkin.Location = New System.Drawing.Point(25, 35)
        Me.lblSkin.Name = "lblSkin"
        Me.lblSkin.Size = New System.Drawing.Size(95, 13)
        Me.lblSkin.TabIndex = 1
        Me.lblSkin.Text = "Please select skin:"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(287, 450)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 30)
        Me.Button6.TabIndex = 22
        Me.Button6.Text = "OK"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.Label11)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Location = New System.Drawing.Point(24, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(522, 419)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 371)
        Me.Label10.MaximumSize = New System.Drawing.Size(500, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(472, 26)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "(For example: if in the document PC appears as ""personal computer"", in the Result" & _
            "s Table it will be displayed as ""Personal Computer"")"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(18, 348)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(166, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Capitalize detected definitions"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 245)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(255, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "(For example: VoIP - Voice over Internet Protcol etc.)"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(18, 222)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(194, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Identify acronyms with ""lower case"""
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "(For example: PCs, ATMs etc.)"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(18, 159)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(136, 17)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Text = "Identify plural acronyms"
        Me.CheckBox3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 308)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(397, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "(For example: USA – United States of America,  AOG – Aircraft on the Ground, etc" & _
            ".)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "(For example: B2B, RS232 etc.)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(166, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "(For example: NI-CD, AC/DC etc.)"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(18, 33)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Identify acronyms with numbers"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(18, 285)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(248, 17)
        Me.CheckBox5.TabIndex = 2
        Me.CheckBox5.Text = "Identify definitions with prepositions and articles"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(18, 96)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(232, 17)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "Identify acronyms with  -,  /, \,  && characters"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(379, 450)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 30)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "Cancel"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(471, 450)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 30)
        Me.Button8.TabIndex = 20
        Me.Button8.Text = "Apply"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(570, 507)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Database associations"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(15, 458)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 30)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "Help"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(290, 461)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 30)
        Me.Button10.TabIndex = 18
        Me.Button10.Text = "OK"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(382, 461)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 30)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "Cancel"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(474, 461)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 30)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "Apply"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button13)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(15, 238)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(534, 185)
        Me.GroupBox10.TabIndex = 15
        Me.GroupBox10.TabStop = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(392, 143)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(127, 30)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Manage Project Lists..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label16.Location = New System.Drawing.Point(13, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(191, 17)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Search selected Project Lists"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.ContextMenuStrip = Me.ContextMenuStrip4
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(13, 32)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(265, 139)
        Me.CheckedListBox1.TabIndex = 3
        Me.CheckedListBox1.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox7)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 199)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(532, 35)
        Me.GroupBox11.TabIndex = 14
        Me.GroupBox11.TabStop = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBox7.Location = New System.Drawing.Point(13, 11)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(396, 21)
        Me.CheckBox7.TabIndex = 2
        Me.CheckBox7.Text = "Search the Document for Acronyms Definitions (Meanings)"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label17)
        Me.GroupBox12.Controls.Add(Me.Button14)
        Me.GroupBox12.Controls.Add(Me.CheckBox8)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 101)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(534, 92)
        Me.GroupBox12.TabIndex = 13
        Me.GroupBox12.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 41)
        Me.Label17.MaximumSize = New System.Drawing.Size(450, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "White List location: "
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(434, 13)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(85, 30)
        Me.Button14.TabIndex = 7
        Me.Button14.Text = "Set Location..."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(13, 14)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(162, 21)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Text = "Search the White List"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.Button15)
        Me.GroupBox13.Controls.Add(Me.CheckBox9)
        Me.GroupBox13.Location = New System.Drawing.Point(15, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(534, 92)
        Me.GroupBox13.TabIndex = 12
        Me.GroupBox13.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(13, 42)
        Me.Label18.MaximumSize = New System.Drawing.Size(450, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(450, 40)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Black List location: "
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(434, 13)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(85, 30)
        Me.Button15.TabIndex = 6
        Me.Button15.Text = "Set Location..."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(13, 14)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(160, 21)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.Text = "Search the Black List"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button16)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.Button18)
        Me.TabPage2.Controls.Add(Me.Button19)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(570, 507)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Acronym criteria"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(24, 450)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 30)
        Me.Button16.TabIndex = 19
        Me.Button16.Text = "Help"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(287, 450)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 30)
        Me.Button17.TabIndex = 22
        Me.Button17.Text = "OK"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label19)
        Me.GroupBox14.Controls.Add(Me.CheckBox10)
        Me.GroupBox14.Controls.Add(Me.Label20)
        Me.GroupBox14.Controls.Add(Me.CheckBox11)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Controls.Add(Me.CheckBox12)
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Controls.Add(Me.Label23)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.CheckBox13)
        Me.GroupBox14.Controls.Add(Me.CheckBox14)
        Me.GroupBox14.Controls.Add(Me.CheckBox15)
        Me.GroupBox14.Location = New System.Drawing.Point(24, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(522, 419)
        Me.GroupBox14.TabIndex = 6
        Me.GroupBox14.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 371)
        Me.Label19.MaximumSize = New System.Drawing.Size(500, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(472, 26)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "(For example: if in the document PC appears as ""personal computer"", in the Result" & _
            "s Table it will be displayed as ""Personal Computer"")"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(18, 348)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(166, 17)
        Me.CheckBox10.TabIndex = 10
        Me.CheckBox10.Text = "Capitalize detected definitions"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 245)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(255, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "(For example: VoIP - Voice over Internet Protcol etc.)"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(18, 222)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(194, 17)
        Me.CheckBox11.TabIndex = 8
        Me.CheckBox11.Text = "Identify acronyms with ""lower case"""
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 182)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "(For example: PCs, ATMs etc.)"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(18, 159)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(136, 17)
        Me.CheckBox12.TabIndex = 6
        Me.CheckBox12.Text = "Identify plural acronyms"
        Me.CheckBox12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 308)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(397, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "(For example: USA – United States of America,  AOG – Aircraft on the Ground, etc" & _
            ".)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(156, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "(For example: B2B, RS232 etc.)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 119)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(166, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "(For example: NI-CD, AC/DC etc.)"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(18, 33)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox13.TabIndex = 0
        Me.CheckBox13.Text = "Identify acronyms with numbers"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(18, 285)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(248, 17)
        Me.CheckBox14.TabIndex = 2
        Me.CheckBox14.Text = "Identify definitions with prepositions and articles"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(18, 96)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(232, 17)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Text = "Identify acronyms with  -,  /, \,  && characters"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(379, 450)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 30)
        Me.Button18.TabIndex = 21
        Me.Button18.Text = "Cancel"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(471, 450)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 30)
        Me.Button19.TabIndex = 20
        Me.Button19.Text = "Apply"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(570, 507)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Database Backup"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox16)
        Me.GroupBox15.Controls.Add(Me.Button20)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.Button21)
        Me.GroupBox15.Controls.Add(Me.Label27)
        Me.GroupBox15.Controls.Add(Me.Label28)
        Me.GroupBox15.Location = New System.Drawing.Point(30, 42)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(504, 372)
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.TabStop = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(22, 28)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox16.TabIndex = 3
        Me.CheckBox16.Text = "Enable Auto Backup "
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(194, 310)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(123, 41)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Backup Database"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 253)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Last Backup:  -"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 132)
        Me.Label26.MaximumSize = New System.Drawing.Size(400, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Not Defined"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(244, 98)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(165, 24)
        Me.Button21.TabIndex = 5
        Me.Button21.Text = "Set Backup folder location..."
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 109)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(116, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Backup folder location:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(321, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "(The automatic backup is performed with each software execution)"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.MenuStrip4)
        Me.TabPage4.Controls.Add(Me.Button22)
        Me.TabPage4.Controls.Add(Me.DataGridView1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 40)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(570, 507)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Black List"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'MenuStrip4
        '
        Me.MenuStrip4.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip4.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip4.TabIndex = 4
        Me.MenuStrip4.Text = "MenuStrip4"
        Me.MenuStrip4.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "Edit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem2.Text = "Add New Acronym"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem3.Text = "Select All Acronyms"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem4.Text = "Remove All Acronyms"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(219, 390)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(127, 40)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Display Black List"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn1})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(42, 39)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(475, 339)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle11.NullValue = CType(resources.GetObject("DataGridViewCellStyle11.NullValue"), Object)
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewImageColumn1.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn1.ToolTipText = "Add/Remove Acronyms to/from Black List"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.HeaderText = "Acronym"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Acronym"
        Me.DataGridViewTextBoxColumn1.Width = 373
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button23)
        Me.TabPage5.Controls.Add(Me.DataGridView2)
        Me.TabPage5.Controls.Add(Me.MenuStrip5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(570, 507)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "White List"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(225, 390)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(127, 40)
        Me.Button23.TabIndex = 0
        Me.Button23.Text = "Display White List"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn2, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn1})
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(25, 43)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(520, 335)
        Me.DataGridView2.TabIndex = 0
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn2.ToolTipText = "Add/Remove Acronyms to/from White List"
        Me.DataGridViewImageColumn2.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "sortAcronym"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn3.HeaderText = "Acronym"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Acronym"
        Me.DataGridViewTextBoxColumn3.Width = 136
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Def Num"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "DefCount"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Acronym's Definition (Meaning)"
        Me.DataGridViewTextBoxColumn6.Width = 302
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Sel."
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn1.ToolTipText = "Select Definition"
        Me.DataGridViewCheckBoxColumn1.Width = 35
        '
        'MenuStrip5
        '
        Me.MenuStrip5.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.MenuStrip5.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip5.Name = "MenuStrip5"
        Me.MenuStrip5.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip5.TabIndex = 1
        Me.MenuStrip5.Text = "MenuStrip5"
        Me.MenuStrip5.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem5.Text = "Edit"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6.Text = "Add New Acronym"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem7.Text = "Add New Definition"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem8.Text = "Select All Acronyms"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem9.Text = "Remove All Acronyms"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem10.Text = "Select All Definitions"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem11.Text = "Remove All Definitions"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ComboBox1)
        Me.TabPage6.Controls.Add(Me.Button24)
        Me.TabPage6.Controls.Add(Me.DataGridView3)
        Me.TabPage6.Controls.Add(Me.MenuStrip6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(570, 507)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Project Lists"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(25, 390)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "Select Project List"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(213, 390)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(127, 40)
        Me.Button24.TabIndex = 0
        Me.Button24.Text = "Display Project List"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn3, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewCheckBoxColumn2})
        Me.DataGridView3.ContextMenuStrip = Me.ContextMenuStrip3
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.Location = New System.Drawing.Point(25, 39)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.Size = New System.Drawing.Size(520, 335)
        Me.DataGridView3.TabIndex = 0
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn3.Image = My.Resources.Resources.blank
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn3.ToolTipText = "Add/Remove Acronyms to/from Project List"
        Me.DataGridViewImageColumn3.Width = 45
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn7.HeaderText = "Acronym"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Acronym"
        Me.DataGridViewTextBoxColumn7.Width = 136
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "sortAcornym"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Def Num"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Def Count"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Acronym's Definition (Meaning)"
        Me.DataGridViewTextBoxColumn11.Width = 302
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Sel."
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn2.ToolTipText = "Select Definition"
        Me.DataGridViewCheckBoxColumn2.Width = 35
        '
        'MenuStrip6
        '
        Me.MenuStrip6.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12})
        Me.MenuStrip6.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip6.Name = "MenuStrip6"
        Me.MenuStrip6.Size = New System.Drawing.Size(564, 24)
        Me.MenuStrip6.TabIndex = 2
        Me.MenuStrip6.Text = "MenuStrip6"
        Me.MenuStrip6.Visible = False
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18})
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem12.Text = "Edit"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem13.Text = "Add New Acronym"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem14.Text = "Add New Definition"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem15.Text = "Select All Acronyms"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem16.Text = "Remove All Acronyms"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem17.Image = CType(resources.GetObject("ToolStripMenuItem17.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem17.Text = "Select All Definitions"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem18.Text = "Remove All Definitions"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox16)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(570, 507)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "WEB Search"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton1)
        Me.GroupBox16.Controls.Add(Me.RadioButton2)
        Me.GroupBox16.Controls.Add(Me.RadioButton3)
        Me.GroupBox16.Controls.Add(Me.RadioButton4)
        Me.GroupBox16.Controls.Add(Me.Label29)
        Me.GroupBox16.Location = New System.Drawing.Point(76, 42)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(413, 229)
        Me.GroupBox16.TabIndex = 0
        Me.GroupBox16.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(23, 181)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(134, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Google Custom Search"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(23, 141)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(135, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "TheFreeDictionary.com"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(23, 96)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(118, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "AcronymFinder.com"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(23, 57)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "Abbreviations.com"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(242, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Select acronyms and abbreviations search engine"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox17)
        Me.TabPage8.Location = New System.Drawing.Point(4, 40)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(570, 507)
        Me.TabPage8.TabIndex = 6
        Me.TabPage8.Text = "Skin"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Button25)
        Me.GroupBox17.Controls.Add(Me.ComboBox2)
        Me.GroupBox17.Controls.Add(Me.Label30)
        Me.GroupBox17.Location = New System.Drawing.Point(35, 14)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(499, 406)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(69, 226)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(95, 32)
        Me.Button25.TabIndex = 3
        Me.Button25.Text = "Apply Skin"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownHeight = 206
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.IntegralHeight = False
        Me.ComboBox2.Items.AddRange(New Object() {"None (default)", "Mac Style", "Cloud", "Deka", "Eclipse", "Gloss", "Glow", "Vista Black", "Zondar"})
        Me.ComboBox2.Location = New System.Drawing.Point(28, 77)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(25, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Please select skin:"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(24, 450)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 30)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Help"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DataGridViewImageColumn4
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle19.NullValue = CType(resources.GetObject("DataGridViewCellStyle19.NullValue"), Object)
        Me.DataGridViewImageColumn4.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewImageColumn4.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn4.Image = CType(resources.GetObject("DataGridViewImageColumn4.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn4.ToolTipText = "Add/Remove Acronyms to/from Black List"
        '
        'DataGridViewImageColumn5
        '
        Me.DataGridViewImageColumn5.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn5.Image = CType(resources.GetObject("DataGridViewImageColumn5.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn5.Name = "DataGridViewImageColumn5"
        Me.DataGridViewImageColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn5.ToolTipText = "Add/Remove Acronyms to/from White List"
        Me.DataGridViewImageColumn5.Width = 45
        '
        'DataGridViewImageColumn6
        '
        Me.DataGridViewImageColumn6.HeaderText = "Add/ Rem"
        Me.DataGridViewImageColumn6.Image = My.Resources.Resources.blank
        Me.DataGridViewImageColumn6.Name = "DataGridViewImageColumn6"
        Me.DataGridViewImageColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn6.ToolTipText = "Add/Remove Acronyms to/from Project List"
        Me.DataGridViewImageColumn6.Width = 45
        '
        'AddRem
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle5.NullValue = CType(resources.GetObject("DataGridViewCellStyle5.NullValue"), Object)
        Me.AddRem.DefaultCellStyle = DataGridViewCellStyle5
        Me.AddRem.HeaderText = "Add/ Rem"
        Me.AddRem.Image = CType(resources.GetObject("AddRem.Image"), System.Drawing.Image)
        Me.AddRem.Name = "AddRem"
        Me.AddRem.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AddRem.ToolTipText = "Add/Remove Acronyms to/from Black List"
        '
        'Acronym
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Acronym.DefaultCellStyle = DataGridViewCellStyle6
        Me.Acronym.HeaderText = "Acronym"
        Me.Acronym.Name = "Acronym"
        Me.Acronym.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Acronym.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Acronym.ToolTipText = "Acronym"
        Me.Acronym.Width = 415
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 551)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen - Settings"
        Me.tabWhite.ResumeLayout(False)
        Me.tabWhite.PerformLayout()
        CType(Me.tableWhite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.tabBlack.ResumeLayout(False)
        Me.tabBlack.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.tableBlack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabSearch.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabSearch2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tabBackup.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabProj.ResumeLayout(False)
        Me.tabProj.PerformLayout()
        CType(Me.tableProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.tabWeb.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Misc.ResumeLayout(False)
        Me.Misc.PerformLayout()
        Me.tabSkin.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip5.ResumeLayout(False)
        Me.MenuStrip5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip6.ResumeLayout(False)
        Me.MenuStrip6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
