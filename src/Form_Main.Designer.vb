Imports Ionic.Zip

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelVersionFiles = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSortYes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSortMaybe = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSortNo = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FileExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDrawsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDrawsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.RedownloadDrawDatabaseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.LegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateSoftwareMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisteredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewVersionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.MainTimer = New System.Windows.Forms.Timer(Me._components)
        Me.RegisterCheckWorker = New System.ComponentModel.BackgroundWorker()
        Me.StartupWorker = New System.ComponentModel.BackgroundWorker()
        Me.DrawUpdaterTimer = New System.Windows.Forms.Timer(Me._components)
        Me.DrawUpdaterWorker = New System.ComponentModel.BackgroundWorker()
        Me.AdsWorker = New System.ComponentModel.BackgroundWorker()
        Me.AdsTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AnalyticsTimer = New System.Windows.Forms.Timer(Me._components)
        Me.AnalyticsWorker = New System.ComponentModel.BackgroundWorker()
        Me.SoftwareUpdateWorker = New System.ComponentModel.BackgroundWorker()
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me._components)
        ' Mono's NotifyIcon(IContainer) leaves the icon out of the container, so Dispose would miss it.
        Me._components.Add(Me.TrayIcon)
        Me.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareUpdateTimer = New System.Windows.Forms.Timer(Me._components)
        Me.BTN_QuickCheck = New System.Windows.Forms.ToolStripButton()
        Me.BTN_LockerCheck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.LockersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewLockerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockerOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportBondsFromOldVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMain.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStripMain.Font = New System.Drawing.Font("Arial Unicode MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_QuickCheck, Me.BTN_LockerCheck, Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripLabelVersionFiles, Me.ToolStripSeparator4, Me.ToolStripButtonSortYes, Me.ToolStripButtonSortMaybe, Me.ToolStripSeparator6, Me.ToolStripButtonSortNo})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(948, 67)
        Me.ToolStripMain.TabIndex = 2
        Me.ToolStripMain.Text = "ToolStripMain"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 67)
        '
        'ToolStripLabelVersionFiles
        '
        Me.ToolStripLabelVersionFiles.Font = New System.Drawing.Font("Arial Unicode MS", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabelVersionFiles.Name = "ToolStripLabelVersionFiles"
        Me.ToolStripLabelVersionFiles.Size = New System.Drawing.Size(0, 64)
        Me.ToolStripLabelVersionFiles.Text = ""
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 67)
        '
        'ToolStripButtonSortYes
        '
        Me.ToolStripButtonSortYes.Font = New System.Drawing.Font("Arial Unicode MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSortYes.Image = My.Resources.SortYes
        Me.ToolStripButtonSortYes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSortYes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSortYes.Name = "ToolStripButtonSortYes"
        Me.ToolStripButtonSortYes.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripButtonSortYes.Size = New System.Drawing.Size(178, 64)
        Me.ToolStripButtonSortYes.Text = "Sort Yes"
        Me.ToolStripButtonSortYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButtonSortMaybe
        '
        Me.ToolStripButtonSortMaybe.Font = New System.Drawing.Font("Arial Unicode MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSortMaybe.Image = My.Resources.SortMaybe
        Me.ToolStripButtonSortMaybe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSortMaybe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSortMaybe.Name = "ToolStripButtonSortMaybe"
        Me.ToolStripButtonSortMaybe.Size = New System.Drawing.Size(200, 64)
        Me.ToolStripButtonSortMaybe.Text = "Sort Maybe"
        Me.ToolStripButtonSortMaybe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 67)
        '
        'ToolStripButtonSortNo
        '
        Me.ToolStripButtonSortNo.Font = New System.Drawing.Font("Arial Unicode MS", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSortNo.Image = My.Resources.SortNo
        Me.ToolStripButtonSortNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSortNo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSortNo.Name = "ToolStripButtonSortNo"
        Me.ToolStripButtonSortNo.Size = New System.Drawing.Size(157, 64)
        Me.ToolStripButtonSortNo.Text = "Sort No"
        Me.ToolStripButtonSortNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_QuickCheck, BTN_LockerCheck, ToolStripButton3
        '
        Me.BTN_QuickCheck.Name = "BTN_QuickCheck"
        Me.BTN_QuickCheck.Text = "Quick check"
        Me.BTN_LockerCheck.Name = "BTN_LockerCheck"
        Me.BTN_LockerCheck.Text = "Locker check"
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Schedule"
        '
        'LockersToolStripMenuItem
        '
        Me.LockersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewLockerToolStripMenuItem, Me.LockerOptionsToolStripMenuItem})
        Me.LockersToolStripMenuItem.Name = "LockersToolStripMenuItem"
        Me.LockersToolStripMenuItem.Text = "Lockers"
        Me.CreateNewLockerToolStripMenuItem.Name = "CreateNewLockerToolStripMenuItem"
        Me.CreateNewLockerToolStripMenuItem.Text = "Create new locker"
        Me.LockerOptionsToolStripMenuItem.Name = "LockerOptionsToolStripMenuItem"
        Me.LockerOptionsToolStripMenuItem.Text = "Locker options"
        '
        'RestoreToolStripMenuItem, ImportBondsFromOldVersionToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Text = "Restore"
        Me.ImportBondsFromOldVersionToolStripMenuItem.Name = "ImportBondsFromOldVersionToolStripMenuItem"
        Me.ImportBondsFromOldVersionToolStripMenuItem.Text = "Import bonds from old version"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LockersToolStripMenuItem, Me.DrawsToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ShareToolStripMenuItem, Me.RegisteredToolStripMenuItem, Me.NewVersionMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(948, 66)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.ImportBondsFromOldVersionToolStripMenuItem, Me.HideToolStripMenuItem, Me.ToolStripSeparator1, Me.FileExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 62)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Image = My.Resources.Window
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'FileExitToolStripMenuItem
        '
        Me.FileExitToolStripMenuItem.Image = My.Resources.ExitIcon
        Me.FileExitToolStripMenuItem.Name = "FileExitToolStripMenuItem"
        Me.FileExitToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FileExitToolStripMenuItem.Text = "Exit"
        '
        'DrawsToolStripMenuItem
        '
        Me.DrawsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateDrawsToolStripMenuItem, Me.ShowDrawsToolStripMenuItem, Me.Separator12, Me.RedownloadDrawDatabaseMenuItem})
        Me.DrawsToolStripMenuItem.Name = "DrawsToolStripMenuItem"
        Me.DrawsToolStripMenuItem.Size = New System.Drawing.Size(52, 62)
        Me.DrawsToolStripMenuItem.Text = "Draws"
        '
        'UpdateDrawsToolStripMenuItem
        '
        Me.UpdateDrawsToolStripMenuItem.Image = My.Resources.Refresh
        Me.UpdateDrawsToolStripMenuItem.Name = "UpdateDrawsToolStripMenuItem"
        Me.UpdateDrawsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.UpdateDrawsToolStripMenuItem.Text = "Update draws"
        '
        'ShowDrawsToolStripMenuItem
        '
        Me.ShowDrawsToolStripMenuItem.Image = My.Resources.List
        Me.ShowDrawsToolStripMenuItem.Name = "ShowDrawsToolStripMenuItem"
        Me.ShowDrawsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ShowDrawsToolStripMenuItem.Text = "Show draws"
        '
        'Separator12
        '
        Me.Separator12.Name = "Separator12"
        Me.Separator12.Size = New System.Drawing.Size(217, 6)
        '
        'RedownloadDrawDatabaseMenuItem
        '
        Me.RedownloadDrawDatabaseMenuItem.Image = My.Resources.Database
        Me.RedownloadDrawDatabaseMenuItem.Name = "RedownloadDrawDatabaseMenuItem"
        Me.RedownloadDrawDatabaseMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.RedownloadDrawDatabaseMenuItem.Text = "Redownload draw database"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator2, Me.ExportToolStripMenuItem, Me.ToolStripSeparator5, Me.RefreshToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 62)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = My.Resources.Settings
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Image = My.Resources.Export
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = My.Resources.Refresh
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomInToolStripMenuItem, Me.ZoomOutToolStripMenuItem, Me.ToolStripSeparator7, Me.FullScreenToolStripMenuItem, Me.ToolStripSeparator8, Me.LegendToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 62)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ZoomInToolStripMenuItem
        '
        Me.ZoomInToolStripMenuItem.Image = My.Resources.ZoomIn
        Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
        Me.ZoomInToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZoomInToolStripMenuItem.Text = "Zoom in"
        '
        'ZoomOutToolStripMenuItem
        '
        Me.ZoomOutToolStripMenuItem.Image = My.Resources.ZoomOut
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZoomOutToolStripMenuItem.Text = "Zoom out"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(177, 6)
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Image = My.Resources.FullScreen
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FullScreenToolStripMenuItem.Text = "Full screen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'LegendToolStripMenuItem
        '
        Me.LegendToolStripMenuItem.Image = My.Resources.Legend
        Me.LegendToolStripMenuItem.Name = "LegendToolStripMenuItem"
        Me.LegendToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LegendToolStripMenuItem.Text = "Legend"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpContentsToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.ToolStripSeparator9, Me.RegisterToolStripMenuItem, Me.ContactToolStripMenuItem, Me.ToolStripSeparator10, Me.UpdateSoftwareMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 62)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpContentsToolStripMenuItem
        '
        Me.HelpContentsToolStripMenuItem.Image = My.Resources.Help
        Me.HelpContentsToolStripMenuItem.Name = "HelpContentsToolStripMenuItem"
        Me.HelpContentsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HelpContentsToolStripMenuItem.Text = "Help contents"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Image = My.Resources.Website
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(177, 6)
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Image = My.Resources.Register
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'ContactToolStripMenuItem
        '
        Me.ContactToolStripMenuItem.Image = My.Resources.Contact
        Me.ContactToolStripMenuItem.Name = "ContactToolStripMenuItem"
        Me.ContactToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ContactToolStripMenuItem.Text = "Contact"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(177, 6)
        '
        'UpdateSoftwareMenuItem
        '
        Me.UpdateSoftwareMenuItem.Image = My.Resources.Update
        Me.UpdateSoftwareMenuItem.Name = "UpdateSoftwareMenuItem"
        Me.UpdateSoftwareMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UpdateSoftwareMenuItem.Text = "Update software"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.About
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ShareToolStripMenuItem
        '
        Me.ShareToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ShareToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ShareToolStripMenuItem.Image = My.Resources.Share
        Me.ShareToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ShareToolStripMenuItem.Name = "ShareToolStripMenuItem"
        Me.ShareToolStripMenuItem.Size = New System.Drawing.Size(44, 62)
        Me.ShareToolStripMenuItem.Text = "Share"
        '
        'RegisteredToolStripMenuItem
        '
        Me.RegisteredToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.RegisteredToolStripMenuItem.Image = My.Resources.Registered
        Me.RegisteredToolStripMenuItem.Name = "RegisteredToolStripMenuItem"
        Me.RegisteredToolStripMenuItem.Size = New System.Drawing.Size(90, 62)
        Me.RegisteredToolStripMenuItem.Visible = False
        '
        'NewVersionMenuItem
        '
        Me.NewVersionMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NewVersionMenuItem.AutoToolTip = True
        Me.NewVersionMenuItem.Image = My.Resources.NewVersion
        Me.NewVersionMenuItem.Name = "NewVersionMenuItem"
        Me.NewVersionMenuItem.Size = New System.Drawing.Size(100, 62)
        Me.NewVersionMenuItem.Text = "New version"
        Me.NewVersionMenuItem.ToolTipText = "A new version is available"
        Me.NewVersionMenuItem.Visible = False
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Location = New System.Drawing.Point(0, 66)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(948, 626)
        Me.PanelMain.TabIndex = 0
        '
        'MainTimer
        '
        Me.MainTimer.Interval = 1000
        '
        'DrawUpdaterTimer
        '
        Me.DrawUpdaterTimer.Enabled = True
        Me.DrawUpdaterTimer.Interval = 60000
        '
        'AdsTimer
        '
        Me.AdsTimer.Enabled = True
        Me.AdsTimer.Interval = 30000
        '
        'AnalyticsTimer
        '
        Me.AnalyticsTimer.Enabled = True
        Me.AnalyticsTimer.Interval = 60000
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.ContextMenuStrip
        Me.TrayIcon.Icon = CType(resources.GetObject("TrayIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "Sorter"
        Me.TrayIcon.Visible = True
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMenuItem, Me.Separator3, Me.ExitMenuItem})
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.Size = New System.Drawing.Size(104, 54)
        '
        'ShowMenuItem
        '
        Me.ShowMenuItem.Image = My.Resources.Window
        Me.ShowMenuItem.Name = "ShowMenuItem"
        Me.ShowMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ShowMenuItem.Text = "Show"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(100, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = My.Resources.ExitIcon
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'SoftwareUpdateTimer
        '
        Me.SoftwareUpdateTimer.Interval = 3600000
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(948, 759)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "Main"
        Me.Text = "Mainform"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Starts with empty text and zero width.
    ''' </summary>
    Friend WithEvents ToolStripLabelVersionFiles As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' This is the only sort button set to Overflow Never, so it stays on the bar when the others
    ''' move into the overflow menu.
    ''' </summary>
    Friend WithEvents ToolStripButtonSortYes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSortMaybe As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSortNo As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowDrawsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedownloadDrawDatabaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateSoftwareMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Hidden during construction, like NewVersionMenuItem.
    ''' </summary>
    Friend WithEvents RegisteredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewVersionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' Starts disabled with a one-second interval, so it ticks only after other code enables it.
    ''' </summary>
    Friend WithEvents MainTimer As System.Windows.Forms.Timer
    Friend WithEvents RegisterCheckWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents StartupWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Enabled during construction and ticks every 60000 ms, one minute. Ticks run on the UI
    ''' thread, so long work has to stay off the tick handler.
    ''' </summary>
    Friend WithEvents DrawUpdaterTimer As System.Windows.Forms.Timer
    Friend WithEvents DrawUpdaterWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents AdsWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Enabled during construction and ticks every 30 seconds.
    ''' </summary>
    Friend WithEvents AdsTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Enabled during construction and ticks every minute.
    ''' </summary>
    Friend WithEvents AnalyticsTimer As System.Windows.Forms.Timer
    Friend WithEvents AnalyticsWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SoftwareUpdateWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Made visible during construction, so the icon stays in the tray even while the form is
    ''' hidden.
    ''' </summary>
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' Serves as the tray icon's menu.
    ''' </summary>
    Friend WithEvents ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Starts disabled. Once enabled, its interval of 3600000 ms gives one hour between ticks.
    ''' </summary>
    Friend WithEvents SoftwareUpdateTimer As System.Windows.Forms.Timer

End Class
