<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartupOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayerRebootOptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetRemoteUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunDisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSB_Home = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_RemoteService = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Template = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_ScreenSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_ScrollingBanner = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_ContentSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_PlaylistSetup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_DisplayLogs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_RunDisplay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.Status_ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ScreenCheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ScreenOnOffTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TurnOffDisplayMouseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TurnOFFCursorTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TurnONCursorTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TurnONDisplayMouseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Ftp1 = New Dart.PowerTCP.Ftp.Ftp(Me.components)
        Me.UpdateSyncTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ReadyForDisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CustomAndRSSTimer = New System.Windows.Forms.Timer(Me.components)
        Me.InitialProcessTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Status_ProgressBarTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RssNewsDataSet = New ixsaVex.rssNewsDataSet()
        Me.NewsChannelBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NewsChannelTableAdapter = New ixsaVex.rssNewsDataSetTableAdapters.NewsChannelTableAdapter()
        Me.NewsFolderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NewsFolderTableAdapter = New ixsaVex.rssNewsDataSetTableAdapters.NewsFolderTableAdapter()
        Me.NewsItemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NewsItemTableAdapter = New ixsaVex.rssNewsDataSetTableAdapters.NewsItemTableAdapter()
        Me.PlayerRebootTimer = New System.Windows.Forms.Timer(Me.components)
        Me.KillUpdateInProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WeatherNewsHoroTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.RssNewsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsChannelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsFolderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartupOptionsToolStripMenuItem, Me.PlayerRebootOptionToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'StartupOptionsToolStripMenuItem
        '
        Me.StartupOptionsToolStripMenuItem.Name = "StartupOptionsToolStripMenuItem"
        Me.StartupOptionsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.StartupOptionsToolStripMenuItem.Text = "&Startup Options"
        '
        'PlayerRebootOptionToolStripMenuItem
        '
        Me.PlayerRebootOptionToolStripMenuItem.Name = "PlayerRebootOptionToolStripMenuItem"
        Me.PlayerRebootOptionToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PlayerRebootOptionToolStripMenuItem.Text = "Player &Reboot Setting"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.GetRemoteUpdatesToolStripMenuItem, Me.ViewLogsToolStripMenuItem, Me.RunDisplayToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.OptionsToolStripMenuItem.Text = "Screen &Options"
        '
        'GetRemoteUpdatesToolStripMenuItem
        '
        Me.GetRemoteUpdatesToolStripMenuItem.Name = "GetRemoteUpdatesToolStripMenuItem"
        Me.GetRemoteUpdatesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.GetRemoteUpdatesToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.GetRemoteUpdatesToolStripMenuItem.Text = "Synchronize &Remote Updates"
        '
        'ViewLogsToolStripMenuItem
        '
        Me.ViewLogsToolStripMenuItem.Name = "ViewLogsToolStripMenuItem"
        Me.ViewLogsToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewLogsToolStripMenuItem.Text = "View Logs"
        '
        'RunDisplayToolStripMenuItem
        '
        Me.RunDisplayToolStripMenuItem.Name = "RunDisplayToolStripMenuItem"
        Me.RunDisplayToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.RunDisplayToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.RunDisplayToolStripMenuItem.Text = "Run Display"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.RemoteSupportToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'RemoteSupportToolStripMenuItem
        '
        Me.RemoteSupportToolStripMenuItem.Name = "RemoteSupportToolStripMenuItem"
        Me.RemoteSupportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.RemoteSupportToolStripMenuItem.Text = "Remote Support"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(299, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AboutToolStripMenuItem.Text = "&About ixsaVex Digital Signage Manager"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB_Home, Me.ToolStripSeparator1, Me.TSB_RemoteService, Me.ToolStripSeparator9, Me.TSB_Template, Me.ToolStripSeparator2, Me.TSB_ScreenSetup, Me.ToolStripSeparator3, Me.TSB_ScrollingBanner, Me.ToolStripSeparator6, Me.TSB_ContentSetup, Me.ToolStripSeparator4, Me.TSB_PlaylistSetup, Me.ToolStripSeparator10, Me.TSB_DisplayLogs, Me.ToolStripSeparator5, Me.TSB_RunDisplay, Me.ToolStripSeparator7})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1000, 67)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'TSB_Home
        '
        Me.TSB_Home.BackColor = System.Drawing.Color.White
        Me.TSB_Home.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_Home.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_Home.Image = My.Resources.Resources.HomePage
        Me.TSB_Home.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Home.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Home.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Home.Name = "TSB_Home"
        Me.TSB_Home.Size = New System.Drawing.Size(89, 64)
        Me.TSB_Home.Text = "Home"
        Me.TSB_Home.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Home.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_RemoteService
        '
        Me.TSB_RemoteService.BackColor = System.Drawing.Color.White
        Me.TSB_RemoteService.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TSB_RemoteService.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_RemoteService.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_RemoteService.Image = My.Resources.Resources.RemoteService
        Me.TSB_RemoteService.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_RemoteService.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_RemoteService.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_RemoteService.Name = "TSB_RemoteService"
        Me.TSB_RemoteService.Size = New System.Drawing.Size(105, 64)
        Me.TSB_RemoteService.Text = "Remote Updates"
        Me.TSB_RemoteService.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_RemoteService.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSB_RemoteService.ToolTipText = "Synchronize Remote Updates"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_Template
        '
        Me.TSB_Template.BackColor = System.Drawing.Color.White
        Me.TSB_Template.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_Template.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_Template.Image = My.Resources.Resources.Templates
        Me.TSB_Template.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Template.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Template.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Template.Name = "TSB_Template"
        Me.TSB_Template.Size = New System.Drawing.Size(89, 64)
        Me.TSB_Template.Text = "Templates"
        Me.TSB_Template.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_Template.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_ScreenSetup
        '
        Me.TSB_ScreenSetup.BackColor = System.Drawing.Color.White
        Me.TSB_ScreenSetup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_ScreenSetup.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_ScreenSetup.Image = My.Resources.Resources.Screen
        Me.TSB_ScreenSetup.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ScreenSetup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_ScreenSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ScreenSetup.Name = "TSB_ScreenSetup"
        Me.TSB_ScreenSetup.Size = New System.Drawing.Size(91, 64)
        Me.TSB_ScreenSetup.Text = "Screen Details"
        Me.TSB_ScreenSetup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ScreenSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_ScrollingBanner
        '
        Me.TSB_ScrollingBanner.BackColor = System.Drawing.Color.White
        Me.TSB_ScrollingBanner.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_ScrollingBanner.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_ScrollingBanner.Image = My.Resources.Resources.Banner
        Me.TSB_ScrollingBanner.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ScrollingBanner.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_ScrollingBanner.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ScrollingBanner.Name = "TSB_ScrollingBanner"
        Me.TSB_ScrollingBanner.Size = New System.Drawing.Size(102, 64)
        Me.TSB_ScrollingBanner.Text = "Scrolling Banner"
        Me.TSB_ScrollingBanner.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ScrollingBanner.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_ContentSetup
        '
        Me.TSB_ContentSetup.BackColor = System.Drawing.Color.White
        Me.TSB_ContentSetup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_ContentSetup.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_ContentSetup.Image = My.Resources.Resources.AddContent
        Me.TSB_ContentSetup.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ContentSetup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_ContentSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ContentSetup.Name = "TSB_ContentSetup"
        Me.TSB_ContentSetup.Size = New System.Drawing.Size(92, 64)
        Me.TSB_ContentSetup.Text = "Content Setup"
        Me.TSB_ContentSetup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ContentSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_PlaylistSetup
        '
        Me.TSB_PlaylistSetup.BackColor = System.Drawing.Color.White
        Me.TSB_PlaylistSetup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_PlaylistSetup.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_PlaylistSetup.Image = My.Resources.Resources.SetPlaylist
        Me.TSB_PlaylistSetup.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_PlaylistSetup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_PlaylistSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_PlaylistSetup.Name = "TSB_PlaylistSetup"
        Me.TSB_PlaylistSetup.Size = New System.Drawing.Size(89, 64)
        Me.TSB_PlaylistSetup.Text = "Playlist Setup"
        Me.TSB_PlaylistSetup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_PlaylistSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_DisplayLogs
        '
        Me.TSB_DisplayLogs.BackColor = System.Drawing.Color.White
        Me.TSB_DisplayLogs.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_DisplayLogs.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_DisplayLogs.Image = My.Resources.Resources.ViewReports
        Me.TSB_DisplayLogs.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_DisplayLogs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_DisplayLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_DisplayLogs.Name = "TSB_DisplayLogs"
        Me.TSB_DisplayLogs.Size = New System.Drawing.Size(89, 64)
        Me.TSB_DisplayLogs.Text = "Display Logs"
        Me.TSB_DisplayLogs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_DisplayLogs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 67)
        '
        'TSB_RunDisplay
        '
        Me.TSB_RunDisplay.BackColor = System.Drawing.Color.White
        Me.TSB_RunDisplay.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSB_RunDisplay.ForeColor = System.Drawing.Color.DimGray
        Me.TSB_RunDisplay.Image = My.Resources.Resources.RunDisplay
        Me.TSB_RunDisplay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_RunDisplay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_RunDisplay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_RunDisplay.Name = "TSB_RunDisplay"
        Me.TSB_RunDisplay.Size = New System.Drawing.Size(89, 64)
        Me.TSB_RunDisplay.Text = "Run Display"
        Me.TSB_RunDisplay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_RunDisplay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 67)
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status_ProgressBar, Me.StatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 805)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'Status_ProgressBar
        '
        Me.Status_ProgressBar.BackColor = System.Drawing.Color.White
        Me.Status_ProgressBar.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Status_ProgressBar.Maximum = 200
        Me.Status_ProgressBar.Name = "Status_ProgressBar"
        Me.Status_ProgressBar.Size = New System.Drawing.Size(100, 16)
        Me.Status_ProgressBar.Step = 5
        Me.Status_ProgressBar.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'ScreenCheckTimer
        '
        Me.ScreenCheckTimer.Interval = 2000
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Now Running"
        Me.NotifyIcon.BalloonTipTitle = "Running"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "ixsaVex Digital Signage Manager"
        Me.NotifyIcon.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Minimize"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Restore"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Exit"
        '
        'ScreenOnOffTimer
        '
        Me.ScreenOnOffTimer.Interval = 60000
        '
        'TurnOffDisplayMouseTimer
        '
        Me.TurnOffDisplayMouseTimer.Interval = 10000
        '
        'TurnOFFCursorTimer
        '
        Me.TurnOFFCursorTimer.Interval = 1000
        '
        'TurnONDisplayMouseTimer
        '
        Me.TurnONDisplayMouseTimer.Interval = 1000
        '
        'Ftp1
        '
        Me.Ftp1.ClientDataPort = ""
        Me.Ftp1.Connection.DoEvents = False
        Me.Ftp1.Editor = Me.Ftp1
        Me.Ftp1.Password = ""
        Me.Ftp1.Server = ""
        Me.Ftp1.Username = ""
        '
        'UpdateSyncTimer
        '
        Me.UpdateSyncTimer.Interval = 3600000
        '
        'ReadyForDisplayTimer
        '
        Me.ReadyForDisplayTimer.Interval = 60000
        '
        'CustomAndRSSTimer
        '
        Me.CustomAndRSSTimer.Interval = 60000
        '
        'RssNewsDataSet
        '
        Me.RssNewsDataSet.DataSetName = "rssNewsDataSet"
        Me.RssNewsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NewsChannelBindingSource
        '
        Me.NewsChannelBindingSource.DataMember = "NewsChannel"
        Me.NewsChannelBindingSource.DataSource = Me.RssNewsDataSet
        '
        'NewsChannelTableAdapter
        '
        Me.NewsChannelTableAdapter.ClearBeforeFill = True
        '
        'NewsFolderBindingSource
        '
        Me.NewsFolderBindingSource.DataMember = "NewsFolder"
        Me.NewsFolderBindingSource.DataSource = Me.RssNewsDataSet
        '
        'NewsFolderTableAdapter
        '
        Me.NewsFolderTableAdapter.ClearBeforeFill = True
        '
        'NewsItemBindingSource
        '
        Me.NewsItemBindingSource.DataMember = "NewsItem"
        Me.NewsItemBindingSource.DataSource = Me.RssNewsDataSet
        '
        'NewsItemTableAdapter
        '
        Me.NewsItemTableAdapter.ClearBeforeFill = True
        '
        'PlayerRebootTimer
        '
        Me.PlayerRebootTimer.Interval = 60000
        '
        'KillUpdateInProgressTimer
        '
        Me.KillUpdateInProgressTimer.Interval = 300000
        '
        'WeatherNewsHoroTimer
        '
        Me.WeatherNewsHoroTimer.Enabled = True
        Me.WeatherNewsHoroTimer.Interval = 3600000
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 827)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ixsaVex Digital Signage Manager"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.RssNewsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsChannelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsFolderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
