Partial Class frmMain
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
    Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
    Me.cxtMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.cxtServerLists = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtHelpWebsites = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtPatchMirrors = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
    Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.fleSep4 = New System.Windows.Forms.ToolStripSeparator()
    Me.fleRestore = New System.Windows.Forms.ToolStripMenuItem()
    Me.RestoreServerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.fleSep1 = New System.Windows.Forms.ToolStripSeparator()
    Me.BackupCurrentRealmlistwtfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BackupCurrentServerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
    Me.fleInstall = New System.Windows.Forms.ToolStripMenuItem()
    Me.fleSep2 = New System.Windows.Forms.ToolStripSeparator()
    Me.RefreshServerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.fleEmptyList = New System.Windows.Forms.ToolStripMenuItem()
    Me.fleSep3 = New System.Windows.Forms.ToolStripSeparator()
    Me.fleExit = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuServerLists = New System.Windows.Forms.ToolStripMenuItem()
    Me.topGS100 = New System.Windows.Forms.ToolStripMenuItem()
    Me.topWPS = New System.Windows.Forms.ToolStripMenuItem()
    Me.topWT100 = New System.Windows.Forms.ToolStripMenuItem()
    Me.topXtreme = New System.Windows.Forms.ToolStripMenuItem()
    Me.topSep1 = New System.Windows.Forms.ToolStripSeparator()
    Me.topGS200 = New System.Windows.Forms.ToolStripMenuItem()
    Me.topTopList = New System.Windows.Forms.ToolStripMenuItem()
    Me.topSep2 = New System.Windows.Forms.ToolStripSeparator()
    Me.topPound = New System.Windows.Forms.ToolStripMenuItem()
    Me.topTop = New System.Windows.Forms.ToolStripMenuItem()
    Me.topSep3 = New System.Windows.Forms.ToolStripSeparator()
    Me.top1000 = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuHelpWebsites = New System.Windows.Forms.ToolStripMenuItem()
    Me.AllakhazamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GotWarcraftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ThottbotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SearchToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
    Me.WoWWikiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SearchToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
    Me.FreeWarcraftGuidesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.OnlineMultiplayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
    Me.WoWProfessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
    Me.WoWPopularToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuPatchMirrors = New System.Windows.Forms.ToolStripMenuItem()
    Me.p4x = New System.Windows.Forms.ToolStripMenuItem()
    Me.p403a = New System.Windows.Forms.ToolStripMenuItem()
    Me.p403 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
    Me.p401 = New System.Windows.Forms.ToolStripMenuItem()
    Me.p3x = New System.Windows.Forms.ToolStripMenuItem()
    Me.p335a = New System.Windows.Forms.ToolStripMenuItem()
    Me.p335 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
    Me.p333a = New System.Windows.Forms.ToolStripMenuItem()
    Me.p333 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
    Me.p332 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
    Me.p330a = New System.Windows.Forms.ToolStripMenuItem()
    Me.p330 = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpSEWebsite = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpASWebsite = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheSourceForgeProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpSep3 = New System.Windows.Forms.ToolStripSeparator()
    Me.hlpToolbar = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpSep = New System.Windows.Forms.ToolStripSeparator()
    Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpChangelog = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpSep4 = New System.Windows.Forms.ToolStripSeparator()
    Me.hlpHelp = New System.Windows.Forms.ToolStripMenuItem()
    Me.hlpAbout = New System.Windows.Forms.ToolStripMenuItem()
    Me.VisitTheWebsiteToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
    Me.cmdExit = New System.Windows.Forms.Button()
    Me.cmdWoW = New System.Windows.Forms.Button()
    Me.cmdDelete = New System.Windows.Forms.Button()
    Me.cmdSet = New System.Windows.Forms.Button()
    Me.cmdAdd = New System.Windows.Forms.Button()
    Me.dgvServer = New System.Windows.Forms.DataGridView()
    Me.ServerNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ServerPathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ServerWebsiteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ServerPatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ServerRating = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ServerNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cxtDgvServer = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.cxtPaths = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtWebsites = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtPatches = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtRatings = New System.Windows.Forms.ToolStripMenuItem()
    Me.cxtNotes = New System.Windows.Forms.ToolStripMenuItem()
    Me.ServerInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.ServerInfoDataSet = New ServerInfoDataSet()
    Me.cmdEditServer = New System.Windows.Forms.Button()
    Me.cmdOpenWebsite = New System.Windows.Forms.Button()
    Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
    Me.lblCurrentRealm = New System.Windows.Forms.Label()
    Me.ServerInfoTableAdapter = New ServerInfoDataSetTableAdapters.ServerInfoTableAdapter()
    Me.ServerInfoBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
    Me.lblPatch = New System.Windows.Forms.Label()
    Me.txtCurrentPatch = New System.Windows.Forms.TextBox()
    Me.txtCurrentRealm = New System.Windows.Forms.TextBox()
    Me.MainMenu1.SuspendLayout()
    Me.cxtMainMenu.SuspendLayout()
    CType(Me.dgvServer, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.cxtDgvServer.SuspendLayout()
    CType(Me.ServerInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ServerInfoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ServerInfoBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'MainMenu1
    '
    Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
    Me.MainMenu1.ContextMenuStrip = Me.cxtMainMenu
    Me.MainMenu1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuServerLists, Me.mnuHelpWebsites, Me.mnuPatchMirrors, Me.mnuHelp})
    Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
    Me.MainMenu1.Name = "MainMenu1"
    Me.MainMenu1.Size = New System.Drawing.Size(966, 24)
    Me.MainMenu1.TabIndex = 0
    '
    'cxtMainMenu
    '
    Me.cxtMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxtServerLists, Me.cxtHelpWebsites, Me.cxtPatchMirrors})
    Me.cxtMainMenu.Name = "cxtMainMenu"
    Me.cxtMainMenu.Size = New System.Drawing.Size(183, 70)
    '
    'cxtServerLists
    '
    Me.cxtServerLists.Checked = True
    Me.cxtServerLists.CheckOnClick = True
    Me.cxtServerLists.CheckState = My.MySettings.Default.vShowServerLists
    Me.cxtServerLists.Name = "cxtServerLists"
    Me.cxtServerLists.Size = New System.Drawing.Size(182, 22)
    Me.cxtServerLists.Text = "Show Server Lists"
    '
    'cxtHelpWebsites
    '
    Me.cxtHelpWebsites.Checked = True
    Me.cxtHelpWebsites.CheckOnClick = True
    Me.cxtHelpWebsites.CheckState = My.MySettings.Default.vShowHelpWebsites
    Me.cxtHelpWebsites.Name = "cxtHelpWebsites"
    Me.cxtHelpWebsites.Size = New System.Drawing.Size(182, 22)
    Me.cxtHelpWebsites.Text = "Show Help Websites"
    '
    'cxtPatchMirrors
    '
    Me.cxtPatchMirrors.Checked = True
    Me.cxtPatchMirrors.CheckOnClick = True
    Me.cxtPatchMirrors.CheckState = My.MySettings.Default.vPatchMirrors
    Me.cxtPatchMirrors.Name = "cxtPatchMirrors"
    Me.cxtPatchMirrors.Size = New System.Drawing.Size(182, 22)
    Me.cxtPatchMirrors.Text = "Show Patch Mirrors"
    '
    'mnuFile
    '
    Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.fleSep4, Me.fleRestore, Me.RestoreServerListToolStripMenuItem, Me.fleSep1, Me.BackupCurrentRealmlistwtfToolStripMenuItem, Me.BackupCurrentServerListToolStripMenuItem, Me.ToolStripMenuItem2, Me.fleInstall, Me.fleSep2, Me.RefreshServerListToolStripMenuItem, Me.fleEmptyList, Me.fleSep3, Me.fleExit})
    Me.mnuFile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.mnuFile.Name = "mnuFile"
    Me.mnuFile.Size = New System.Drawing.Size(35, 20)
    Me.mnuFile.Text = "File"
    '
    'OptionsToolStripMenuItem
    '
    Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.application_edit
    Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
    Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
    Me.OptionsToolStripMenuItem.Text = "Options"
    '
    'fleSep4
    '
    Me.fleSep4.Name = "fleSep4"
    Me.fleSep4.Size = New System.Drawing.Size(280, 6)
    '
    'fleRestore
    '
    Me.fleRestore.Image = My.Resources.Resources.page_white_text
    Me.fleRestore.Name = "fleRestore"
    Me.fleRestore.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
    Me.fleRestore.Size = New System.Drawing.Size(283, 22)
    Me.fleRestore.Text = "Restore Realmlist"
    Me.fleRestore.Visible = False
    '
    'RestoreServerListToolStripMenuItem
    '
    Me.RestoreServerListToolStripMenuItem.Image = My.Resources.Resources.database_table
    Me.RestoreServerListToolStripMenuItem.Name = "RestoreServerListToolStripMenuItem"
    Me.RestoreServerListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.RestoreServerListToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
    Me.RestoreServerListToolStripMenuItem.Text = "Restore Server List"
    Me.RestoreServerListToolStripMenuItem.Visible = False
    '
    'fleSep1
    '
    Me.fleSep1.Name = "fleSep1"
    Me.fleSep1.Size = New System.Drawing.Size(280, 6)
    Me.fleSep1.Visible = False
    '
    'BackupCurrentRealmlistwtfToolStripMenuItem
    '
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.Image = My.Resources.Resources.page_save
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.Name = "BackupCurrentRealmlistwtfToolStripMenuItem"
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.Text = "Backup Current Realmlist.wtf"
    Me.BackupCurrentRealmlistwtfToolStripMenuItem.Visible = False
    '
    'BackupCurrentServerListToolStripMenuItem
    '
    Me.BackupCurrentServerListToolStripMenuItem.Image = My.Resources.Resources.table_save
    Me.BackupCurrentServerListToolStripMenuItem.Name = "BackupCurrentServerListToolStripMenuItem"
    Me.BackupCurrentServerListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.BackupCurrentServerListToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
    Me.BackupCurrentServerListToolStripMenuItem.Text = "Backup Current Server List"
    Me.BackupCurrentServerListToolStripMenuItem.Visible = False
    '
    'ToolStripMenuItem2
    '
    Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
    Me.ToolStripMenuItem2.Size = New System.Drawing.Size(280, 6)
    Me.ToolStripMenuItem2.Visible = False
    '
    'fleInstall
    '
    Me.fleInstall.Image = My.Resources.Resources.drive_go
    Me.fleInstall.Name = "fleInstall"
    Me.fleInstall.ShortcutKeys = System.Windows.Forms.Keys.F6
    Me.fleInstall.Size = New System.Drawing.Size(283, 22)
    Me.fleInstall.Text = "Install World of Warcraft..."
    Me.fleInstall.Visible = False
    '
    'fleSep2
    '
    Me.fleSep2.Name = "fleSep2"
    Me.fleSep2.Size = New System.Drawing.Size(280, 6)
    Me.fleSep2.Visible = False
    '
    'RefreshServerListToolStripMenuItem
    '
    Me.RefreshServerListToolStripMenuItem.Image = My.Resources.Resources.arrow_refresh
    Me.RefreshServerListToolStripMenuItem.Name = "RefreshServerListToolStripMenuItem"
    Me.RefreshServerListToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
    Me.RefreshServerListToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
    Me.RefreshServerListToolStripMenuItem.Text = "Refresh Server List"
    '
    'fleEmptyList
    '
    Me.fleEmptyList.Image = My.Resources.Resources.table_delete
    Me.fleEmptyList.Name = "fleEmptyList"
    Me.fleEmptyList.Size = New System.Drawing.Size(283, 22)
    Me.fleEmptyList.Text = "Empty Server List"
    Me.fleEmptyList.Visible = False
    '
    'fleSep3
    '
    Me.fleSep3.Name = "fleSep3"
    Me.fleSep3.Size = New System.Drawing.Size(280, 6)
    '
    'fleExit
    '
    Me.fleExit.Image = My.Resources.Resources.cross
    Me.fleExit.Name = "fleExit"
    Me.fleExit.Size = New System.Drawing.Size(283, 22)
    Me.fleExit.Text = "Exit"
    '
    'mnuServerLists
    '
    Me.mnuServerLists.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.topGS100, Me.topWPS, Me.topWT100, Me.topXtreme, Me.topSep1, Me.topGS200, Me.topTopList, Me.topSep2, Me.topPound, Me.topTop, Me.topSep3, Me.top1000})
    Me.mnuServerLists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.mnuServerLists.Name = "mnuServerLists"
    Me.mnuServerLists.Size = New System.Drawing.Size(78, 20)
    Me.mnuServerLists.Text = "Server Lists"
    '
    'topGS100
    '
    Me.topGS100.Image = My.Resources.Resources.page_world
    Me.topGS100.Name = "topGS100"
    Me.topGS100.Size = New System.Drawing.Size(188, 22)
    Me.topGS100.Text = "GamesTop100"
    '
    'topWPS
    '
    Me.topWPS.Image = My.Resources.Resources.page_world
    Me.topWPS.Name = "topWPS"
    Me.topWPS.Size = New System.Drawing.Size(188, 22)
    Me.topWPS.Text = "WoW-Private-Servers"
    '
    'topWT100
    '
    Me.topWT100.Image = My.Resources.Resources.page_world
    Me.topWT100.Name = "topWT100"
    Me.topWT100.Size = New System.Drawing.Size(188, 22)
    Me.topWT100.Text = "Top 100 Arena"
    '
    'topXtreme
    '
    Me.topXtreme.Image = My.Resources.Resources.page_world
    Me.topXtreme.Name = "topXtreme"
    Me.topXtreme.Size = New System.Drawing.Size(188, 22)
    Me.topXtreme.Text = "XtremeTop100"
    '
    'topSep1
    '
    Me.topSep1.Name = "topSep1"
    Me.topSep1.Size = New System.Drawing.Size(185, 6)
    '
    'topGS200
    '
    Me.topGS200.Image = My.Resources.Resources.page_world
    Me.topGS200.Name = "topGS200"
    Me.topGS200.Size = New System.Drawing.Size(188, 22)
    Me.topGS200.Text = "GameSites200"
    '
    'topTopList
    '
    Me.topTopList.Image = My.Resources.Resources.page_world
    Me.topTopList.Name = "topTopList"
    Me.topTopList.Size = New System.Drawing.Size(188, 22)
    Me.topTopList.Text = "MMORPG Top List"
    '
    'topSep2
    '
    Me.topSep2.Name = "topSep2"
    Me.topSep2.Size = New System.Drawing.Size(185, 6)
    '
    'topPound
    '
    Me.topPound.Image = My.Resources.Resources.top_site_list
    Me.topPound.Name = "topPound"
    Me.topPound.Size = New System.Drawing.Size(188, 22)
    Me.topPound.Text = "#WoW Servers"
    '
    'topTop
    '
    Me.topTop.Image = My.Resources.Resources.favicon
    Me.topTop.Name = "topTop"
    Me.topTop.Size = New System.Drawing.Size(188, 22)
    Me.topTop.Text = "Top.Org"
    '
    'topSep3
    '
    Me.topSep3.Name = "topSep3"
    Me.topSep3.Size = New System.Drawing.Size(185, 6)
    '
    'top1000
    '
    Me.top1000.Image = My.Resources.Resources.top_site_list
    Me.top1000.Name = "top1000"
    Me.top1000.Size = New System.Drawing.Size(188, 22)
    Me.top1000.Text = "Top 1000 WoW Sites"
    '
    'mnuHelpWebsites
    '
    Me.mnuHelpWebsites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllakhazamToolStripMenuItem, Me.GotWarcraftToolStripMenuItem, Me.ThottbotToolStripMenuItem, Me.WoWWikiToolStripMenuItem, Me.ToolStripMenuItem1, Me.FreeWarcraftGuidesToolStripMenuItem, Me.OnlineMultiplayerToolStripMenuItem, Me.WoWProfessionsToolStripMenuItem, Me.WoWPopularToolStripMenuItem})
    Me.mnuHelpWebsites.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.mnuHelpWebsites.Name = "mnuHelpWebsites"
    Me.mnuHelpWebsites.Size = New System.Drawing.Size(88, 20)
    Me.mnuHelpWebsites.Text = "Help Websites"
    '
    'AllakhazamToolStripMenuItem
    '
    Me.AllakhazamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem, Me.VisitTheWebsiteToolStripMenuItem})
    Me.AllakhazamToolStripMenuItem.Image = My.Resources.Resources.allakhazam
    Me.AllakhazamToolStripMenuItem.Name = "AllakhazamToolStripMenuItem"
    Me.AllakhazamToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.AllakhazamToolStripMenuItem.Text = "Allakhazam"
    '
    'SearchToolStripMenuItem
    '
    Me.SearchToolStripMenuItem.Image = My.Resources.Resources.magnifier
    Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
    Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
    Me.SearchToolStripMenuItem.Text = "Search"
    '
    'VisitTheWebsiteToolStripMenuItem
    '
    Me.VisitTheWebsiteToolStripMenuItem.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem.Name = "VisitTheWebsiteToolStripMenuItem"
    Me.VisitTheWebsiteToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem.Text = "Visit the Website"
    '
    'GotWarcraftToolStripMenuItem
    '
    Me.GotWarcraftToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem1, Me.VisitTheWebsiteToolStripMenuItem2})
    Me.GotWarcraftToolStripMenuItem.Image = My.Resources.Resources.gotwarcraft
    Me.GotWarcraftToolStripMenuItem.Name = "GotWarcraftToolStripMenuItem"
    Me.GotWarcraftToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.GotWarcraftToolStripMenuItem.Text = "GotWarcraft"
    '
    'SearchToolStripMenuItem1
    '
    Me.SearchToolStripMenuItem1.Image = My.Resources.Resources.magnifier
    Me.SearchToolStripMenuItem1.Name = "SearchToolStripMenuItem1"
    Me.SearchToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
    Me.SearchToolStripMenuItem1.Text = "Search"
    '
    'VisitTheWebsiteToolStripMenuItem2
    '
    Me.VisitTheWebsiteToolStripMenuItem2.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem2.Name = "VisitTheWebsiteToolStripMenuItem2"
    Me.VisitTheWebsiteToolStripMenuItem2.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem2.Text = "Visit the Website"
    '
    'ThottbotToolStripMenuItem
    '
    Me.ThottbotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem3, Me.VisitTheWebsiteToolStripMenuItem3})
    Me.ThottbotToolStripMenuItem.Image = My.Resources.Resources.thottbot
    Me.ThottbotToolStripMenuItem.Name = "ThottbotToolStripMenuItem"
    Me.ThottbotToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.ThottbotToolStripMenuItem.Text = "Thottbot"
    '
    'SearchToolStripMenuItem3
    '
    Me.SearchToolStripMenuItem3.Image = My.Resources.Resources.magnifier
    Me.SearchToolStripMenuItem3.Name = "SearchToolStripMenuItem3"
    Me.SearchToolStripMenuItem3.Size = New System.Drawing.Size(163, 22)
    Me.SearchToolStripMenuItem3.Text = "Search"
    '
    'VisitTheWebsiteToolStripMenuItem3
    '
    Me.VisitTheWebsiteToolStripMenuItem3.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem3.Name = "VisitTheWebsiteToolStripMenuItem3"
    Me.VisitTheWebsiteToolStripMenuItem3.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem3.Text = "Visit the Website"
    '
    'WoWWikiToolStripMenuItem
    '
    Me.WoWWikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchToolStripMenuItem4, Me.VisitTheWebsiteToolStripMenuItem6})
    Me.WoWWikiToolStripMenuItem.Image = My.Resources.Resources.wowwiki
    Me.WoWWikiToolStripMenuItem.Name = "WoWWikiToolStripMenuItem"
    Me.WoWWikiToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.WoWWikiToolStripMenuItem.Text = "WoWWiki"
    '
    'SearchToolStripMenuItem4
    '
    Me.SearchToolStripMenuItem4.Image = My.Resources.Resources.magnifier
    Me.SearchToolStripMenuItem4.Name = "SearchToolStripMenuItem4"
    Me.SearchToolStripMenuItem4.Size = New System.Drawing.Size(163, 22)
    Me.SearchToolStripMenuItem4.Text = "Search"
    '
    'VisitTheWebsiteToolStripMenuItem6
    '
    Me.VisitTheWebsiteToolStripMenuItem6.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem6.Name = "VisitTheWebsiteToolStripMenuItem6"
    Me.VisitTheWebsiteToolStripMenuItem6.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem6.Text = "Visit the Website"
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(184, 6)
    '
    'FreeWarcraftGuidesToolStripMenuItem
    '
    Me.FreeWarcraftGuidesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitTheWebsiteToolStripMenuItem1})
    Me.FreeWarcraftGuidesToolStripMenuItem.Image = My.Resources.Resources.page_world
    Me.FreeWarcraftGuidesToolStripMenuItem.Name = "FreeWarcraftGuidesToolStripMenuItem"
    Me.FreeWarcraftGuidesToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.FreeWarcraftGuidesToolStripMenuItem.Text = "Free Warcraft Guides"
    '
    'VisitTheWebsiteToolStripMenuItem1
    '
    Me.VisitTheWebsiteToolStripMenuItem1.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem1.Name = "VisitTheWebsiteToolStripMenuItem1"
    Me.VisitTheWebsiteToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem1.Text = "Visit the Website"
    Me.VisitTheWebsiteToolStripMenuItem1.Visible = False
    '
    'OnlineMultiplayerToolStripMenuItem
    '
    Me.OnlineMultiplayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitTheWebsiteToolStripMenuItem4})
    Me.OnlineMultiplayerToolStripMenuItem.Image = My.Resources.Resources.page_world
    Me.OnlineMultiplayerToolStripMenuItem.Name = "OnlineMultiplayerToolStripMenuItem"
    Me.OnlineMultiplayerToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.OnlineMultiplayerToolStripMenuItem.Text = "Online-Multiplayer"
    '
    'VisitTheWebsiteToolStripMenuItem4
    '
    Me.VisitTheWebsiteToolStripMenuItem4.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem4.Name = "VisitTheWebsiteToolStripMenuItem4"
    Me.VisitTheWebsiteToolStripMenuItem4.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem4.Text = "Visit the Website"
    Me.VisitTheWebsiteToolStripMenuItem4.Visible = False
    '
    'WoWProfessionsToolStripMenuItem
    '
    Me.WoWProfessionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitTheWebsiteToolStripMenuItem5})
    Me.WoWProfessionsToolStripMenuItem.Image = My.Resources.Resources.page_world
    Me.WoWProfessionsToolStripMenuItem.Name = "WoWProfessionsToolStripMenuItem"
    Me.WoWProfessionsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.WoWProfessionsToolStripMenuItem.Text = "WoW-Professions"
    '
    'VisitTheWebsiteToolStripMenuItem5
    '
    Me.VisitTheWebsiteToolStripMenuItem5.Image = My.Resources.Resources.world
    Me.VisitTheWebsiteToolStripMenuItem5.Name = "VisitTheWebsiteToolStripMenuItem5"
    Me.VisitTheWebsiteToolStripMenuItem5.Size = New System.Drawing.Size(163, 22)
    Me.VisitTheWebsiteToolStripMenuItem5.Text = "Visit the Website"
    Me.VisitTheWebsiteToolStripMenuItem5.Visible = False
    '
    'WoWPopularToolStripMenuItem
    '
    Me.WoWPopularToolStripMenuItem.Image = My.Resources.Resources.page_world
    Me.WoWPopularToolStripMenuItem.Name = "WoWPopularToolStripMenuItem"
    Me.WoWPopularToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
    Me.WoWPopularToolStripMenuItem.Text = "WoWPopular"
    '
    'mnuPatchMirrors
    '
    Me.mnuPatchMirrors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p4x, Me.p3x})
    Me.mnuPatchMirrors.Name = "mnuPatchMirrors"
    Me.mnuPatchMirrors.Size = New System.Drawing.Size(83, 20)
    Me.mnuPatchMirrors.Text = "Patch Mirrors"
    '
    'p4x
    '
    Me.p4x.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p403a, Me.p403, Me.ToolStripMenuItem4, Me.p401})
    Me.p4x.Name = "p4x"
    Me.p4x.Size = New System.Drawing.Size(97, 22)
    Me.p4x.Text = "4.x"
    '
    'p403a
    '
    Me.p403a.Name = "p403a"
    Me.p403a.Size = New System.Drawing.Size(112, 22)
    Me.p403a.Text = "4.0.3a"
    '
    'p403
    '
    Me.p403.Name = "p403"
    Me.p403.Size = New System.Drawing.Size(112, 22)
    Me.p403.Text = "4.0.3"
    '
    'ToolStripMenuItem4
    '
    Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
    Me.ToolStripMenuItem4.Size = New System.Drawing.Size(109, 6)
    '
    'p401
    '
    Me.p401.Name = "p401"
    Me.p401.Size = New System.Drawing.Size(112, 22)
    Me.p401.Text = "4.0.1"
    '
    'p3x
    '
    Me.p3x.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p335a, Me.p335, Me.ToolStripMenuItem3, Me.p333a, Me.p333, Me.ToolStripMenuItem5, Me.p332, Me.ToolStripMenuItem7, Me.p330a, Me.p330})
    Me.p3x.Name = "p3x"
    Me.p3x.Size = New System.Drawing.Size(97, 22)
    Me.p3x.Text = "3.x"
    '
    'p335a
    '
    Me.p335a.Name = "p335a"
    Me.p335a.Size = New System.Drawing.Size(112, 22)
    Me.p335a.Text = "3.3.5a"
    '
    'p335
    '
    Me.p335.Name = "p335"
    Me.p335.Size = New System.Drawing.Size(112, 22)
    Me.p335.Text = "3.3.5"
    '
    'ToolStripMenuItem3
    '
    Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
    Me.ToolStripMenuItem3.Size = New System.Drawing.Size(109, 6)
    '
    'p333a
    '
    Me.p333a.Name = "p333a"
    Me.p333a.Size = New System.Drawing.Size(112, 22)
    Me.p333a.Text = "3.3.3a"
    '
    'p333
    '
    Me.p333.Name = "p333"
    Me.p333.Size = New System.Drawing.Size(112, 22)
    Me.p333.Text = "3.3.3"
    '
    'ToolStripMenuItem5
    '
    Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
    Me.ToolStripMenuItem5.Size = New System.Drawing.Size(109, 6)
    '
    'p332
    '
    Me.p332.Name = "p332"
    Me.p332.Size = New System.Drawing.Size(112, 22)
    Me.p332.Text = "3.3.2"
    '
    'ToolStripMenuItem7
    '
    Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
    Me.ToolStripMenuItem7.Size = New System.Drawing.Size(109, 6)
    '
    'p330a
    '
    Me.p330a.Name = "p330a"
    Me.p330a.Size = New System.Drawing.Size(112, 22)
    Me.p330a.Text = "3.3.0a"
    '
    'p330
    '
    Me.p330.Name = "p330"
    Me.p330.Size = New System.Drawing.Size(112, 22)
    Me.p330.Text = "3.3.0"
    '
    'mnuHelp
    '
    Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hlpSEWebsite, Me.hlpASWebsite, Me.VisitTheSourceForgeProjectToolStripMenuItem, Me.hlpSep3, Me.hlpToolbar, Me.hlpSep, Me.CheckForUpdatesToolStripMenuItem, Me.hlpChangelog, Me.hlpSep4, Me.hlpHelp, Me.hlpAbout})
    Me.mnuHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.mnuHelp.Name = "mnuHelp"
    Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
    Me.mnuHelp.Text = "Help"
    '
    'hlpSEWebsite
    '
    Me.hlpSEWebsite.Image = My.Resources.Resources.favicon1
    Me.hlpSEWebsite.Name = "hlpSEWebsite"
    Me.hlpSEWebsite.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.hlpSEWebsite.Size = New System.Drawing.Size(314, 22)
    Me.hlpSEWebsite.Text = "Visit the Switchex Website"
    '
    'hlpASWebsite
    '
    Me.hlpASWebsite.Image = My.Resources.Resources.calterexsoftware
    Me.hlpASWebsite.Name = "hlpASWebsite"
    Me.hlpASWebsite.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
    Me.hlpASWebsite.Size = New System.Drawing.Size(314, 22)
    Me.hlpASWebsite.Text = "Visit the Calterex Software Website"
    '
    'VisitTheSourceForgeProjectToolStripMenuItem
    '
    Me.VisitTheSourceForgeProjectToolStripMenuItem.Image = My.Resources.Resources.sourceforge
    Me.VisitTheSourceForgeProjectToolStripMenuItem.Name = "VisitTheSourceForgeProjectToolStripMenuItem"
    Me.VisitTheSourceForgeProjectToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
    Me.VisitTheSourceForgeProjectToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
    Me.VisitTheSourceForgeProjectToolStripMenuItem.Text = "Visit the SourceForge Project"
    '
    'hlpSep3
    '
    Me.hlpSep3.Name = "hlpSep3"
    Me.hlpSep3.Size = New System.Drawing.Size(311, 6)
    Me.hlpSep3.Visible = False
    '
    'hlpToolbar
    '
    Me.hlpToolbar.Image = My.Resources.Resources.tab_go
    Me.hlpToolbar.Name = "hlpToolbar"
    Me.hlpToolbar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
    Me.hlpToolbar.Size = New System.Drawing.Size(314, 22)
    Me.hlpToolbar.Text = "Download the Switchex Toolbar..."
    Me.hlpToolbar.Visible = False
    '
    'hlpSep
    '
    Me.hlpSep.Name = "hlpSep"
    Me.hlpSep.Size = New System.Drawing.Size(311, 6)
    '
    'CheckForUpdatesToolStripMenuItem
    '
    Me.CheckForUpdatesToolStripMenuItem.Image = My.Resources.Resources.drive
    Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
    Me.CheckForUpdatesToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
    Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
    Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates..."
    '
    'hlpChangelog
    '
    Me.hlpChangelog.Image = My.Resources.Resources.page_white_text
    Me.hlpChangelog.Name = "hlpChangelog"
    Me.hlpChangelog.Size = New System.Drawing.Size(314, 22)
    Me.hlpChangelog.Text = "Changelog..."
    '
    'hlpSep4
    '
    Me.hlpSep4.Name = "hlpSep4"
    Me.hlpSep4.Size = New System.Drawing.Size(311, 6)
    '
    'hlpHelp
    '
    Me.hlpHelp.Image = My.Resources.Resources.help
    Me.hlpHelp.Name = "hlpHelp"
    Me.hlpHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
    Me.hlpHelp.Size = New System.Drawing.Size(314, 22)
    Me.hlpHelp.Text = "Help Topics"
    '
    'hlpAbout
    '
    Me.hlpAbout.Image = My.Resources.Resources.information
    Me.hlpAbout.Name = "hlpAbout"
    Me.hlpAbout.Size = New System.Drawing.Size(314, 22)
    Me.hlpAbout.Text = "About"
    '
    'VisitTheWebsiteToolStripMenuItem7
    '
    Me.VisitTheWebsiteToolStripMenuItem7.Name = "VisitTheWebsiteToolStripMenuItem7"
    Me.VisitTheWebsiteToolStripMenuItem7.Size = New System.Drawing.Size(32, 19)
    '
    'cmdExit
    '
    Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdExit.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExit.ForeColor = System.Drawing.Color.Black
    Me.cmdExit.Image = My.Resources.Resources.cross
    Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdExit.Location = New System.Drawing.Point(839, 466)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdExit.Size = New System.Drawing.Size(115, 25)
    Me.cmdExit.TabIndex = 9
    Me.cmdExit.Text = "Exit"
    Me.cmdExit.UseCompatibleTextRendering = True
    Me.cmdExit.UseVisualStyleBackColor = False
    '
    'cmdWoW
    '
    Me.cmdWoW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdWoW.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdWoW.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdWoW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdWoW.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdWoW.ForeColor = System.Drawing.Color.Black
    Me.cmdWoW.Image = My.Resources.Resources.application_get
    Me.cmdWoW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdWoW.Location = New System.Drawing.Point(839, 201)
    Me.cmdWoW.Name = "cmdWoW"
    Me.cmdWoW.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdWoW.Size = New System.Drawing.Size(115, 25)
    Me.cmdWoW.TabIndex = 5
    Me.cmdWoW.Text = "Open WoW"
    Me.cmdWoW.UseCompatibleTextRendering = True
    Me.cmdWoW.UseVisualStyleBackColor = False
    '
    'cmdDelete
    '
    Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdDelete.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdDelete.ForeColor = System.Drawing.Color.Black
    Me.cmdDelete.Image = My.Resources.Resources.delete
    Me.cmdDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdDelete.Location = New System.Drawing.Point(839, 129)
    Me.cmdDelete.Name = "cmdDelete"
    Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdDelete.Size = New System.Drawing.Size(115, 25)
    Me.cmdDelete.TabIndex = 4
    Me.cmdDelete.Text = "Delete Server"
    Me.cmdDelete.UseCompatibleTextRendering = True
    Me.cmdDelete.UseVisualStyleBackColor = False
    '
    'cmdSet
    '
    Me.cmdSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdSet.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdSet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdSet.ForeColor = System.Drawing.Color.Black
    Me.cmdSet.Image = My.Resources.Resources.accept
    Me.cmdSet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdSet.Location = New System.Drawing.Point(839, 89)
    Me.cmdSet.Name = "cmdSet"
    Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdSet.Size = New System.Drawing.Size(115, 25)
    Me.cmdSet.TabIndex = 3
    Me.cmdSet.Text = "Set Server"
    Me.cmdSet.UseCompatibleTextRendering = True
    Me.cmdSet.UseVisualStyleBackColor = False
    '
    'cmdAdd
    '
    Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdAdd.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdAdd.ForeColor = System.Drawing.Color.Black
    Me.cmdAdd.Image = My.Resources.Resources.add
    Me.cmdAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdAdd.Location = New System.Drawing.Point(839, 27)
    Me.cmdAdd.Name = "cmdAdd"
    Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdAdd.Size = New System.Drawing.Size(115, 25)
    Me.cmdAdd.TabIndex = 1
    Me.cmdAdd.Text = "Add Server"
    Me.cmdAdd.UseCompatibleTextRendering = True
    Me.cmdAdd.UseVisualStyleBackColor = False
    '
    'dgvServer
    '
    Me.dgvServer.AllowUserToAddRows = False
    Me.dgvServer.AllowUserToDeleteRows = False
    Me.dgvServer.AllowUserToOrderColumns = True
    Me.dgvServer.AllowUserToResizeRows = False
    Me.dgvServer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvServer.AutoGenerateColumns = False
    Me.dgvServer.BackgroundColor = System.Drawing.Color.White
    Me.dgvServer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvServer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ServerNameDataGridViewTextBoxColumn, Me.ServerPathDataGridViewTextBoxColumn, Me.ServerWebsiteDataGridViewTextBoxColumn, Me.ServerPatch, Me.ServerRating, Me.ServerNotes})
    Me.dgvServer.ContextMenuStrip = Me.cxtDgvServer
    Me.dgvServer.DataSource = Me.ServerInfoBindingSource
    Me.dgvServer.GridColor = System.Drawing.Color.LightGray
    Me.dgvServer.Location = New System.Drawing.Point(12, 27)
    Me.dgvServer.Name = "dgvServer"
    Me.dgvServer.Size = New System.Drawing.Size(820, 415)
    Me.dgvServer.TabIndex = 0
    '
    'ServerNameDataGridViewTextBoxColumn
    '
    Me.ServerNameDataGridViewTextBoxColumn.DataPropertyName = "ServerName"
    Me.ServerNameDataGridViewTextBoxColumn.HeaderText = "ServerName"
    Me.ServerNameDataGridViewTextBoxColumn.Name = "ServerNameDataGridViewTextBoxColumn"
    '
    'ServerPathDataGridViewTextBoxColumn
    '
    Me.ServerPathDataGridViewTextBoxColumn.DataPropertyName = "ServerPath"
    Me.ServerPathDataGridViewTextBoxColumn.HeaderText = "ServerPath"
    Me.ServerPathDataGridViewTextBoxColumn.Name = "ServerPathDataGridViewTextBoxColumn"
    '
    'ServerWebsiteDataGridViewTextBoxColumn
    '
    Me.ServerWebsiteDataGridViewTextBoxColumn.DataPropertyName = "ServerWebsite"
    Me.ServerWebsiteDataGridViewTextBoxColumn.HeaderText = "ServerWebsite"
    Me.ServerWebsiteDataGridViewTextBoxColumn.Name = "ServerWebsiteDataGridViewTextBoxColumn"
    '
    'ServerPatch
    '
    Me.ServerPatch.DataPropertyName = "ServerPatch"
    Me.ServerPatch.HeaderText = "ServerPatch"
    Me.ServerPatch.Name = "ServerPatch"
    '
    'ServerRating
    '
    Me.ServerRating.DataPropertyName = "ServerRating"
    Me.ServerRating.HeaderText = "ServerRating"
    Me.ServerRating.Name = "ServerRating"
    '
    'ServerNotes
    '
    Me.ServerNotes.DataPropertyName = "ServerNotes"
    Me.ServerNotes.HeaderText = "ServerNotes"
    Me.ServerNotes.Name = "ServerNotes"
    '
    'cxtDgvServer
    '
    Me.cxtDgvServer.BackColor = System.Drawing.Color.Gainsboro
    Me.cxtDgvServer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cxtPaths, Me.cxtWebsites, Me.cxtPatches, Me.cxtRatings, Me.cxtNotes})
    Me.cxtDgvServer.Name = "cxtDgvServer"
    Me.cxtDgvServer.Size = New System.Drawing.Size(187, 114)
    '
    'cxtPaths
    '
    Me.cxtPaths.Checked = True
    Me.cxtPaths.CheckOnClick = True
    Me.cxtPaths.CheckState = My.MySettings.Default.vPaths
    Me.cxtPaths.Name = "cxtPaths"
    Me.cxtPaths.Size = New System.Drawing.Size(186, 22)
    Me.cxtPaths.Text = "Show IPs"
    '
    'cxtWebsites
    '
    Me.cxtWebsites.Checked = True
    Me.cxtWebsites.CheckOnClick = True
    Me.cxtWebsites.CheckState = My.MySettings.Default.vWebsites
    Me.cxtWebsites.Name = "cxtWebsites"
    Me.cxtWebsites.Size = New System.Drawing.Size(186, 22)
    Me.cxtWebsites.Text = "Show Websites"
    '
    'cxtPatches
    '
    Me.cxtPatches.Checked = True
    Me.cxtPatches.CheckOnClick = True
    Me.cxtPatches.CheckState = My.MySettings.Default.vPatches
    Me.cxtPatches.Name = "cxtPatches"
    Me.cxtPatches.Size = New System.Drawing.Size(186, 22)
    Me.cxtPatches.Text = "Show Patch Numbers"
    '
    'cxtRatings
    '
    Me.cxtRatings.Checked = True
    Me.cxtRatings.CheckOnClick = True
    Me.cxtRatings.CheckState = My.MySettings.Default.vRatings
    Me.cxtRatings.Name = "cxtRatings"
    Me.cxtRatings.Size = New System.Drawing.Size(186, 22)
    Me.cxtRatings.Text = "Show Ratings"
    '
    'cxtNotes
    '
    Me.cxtNotes.Checked = True
    Me.cxtNotes.CheckOnClick = True
    Me.cxtNotes.CheckState = My.MySettings.Default.vNotes
    Me.cxtNotes.Name = "cxtNotes"
    Me.cxtNotes.Size = New System.Drawing.Size(186, 22)
    Me.cxtNotes.Text = "Show Notes"
    '
    'ServerInfoBindingSource
    '
    Me.ServerInfoBindingSource.DataMember = "ServerInfo"
    Me.ServerInfoBindingSource.DataSource = Me.ServerInfoDataSet
    '
    'ServerInfoDataSet
    '
    Me.ServerInfoDataSet.DataSetName = "ServerInfoDataSet"
    Me.ServerInfoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'cmdEditServer
    '
    Me.cmdEditServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdEditServer.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdEditServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdEditServer.ForeColor = System.Drawing.Color.Black
    Me.cmdEditServer.Image = My.Resources.Resources.pencil
    Me.cmdEditServer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdEditServer.Location = New System.Drawing.Point(839, 58)
    Me.cmdEditServer.Name = "cmdEditServer"
    Me.cmdEditServer.Size = New System.Drawing.Size(115, 25)
    Me.cmdEditServer.TabIndex = 2
    Me.cmdEditServer.Text = "Edit Server"
    Me.cmdEditServer.UseCompatibleTextRendering = True
    Me.cmdEditServer.UseVisualStyleBackColor = False
    '
    'cmdOpenWebsite
    '
    Me.cmdOpenWebsite.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdOpenWebsite.BackColor = System.Drawing.Color.Gainsboro
    Me.cmdOpenWebsite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdOpenWebsite.ForeColor = System.Drawing.Color.Black
    Me.cmdOpenWebsite.Image = My.Resources.Resources.world
    Me.cmdOpenWebsite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdOpenWebsite.Location = New System.Drawing.Point(839, 170)
    Me.cmdOpenWebsite.Name = "cmdOpenWebsite"
    Me.cmdOpenWebsite.Size = New System.Drawing.Size(115, 25)
    Me.cmdOpenWebsite.TabIndex = 8
    Me.cmdOpenWebsite.Text = "Open Website"
    Me.cmdOpenWebsite.UseCompatibleTextRendering = True
    Me.cmdOpenWebsite.UseVisualStyleBackColor = False
    '
    'tmrUpdate
    '
    Me.tmrUpdate.Interval = 2500
    '
    'lblCurrentRealm
    '
    Me.lblCurrentRealm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblCurrentRealm.AutoSize = True
    Me.lblCurrentRealm.Location = New System.Drawing.Point(12, 477)
    Me.lblCurrentRealm.Name = "lblCurrentRealm"
    Me.lblCurrentRealm.Size = New System.Drawing.Size(91, 14)
    Me.lblCurrentRealm.TabIndex = 10
    Me.lblCurrentRealm.Text = "Current Realmlist:"
    '
    'ServerInfoTableAdapter
    '
    Me.ServerInfoTableAdapter.ClearBeforeFill = True
    '
    'ServerInfoBindingSource1
    '
    Me.ServerInfoBindingSource1.DataMember = "ServerInfo"
    Me.ServerInfoBindingSource1.DataSource = Me.ServerInfoDataSet
    '
    'lblPatch
    '
    Me.lblPatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblPatch.AutoSize = True
    Me.lblPatch.Location = New System.Drawing.Point(12, 451)
    Me.lblPatch.Name = "lblPatch"
    Me.lblPatch.Size = New System.Drawing.Size(76, 14)
    Me.lblPatch.TabIndex = 11
    Me.lblPatch.Text = "Current Patch:"
    '
    'txtCurrentPatch
    '
    Me.txtCurrentPatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.txtCurrentPatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtCurrentPatch.Location = New System.Drawing.Point(110, 448)
    Me.txtCurrentPatch.Name = "txtCurrentPatch"
    Me.txtCurrentPatch.ReadOnly = True
    Me.txtCurrentPatch.Size = New System.Drawing.Size(188, 20)
    Me.txtCurrentPatch.TabIndex = 12
    '
    'txtCurrentRealm
    '
    Me.txtCurrentRealm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.txtCurrentRealm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtCurrentRealm.Location = New System.Drawing.Point(110, 475)
    Me.txtCurrentRealm.Name = "txtCurrentRealm"
    Me.txtCurrentRealm.ReadOnly = True
    Me.txtCurrentRealm.Size = New System.Drawing.Size(188, 20)
    Me.txtCurrentRealm.TabIndex = 13
    '
    'frmMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Gainsboro
    Me.ClientSize = New System.Drawing.Size(966, 503)
    Me.Controls.Add(Me.txtCurrentPatch)
    Me.Controls.Add(Me.lblPatch)
    Me.Controls.Add(Me.txtCurrentRealm)
    Me.Controls.Add(Me.cmdEditServer)
    Me.Controls.Add(Me.lblCurrentRealm)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.cmdOpenWebsite)
    Me.Controls.Add(Me.dgvServer)
    Me.Controls.Add(Me.MainMenu1)
    Me.Controls.Add(Me.cmdSet)
    Me.Controls.Add(Me.cmdAdd)
    Me.Controls.Add(Me.cmdDelete)
    Me.Controls.Add(Me.cmdWoW)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(285, 273)
    Me.MainMenuStrip = Me.MainMenu1
    Me.Name = "frmMain"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Switchex"
    Me.MainMenu1.ResumeLayout(False)
    Me.MainMenu1.PerformLayout()
    Me.cxtMainMenu.ResumeLayout(False)
    CType(Me.dgvServer, System.ComponentModel.ISupportInitialize).EndInit()
    Me.cxtDgvServer.ResumeLayout(False)
    CType(Me.ServerInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ServerInfoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ServerInfoBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
