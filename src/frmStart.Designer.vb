<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmStart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.stsStrip = New System.Windows.Forms.StatusStrip()
        Me.sbr1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.sbr2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblAnalyze = New System.Windows.Forms.Label()
        Me.lblDoc = New System.Windows.Forms.Label()
        Me.btnAnalyze = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSavedFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchTheWEBToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElreFenHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendFeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForNewVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitWwwElreFencomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeactivateSWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutElreFenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LikeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnFacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnTwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowUsOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TellAFriendToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.stsStrip.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stsStrip
        '
        Me.stsStrip.AutoSize = False
        Me.stsStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbr1, Me.sbr2})
        Me.stsStrip.Location = New System.Drawing.Point(0, 78)
        Me.stsStrip.Name = "stsStrip"
        Me.stsStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.stsStrip.Size = New System.Drawing.Size(274, 20)
        Me.stsStrip.SizingGrip = False
        Me.stsStrip.TabIndex = 2
        Me.stsStrip.Text = "StatusStrip1"
        Me.stsStrip.Visible = False
        '
        'sbr1
        '
        Me.sbr1.AutoSize = False
        Me.sbr1.Name = "sbr1"
        Me.sbr1.Size = New System.Drawing.Size(232, 14)
        '
        'sbr2
        '
        Me.sbr2.AutoSize = False
        Me.sbr2.Name = "sbr2"
        Me.sbr2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.sbr2.Size = New System.Drawing.Size(42, 15)
        '
        'lblAnalyze
        '
        Me.lblAnalyze.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAnalyze.AutoSize = True
        Me.lblAnalyze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAnalyze.Location = New System.Drawing.Point(72, 9)
        Me.lblAnalyze.MaximumSize = New System.Drawing.Size(130, 0)
        Me.lblAnalyze.MinimumSize = New System.Drawing.Size(130, 0)
        Me.lblAnalyze.Name = "lblAnalyze"
        Me.lblAnalyze.Size = New System.Drawing.Size(130, 16)
        Me.lblAnalyze.TabIndex = 3
        Me.lblAnalyze.Text = "Analyzing Document"
        Me.lblAnalyze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAnalyze.Visible = False
        '
        'lblDoc
        '
        Me.lblDoc.Location = New System.Drawing.Point(10, 39)
        Me.lblDoc.Name = "lblDoc"
        Me.lblDoc.Size = New System.Drawing.Size(254, 13)
        Me.lblDoc.TabIndex = 4
        Me.lblDoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDoc.Visible = False
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Location = New System.Drawing.Point(75, 46)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(130, 34)
        Me.btnAnalyze.TabIndex = 0
        Me.btnAnalyze.Text = "Analyze the Document"
        Me.btnAnalyze.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ShareToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(274, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSavedFileToolStripMenuItem})
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.OpenToolStripMenuItem.Text = "File"
        '
        'OpenSavedFileToolStripMenuItem
        '
        Me.OpenSavedFileToolStripMenuItem.Image = CType(resources.GetObject("OpenSavedFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenSavedFileToolStripMenuItem.Name = "OpenSavedFileToolStripMenuItem"
        Me.OpenSavedFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenSavedFileToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.OpenSavedFileToolStripMenuItem.Text = "Open saved Acronym List"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem1, Me.BackupDatabaseToolStripMenuItem, Me.SearchTheWEBToolStripMenuItem1})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.Image = CType(resources.GetObject("SettingsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.SettingsToolStripMenuItem1.Text = "Settings"
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Image = CType(resources.GetObject("BackupDatabaseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.BackupDatabaseToolStripMenuItem.Text = "Backup Database"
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
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElreFenHelpToolStripMenuItem, Me.SendFeedbackToolStripMenuItem, Me.CheckForNewVersionToolStripMenuItem, Me.VisitWwwElreFencomToolStripMenuItem, Me.PROToolStripMenuItem, Me.DeactivateSWToolStripMenuItem, Me.AboutElreFenToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ElreFenHelpToolStripMenuItem
        '
        Me.ElreFenHelpToolStripMenuItem.Image = CType(resources.GetObject("ElreFenHelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ElreFenHelpToolStripMenuItem.Name = "ElreFenHelpToolStripMenuItem"
        Me.ElreFenHelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ElreFenHelpToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.ElreFenHelpToolStripMenuItem.Text = "ElreFen Help"
        '
        'SendFeedbackToolStripMenuItem
        '
        Me.SendFeedbackToolStripMenuItem.Image = CType(resources.GetObject("SendFeedbackToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SendFeedbackToolStripMenuItem.Name = "SendFeedbackToolStripMenuItem"
        Me.SendFeedbackToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.SendFeedbackToolStripMenuItem.Text = "Send Feedback"
        '
        'CheckForNewVersionToolStripMenuItem
        '
        Me.CheckForNewVersionToolStripMenuItem.Image = CType(resources.GetObject("CheckForNewVersionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForNewVersionToolStripMenuItem.Name = "CheckForNewVersionToolStripMenuItem"
        Me.CheckForNewVersionToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CheckForNewVersionToolStripMenuItem.Text = "Check for new version"
        '
        'VisitWwwElreFencomToolStripMenuItem
        '
        Me.VisitWwwElreFencomToolStripMenuItem.Image = CType(resources.GetObject("VisitWwwElreFencomToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitWwwElreFencomToolStripMenuItem.Name = "VisitWwwElreFencomToolStripMenuItem"
        Me.VisitWwwElreFencomToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.VisitWwwElreFencomToolStripMenuItem.Text = "Visit: www.product-site.example"
        '
        'PROToolStripMenuItem
        '
        Me.PROToolStripMenuItem.Image = CType(resources.GetObject("PROToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PROToolStripMenuItem.Name = "PROToolStripMenuItem"
        Me.PROToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.PROToolStripMenuItem.Text = "Upgrade to PRO"
        '
        'DeactivateSWToolStripMenuItem
        '
        Me.DeactivateSWToolStripMenuItem.Image = CType(resources.GetObject("DeactivateSWToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeactivateSWToolStripMenuItem.Name = "DeactivateSWToolStripMenuItem"
        Me.DeactivateSWToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.DeactivateSWToolStripMenuItem.Text = "Deactivate Software"
        '
        'AboutElreFenToolStripMenuItem
        '
        Me.AboutElreFenToolStripMenuItem.Image = CType(resources.GetObject("AboutElreFenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutElreFenToolStripMenuItem.Name = "AboutElreFenToolStripMenuItem"
        Me.AboutElreFenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AboutElreFenToolStripMenuItem.Text = "About ElreFen"
        '
        'ShareToolStripMenuItem
        '
        Me.ShareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LikeToolStripMenuItem, Me.FollowUsOnFacebookToolStripMenuItem, Me.FollowUsOnTwitterToolStripMenuItem, Me.FollowUsOnToolStripMenuItem, Me.TellAFriendToolStripMenuItem1})
        Me.ShareToolStripMenuItem.Name = "ShareToolStripMenuItem"
        Me.ShareToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ShareToolStripMenuItem.Text = "Share"
        '
        'LikeToolStripMenuItem
        '
        Me.LikeToolStripMenuItem.Image = CType(resources.GetObject("LikeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LikeToolStripMenuItem.Name = "LikeToolStripMenuItem"
        Me.LikeToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.LikeToolStripMenuItem.Text = "Like us on Facebook"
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
        'TellAFriendToolStripMenuItem1
        '
        Me.TellAFriendToolStripMenuItem1.Image = CType(resources.GetObject("TellAFriendToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TellAFriendToolStripMenuItem1.Name = "TellAFriendToolStripMenuItem1"
        Me.TellAFriendToolStripMenuItem1.Size = New System.Drawing.Size(182, 22)
        Me.TellAFriendToolStripMenuItem1.Text = "Tell a Friend"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 98)
        Me.Controls.Add(Me.btnAnalyze)
        Me.Controls.Add(Me.lblDoc)
        Me.Controls.Add(Me.lblAnalyze)
        Me.Controls.Add(Me.stsStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElreFen"
        Me.stsStrip.ResumeLayout(False)
        Me.stsStrip.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents stsStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents sbr1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents sbr2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblAnalyze As System.Windows.Forms.Label
    Friend WithEvents lblDoc As System.Windows.Forms.Label
    Friend WithEvents btnAnalyze As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchTheWEBToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElreFenHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForNewVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitWwwElreFencomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutElreFenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeactivateSWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSavedFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ShareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LikeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnFacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TellAFriendToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
