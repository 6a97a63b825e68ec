Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ContextMenuFolders = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.NewFolder_ContextMenuFolders = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameFolder_ContextMenuFolders = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFolder_ContextMenuFolders = New System.Windows.Forms.ToolStripMenuItem()
        Me.Imagelist1 = New System.Windows.Forms.ImageList(Me._components)
        Me.ContextMenuFiles = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.OpenFile_ContextMenuFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.openFileLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFile_ContextMenuFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.createDocumentCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveFile_ContextMenuFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.Properties_ContextMenuFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatus2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PaletteManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me._components)
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.ContextMenuNotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.OpenPDFShelf_ContextMenuNotifyIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.Options_ContextMenuNotifyIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Exit_ContextMenuNotifyIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.ToolStripContainer3 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_AddFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_RemoveFile = New System.Windows.Forms.ToolStripButton()
        Me.Separator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_AddShelf = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_RemoveShelf = New System.Windows.Forms.ToolStripButton()
        Me.Separator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_ViewDocumentMeta = New System.Windows.Forms.ToolStripButton()
        Me.Separator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSearch = New System.Windows.Forms.ToolStripButton()
        Me.Separator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonExit = New System.Windows.Forms.ToolStripButton()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TopPanel = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.TreeGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.NavigationTree = New System.Windows.Forms.TreeView()
        Me.SplitContainer = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.DetailsGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.TitleLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SecondaryLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cboSearchBy = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnClose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSearch = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SearchTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.GridGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HeaderGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.GridListDocs = New DevExpress.XtraGrid.GridControl()
        Me.DataSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EighthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NinthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwelfthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EleventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocumentId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AutomaticUpdater1 = New wyDay.Controls.AutomaticUpdater()
        Me.CheckForUpdatesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FilesToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AddFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FoldersToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AddNewFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ConsolidateFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupPDFShelfDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.UserGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineTutorialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportABugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutPDFShelfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip()
        Me.documentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.openDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.openDocumentLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addNewDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.searchDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.removeDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.documentMetaDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator06 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.shelvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.newShelfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.renameShelfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteShelfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDatabaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDFFileFinderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkinsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserGuideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuyALicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportABugToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutPDFShelfToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuFolders.SuspendLayout()
        Me.ContextMenuFiles.SuspendLayout()
        Me.ContextMenuNotifyIcon.SuspendLayout()
        Me.ToolStripContainer3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopPanel.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.Panel1.SuspendLayout()
        CType(Me.TopPanel.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.Panel2.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreeGroup.Panel.SuspendLayout()
        Me.TreeGroup.SuspendLayout()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.Panel.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.cboSearchBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.Panel.SuspendLayout()
        Me.GridGroup.SuspendLayout()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.Panel.SuspendLayout()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.GridListDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.MenuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuFolders
        '
        Me.ContextMenuFolders.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuFolders.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFolder_ContextMenuFolders, Me.SaveMenuItem, Me.RenameFolder_ContextMenuFolders, Me.DeleteFolder_ContextMenuFolders})
        Me.ContextMenuFolders.Name = StringDecoder.GetString(-1650045386)
        Me.ContextMenuFolders.Size = New System.Drawing.Size(153, 92)
        '
        'NewFolder_ContextMenuFolders
        '
        Me.NewFolder_ContextMenuFolders.Image = ImageResources.GetImage29()
        Me.NewFolder_ContextMenuFolders.Name = StringDecoder.GetString(-1650045345)
        Me.NewFolder_ContextMenuFolders.Size = New System.Drawing.Size(152, 22)
        Me.NewFolder_ContextMenuFolders.Text = StringDecoder.GetString(-1650045316)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650045337)), System.Drawing.Image)
        Me.SaveMenuItem.Name = StringDecoder.GetString(-1650044993)
        Me.SaveMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveMenuItem.Text = StringDecoder.GetString(-1650044963)
        '
        'RenameFolder_ContextMenuFolders
        '
        Me.RenameFolder_ContextMenuFolders.Image = ImageResources.GetImage30()
        Me.RenameFolder_ContextMenuFolders.Name = StringDecoder.GetString(-1650044990)
        Me.RenameFolder_ContextMenuFolders.Size = New System.Drawing.Size(152, 22)
        Me.RenameFolder_ContextMenuFolders.Text = StringDecoder.GetString(-1650044956)
        '
        'DeleteFolder_ContextMenuFolders
        '
        Me.DeleteFolder_ContextMenuFolders.Image = ImageResources.GetImage14()
        Me.DeleteFolder_ContextMenuFolders.Name = StringDecoder.GetString(-1650045176)
        Me.DeleteFolder_ContextMenuFolders.Size = New System.Drawing.Size(152, 22)
        Me.DeleteFolder_ContextMenuFolders.Text = StringDecoder.GetString(-1650045150)
        '
        'Imagelist1
        '
        Me.Imagelist1.ImageStream = CType(resources.GetObject(StringDecoder.GetString(-1650045098)), System.Windows.Forms.ImageListStreamer)
        Me.Imagelist1.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagelist1.Images.SetKeyName(0, StringDecoder.GetString(-1650045071))
        Me.Imagelist1.Images.SetKeyName(1, StringDecoder.GetString(-1650045084))
        Me.Imagelist1.Images.SetKeyName(2, StringDecoder.GetString(-1650046834))
        Me.Imagelist1.Images.SetKeyName(3, StringDecoder.GetString(-1650046795))
        Me.Imagelist1.Images.SetKeyName(4, StringDecoder.GetString(-1650046753))
        '
        'ContextMenuFiles
        '
        Me.ContextMenuFiles.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFile_ContextMenuFiles, Me.openFileLocationToolStripMenuItem, Me.AddFile_ContextMenuFiles, Me.createDocumentCopyToolStripMenuItem, Me.RemoveFile_ContextMenuFiles, Me.Properties_ContextMenuFiles})
        Me.ContextMenuFiles.Name = StringDecoder.GetString(-1650046769)
        Me.ContextMenuFiles.Size = New System.Drawing.Size(212, 136)
        '
        'OpenFile_ContextMenuFiles
        '
        Me.OpenFile_ContextMenuFiles.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046741)), System.Drawing.Image)
        Me.OpenFile_ContextMenuFiles.Name = StringDecoder.GetString(-1650046963)
        Me.OpenFile_ContextMenuFiles.Size = New System.Drawing.Size(211, 22)
        Me.OpenFile_ContextMenuFiles.Text = StringDecoder.GetString(-1650046931)
        '
        'openFileLocationToolStripMenuItem
        '
        Me.openFileLocationToolStripMenuItem.Image = ImageResources.GetImage22()
        Me.openFileLocationToolStripMenuItem.Name = StringDecoder.GetString(-1650046895)
        Me.openFileLocationToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.openFileLocationToolStripMenuItem.Text = StringDecoder.GetString(-1650046871)
        '
        'AddFile_ContextMenuFiles
        '
        Me.AddFile_ContextMenuFiles.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046572)), System.Drawing.Image)
        Me.AddFile_ContextMenuFiles.Name = StringDecoder.GetString(-1650046545)
        Me.AddFile_ContextMenuFiles.Size = New System.Drawing.Size(211, 22)
        Me.AddFile_ContextMenuFiles.Text = StringDecoder.GetString(-1650046520)
        '
        'createDocumentCopyToolStripMenuItem
        '
        Me.createDocumentCopyToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046479)), System.Drawing.Image)
        Me.createDocumentCopyToolStripMenuItem.Name = StringDecoder.GetString(-1650046719)
        Me.createDocumentCopyToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.createDocumentCopyToolStripMenuItem.Text = StringDecoder.GetString(-1650046625)
        '
        'RemoveFile_ContextMenuFiles
        '
        Me.RemoveFile_ContextMenuFiles.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046652)), System.Drawing.Image)
        Me.RemoveFile_ContextMenuFiles.Name = StringDecoder.GetString(-1650046308)
        Me.RemoveFile_ContextMenuFiles.Size = New System.Drawing.Size(211, 22)
        Me.RemoveFile_ContextMenuFiles.Text = StringDecoder.GetString(-1650046286)
        '
        'Properties_ContextMenuFiles
        '
        Me.Properties_ContextMenuFiles.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046300)), System.Drawing.Image)
        Me.Properties_ContextMenuFiles.Name = StringDecoder.GetString(-1650046212)
        Me.Properties_ContextMenuFiles.Size = New System.Drawing.Size(211, 22)
        Me.Properties_ContextMenuFiles.Text = StringDecoder.GetString(-1650046446)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = StringDecoder.GetString(-1650046407)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 23)
        '
        'ToolStripStatus2
        '
        Me.ToolStripStatus2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatus2.Name = StringDecoder.GetString(-1650046417)
        Me.ToolStripStatus2.Size = New System.Drawing.Size(0, 17)
        '
        'PaletteManager
        '
        Me.PaletteManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = StringDecoder.GetString(-1650046389)
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipTitle = StringDecoder.GetString(-1650042037)
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuNotifyIcon
        Me.NotifyIcon1.Icon = CType(resources.GetObject(StringDecoder.GetString(-1650046338)), System.Drawing.Icon)
        Me.NotifyIcon1.Text = StringDecoder.GetString(-1650042037)
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuNotifyIcon
        '
        Me.ContextMenuNotifyIcon.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuNotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenPDFShelf_ContextMenuNotifyIcon, Me.Options_ContextMenuNotifyIcon, Me.ToolStripSeparator4, Me.CheckForUpdatesToolStripMenuItem1, Me.ToolStripSeparator5, Me.Exit_ContextMenuNotifyIcon})
        Me.ContextMenuNotifyIcon.Name = StringDecoder.GetString(-1650046368)
        Me.ContextMenuNotifyIcon.Size = New System.Drawing.Size(174, 104)
        '
        'OpenPDFShelf_ContextMenuNotifyIcon
        '
        Me.OpenPDFShelf_ContextMenuNotifyIcon.Image = ImageResources.GetImage30()
        Me.OpenPDFShelf_ContextMenuNotifyIcon.Name = StringDecoder.GetString(-1650046073)
        Me.OpenPDFShelf_ContextMenuNotifyIcon.Size = New System.Drawing.Size(173, 22)
        Me.OpenPDFShelf_ContextMenuNotifyIcon.Text = StringDecoder.GetString(-1650045986)
        '
        'Options_ContextMenuNotifyIcon
        '
        Me.Options_ContextMenuNotifyIcon.Image = ImageResources.GetImage06()
        Me.Options_ContextMenuNotifyIcon.Name = StringDecoder.GetString(-1650046014)
        Me.Options_ContextMenuNotifyIcon.Size = New System.Drawing.Size(173, 22)
        Me.Options_ContextMenuNotifyIcon.Text = StringDecoder.GetString(-1650045978)
        Me.Options_ContextMenuNotifyIcon.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = StringDecoder.GetString(-1650046192)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        '
        'CheckForUpdatesToolStripMenuItem1
        '
        Me.CheckForUpdatesToolStripMenuItem1.Image = ImageResources.GetImage34()
        Me.CheckForUpdatesToolStripMenuItem1.Name = StringDecoder.GetString(-1650046146)
        Me.CheckForUpdatesToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.CheckForUpdatesToolStripMenuItem1.Text = StringDecoder.GetString(-1650046122)
        Me.CheckForUpdatesToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = StringDecoder.GetString(-1650046082)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(170, 6)
        '
        'Exit_ContextMenuNotifyIcon
        '
        Me.Exit_ContextMenuNotifyIcon.Image = ImageResources.GetImage10()
        Me.Exit_ContextMenuNotifyIcon.Name = StringDecoder.GetString(-1650046108)
        Me.Exit_ContextMenuNotifyIcon.Size = New System.Drawing.Size(173, 22)
        Me.Exit_ContextMenuNotifyIcon.Text = StringDecoder.GetString(-1650047813)
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = StringDecoder.GetString(-1650047825)
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = StringDecoder.GetString(-1650047788)
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = StringDecoder.GetString(-1650047748)
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = StringDecoder.GetString(-1650047974)
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(952, 450)
        '
        'ToolStripContainer3
        '
        '
        'ToolStripContainer3.ContentPanel
        '
        Me.ToolStripContainer3.ContentPanel.Size = New System.Drawing.Size(952, 353)
        Me.ToolStripContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer3.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripContainer3.Name = StringDecoder.GetString(-1650047999)
        Me.ToolStripContainer3.Size = New System.Drawing.Size(952, 378)
        Me.ToolStripContainer3.TabIndex = 0
        Me.ToolStripContainer3.Text = StringDecoder.GetString(-1650047999)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_AddFile, Me.ToolStripButton_RemoveFile, Me.Separator02, Me.ToolStripButton_AddShelf, Me.ToolStripButton_RemoveShelf, Me.Separator03, Me.ToolStripButton_ViewDocumentMeta, Me.Separator04, Me.ToolStripSearch, Me.Separator01, Me.ToolStripButtonExit})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip2.Name = StringDecoder.GetString(-1650047953)
        Me.ToolStrip2.Size = New System.Drawing.Size(944, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = StringDecoder.GetString(-1650047919)
        '
        'ToolStripButton_AddFile
        '
        Me.ToolStripButton_AddFile.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047936)), System.Drawing.Image)
        Me.ToolStripButton_AddFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_AddFile.Name = StringDecoder.GetString(-1650047900)
        Me.ToolStripButton_AddFile.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripButton_AddFile.Text = StringDecoder.GetString(-1650046520)
        '
        'ToolStripButton_RemoveFile
        '
        Me.ToolStripButton_RemoveFile.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047610)), System.Drawing.Image)
        Me.ToolStripButton_RemoveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_RemoveFile.Name = StringDecoder.GetString(-1650047521)
        Me.ToolStripButton_RemoveFile.Size = New System.Drawing.Size(129, 22)
        Me.ToolStripButton_RemoveFile.Text = StringDecoder.GetString(-1650046286)
        '
        'Separator02
        '
        Me.Separator02.Name = StringDecoder.GetString(-1650047490)
        Me.Separator02.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_AddShelf
        '
        Me.ToolStripButton_AddShelf.Image = ImageResources.GetImage29()
        Me.ToolStripButton_AddShelf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_AddShelf.Name = StringDecoder.GetString(-1650047516)
        Me.ToolStripButton_AddShelf.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripButton_AddShelf.Text = StringDecoder.GetString(-1650047739)
        '
        'ToolStripButton_RemoveShelf
        '
        Me.ToolStripButton_RemoveShelf.Image = ImageResources.GetImage14()
        Me.ToolStripButton_RemoveShelf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_RemoveShelf.Name = StringDecoder.GetString(-1650047703)
        Me.ToolStripButton_RemoveShelf.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripButton_RemoveShelf.Text = StringDecoder.GetString(-1650047665)
        '
        'Separator03
        '
        Me.Separator03.Name = StringDecoder.GetString(-1650047620)
        Me.Separator03.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton_ViewDocumentMeta
        '
        Me.ToolStripButton_ViewDocumentMeta.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047334)), System.Drawing.Image)
        Me.ToolStripButton_ViewDocumentMeta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_ViewDocumentMeta.Name = StringDecoder.GetString(-1650047307)
        Me.ToolStripButton_ViewDocumentMeta.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripButton_ViewDocumentMeta.Text = StringDecoder.GetString(-1650046446)
        '
        'Separator04
        '
        Me.Separator04.Name = StringDecoder.GetString(-1650047282)
        Me.Separator04.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSearch
        '
        Me.ToolStripSearch.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047244)), System.Drawing.Image)
        Me.ToolStripSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSearch.Name = StringDecoder.GetString(-1650047472)
        Me.ToolStripSearch.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripSearch.Text = StringDecoder.GetString(-1650047430)
        '
        'Separator01
        '
        Me.Separator01.Name = StringDecoder.GetString(-1650047453)
        Me.Separator01.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonExit
        '
        Me.ToolStripButtonExit.Image = ImageResources.GetImage10()
        Me.ToolStripButtonExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExit.Name = StringDecoder.GetString(-1650047415)
        Me.ToolStripButtonExit.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripButtonExit.Text = StringDecoder.GetString(-1650047369)
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.TopPanel)
        Me.KryptonPanel3.Controls.Add(Me.ToolStrip2)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 24)
        Me.KryptonPanel3.Name = StringDecoder.GetString(-1650047380)
        Me.KryptonPanel3.Padding = New System.Windows.Forms.Padding(4)
        Me.KryptonPanel3.Size = New System.Drawing.Size(952, 378)
        Me.KryptonPanel3.TabIndex = 0
        '
        'TopPanel
        '
        Me.TopPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopPanel.Location = New System.Drawing.Point(4, 29)
        Me.TopPanel.Name = StringDecoder.GetString(-1650047083)
        '
        'TopPanel.Panel1
        '
        Me.TopPanel.Panel1.Controls.Add(Me.TreeGroup)
        '
        'TopPanel.Panel2
        '
        Me.TopPanel.Panel2.Controls.Add(Me.SplitContainer)
        Me.TopPanel.Size = New System.Drawing.Size(944, 345)
        Me.TopPanel.SplitterDistance = 249
        Me.TopPanel.TabIndex = 2
        '
        'TreeGroup
        '
        Me.TreeGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGroup.Location = New System.Drawing.Point(0, 0)
        Me.TreeGroup.Name = StringDecoder.GetString(-1650047056)
        '
        'TreeGroup.Panel
        '
        Me.TreeGroup.Panel.Controls.Add(Me.NavigationTree)
        Me.TreeGroup.Size = New System.Drawing.Size(249, 345)
        Me.TreeGroup.TabIndex = 0
        '
        'NavigationTree
        '
        Me.NavigationTree.AllowDrop = True
        Me.NavigationTree.BackColor = System.Drawing.Color.White
        Me.NavigationTree.CausesValidation = False
        Me.NavigationTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationTree.FullRowSelect = True
        Me.NavigationTree.HideSelection = False
        Me.NavigationTree.LabelEdit = True
        Me.NavigationTree.Location = New System.Drawing.Point(0, 0)
        Me.NavigationTree.Name = StringDecoder.GetString(-1650047068)
        Me.NavigationTree.ShowNodeToolTips = True
        Me.NavigationTree.Size = New System.Drawing.Size(247, 343)
        Me.NavigationTree.TabIndex = 4
        '
        'SplitContainer
        '
        Me.SplitContainer.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer.Name = StringDecoder.GetString(-1650047026)
        Me.SplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.DetailsGroup)
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.GridGroup)
        Me.SplitContainer.Size = New System.Drawing.Size(690, 345)
        Me.SplitContainer.SplitterDistance = 73
        Me.SplitContainer.TabIndex = 0
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsGroup.GroupBackStyle = CType(74, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = StringDecoder.GetString(-1650046988)
        '
        'DetailsGroup.Panel
        '
        Me.DetailsGroup.Panel.Controls.Add(Me.TitleLabel)
        Me.DetailsGroup.Panel.Controls.Add(Me.SecondaryLabel)
        Me.DetailsGroup.Panel.Controls.Add(Me.cboSearchBy)
        Me.DetailsGroup.Panel.Controls.Add(Me.btnClose)
        Me.DetailsGroup.Panel.Controls.Add(Me.btnSearch)
        Me.DetailsGroup.Panel.Controls.Add(Me.SearchTextBox)
        Me.DetailsGroup.Size = New System.Drawing.Size(690, 73)
        Me.DetailsGroup.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(179, 8)
        Me.TitleLabel.Name = StringDecoder.GetString(-1650047002)
        Me.TitleLabel.Size = New System.Drawing.Size(41, 22)
        Me.TitleLabel.TabIndex = 19
        Me.TitleLabel.Values.Text = StringDecoder.GetString(-1650044019)
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.Location = New System.Drawing.Point(22, 8)
        Me.SecondaryLabel.Name = StringDecoder.GetString(-1650043085)
        Me.SecondaryLabel.Size = New System.Drawing.Size(63, 22)
        Me.SecondaryLabel.TabIndex = 18
        Me.SecondaryLabel.Values.Text = StringDecoder.GetString(-1650047222)
        '
        'cboSearchBy
        '
        Me.cboSearchBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchBy.DropDownWidth = 150
        Me.cboSearchBy.Items.AddRange(New Object() {StringDecoder.GetString(-1650034885), StringDecoder.GetString(-1650044647), StringDecoder.GetString(-1650034901), StringDecoder.GetString(-1650044652), StringDecoder.GetString(-1650044429)})
        Me.cboSearchBy.Location = New System.Drawing.Point(27, 31)
        Me.cboSearchBy.Name = StringDecoder.GetString(-1650047174)
        Me.cboSearchBy.Size = New System.Drawing.Size(150, 21)
        Me.cboSearchBy.TabIndex = 17
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(420, 28)
        Me.btnClose.Name = StringDecoder.GetString(-1650047192)
        Me.btnClose.Size = New System.Drawing.Size(66, 25)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Values.Text = StringDecoder.GetString(-1650044148)
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(345, 28)
        Me.btnSearch.Name = StringDecoder.GetString(-1650047143)
        Me.btnSearch.Size = New System.Drawing.Size(69, 25)
        Me.btnSearch.TabIndex = 15
        Me.btnSearch.Values.Text = StringDecoder.GetString(-1650047159)
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(183, 31)
        Me.SearchTextBox.Name = StringDecoder.GetString(-1650047109)
        Me.SearchTextBox.Size = New System.Drawing.Size(149, 20)
        Me.SearchTextBox.TabIndex = 14
        '
        'GridGroup
        '
        Me.GridGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGroup.Location = New System.Drawing.Point(0, 0)
        Me.GridGroup.Name = StringDecoder.GetString(-1650047125)
        '
        'GridGroup.Panel
        '
        Me.GridGroup.Panel.Controls.Add(Me.HeaderGroup)
        Me.GridGroup.Size = New System.Drawing.Size(690, 267)
        Me.GridGroup.TabIndex = 0
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderGroup.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGroup.Name = StringDecoder.GetString(-1650048869)
        '
        'HeaderGroup.Panel
        '
        Me.HeaderGroup.Panel.Controls.Add(Me.GridListDocs)
        Me.HeaderGroup.Size = New System.Drawing.Size(688, 265)
        Me.HeaderGroup.TabIndex = 0
        Me.HeaderGroup.ValuesPrimary.Heading = StringDecoder.GetString(-1650044009)
        Me.HeaderGroup.ValuesPrimary.Image = ImageResources.GetImage22()
        Me.HeaderGroup.ValuesSecondary.Heading = StringDecoder.GetString(-1650044009)
        '
        'GridListDocs
        '
        Me.GridListDocs.ContextMenuStrip = Me.ContextMenuFiles
        Me.GridListDocs.DataSource = Me.DataSource
        Me.GridListDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridListDocs.Location = New System.Drawing.Point(0, 0)
        Me.GridListDocs.MainView = Me.DataView
        Me.GridListDocs.Name = StringDecoder.GetString(-1650048895)
        Me.GridListDocs.Size = New System.Drawing.Size(686, 212)
        Me.GridListDocs.TabIndex = 0
        Me.GridListDocs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataSource
        '
        Me.DataSource.DataSource = GetType(Ps.Library.DocumentList)
        '
        'DataView
        '
        Me.DataView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.ThirdColumn, Me.SecondColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn, Me.NinthColumn, Me.TwelfthColumn, Me.TenthColumn, Me.EleventhColumn, Me.FourteenthColumn, Me.ThirteenthColumn, Me.colDocumentId, Me.colFullName})
        Me.DataView.GridControl = Me.GridListDocs
        Me.DataView.Name = StringDecoder.GetString(-1650048850)
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsBehavior.Editable = False
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        Me.DataView.OptionsView.ShowHorzLines = False
        Me.DataView.OptionsView.ShowIndicator = False
        Me.DataView.PaintStyleName = StringDecoder.GetString(-1650048810)
        Me.DataView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ThirdColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'FirstColumn
        '
        Me.FirstColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.FirstColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstColumn.FieldName = StringDecoder.GetString(-1650048832)
        Me.FirstColumn.Name = StringDecoder.GetString(-1650048783)
        Me.FirstColumn.OptionsColumn.ReadOnly = True
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 73
        '
        'ThirdColumn
        '
        Me.ThirdColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ThirdColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ThirdColumn.FieldName = StringDecoder.GetString(-1650044429)
        Me.ThirdColumn.Name = StringDecoder.GetString(-1650048793)
        Me.ThirdColumn.OptionsColumn.ReadOnly = True
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 1
        Me.ThirdColumn.Width = 73
        '
        'SecondColumn
        '
        Me.SecondColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SecondColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondColumn.FieldName = StringDecoder.GetString(-1650049008)
        Me.SecondColumn.Name = StringDecoder.GetString(-1650049017)
        Me.SecondColumn.OptionsColumn.ReadOnly = True
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 2
        Me.SecondColumn.Width = 95
        '
        'FourthColumn
        '
        Me.FourthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.FourthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FourthColumn.FieldName = StringDecoder.GetString(-1650044433)
        Me.FourthColumn.Name = StringDecoder.GetString(-1650048981)
        Me.FourthColumn.OptionsColumn.ReadOnly = True
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 3
        Me.FourthColumn.Width = 73
        '
        'FifthColumn
        '
        Me.FifthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.FifthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FifthColumn.FieldName = StringDecoder.GetString(-1650044647)
        Me.FifthColumn.Name = StringDecoder.GetString(-1650048934)
        Me.FifthColumn.OptionsColumn.ReadOnly = True
        Me.FifthColumn.Visible = True
        Me.FifthColumn.VisibleIndex = 4
        Me.FifthColumn.Width = 73
        '
        'SixthColumn
        '
        Me.SixthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SixthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SixthColumn.FieldName = StringDecoder.GetString(-1650044667)
        Me.SixthColumn.Name = StringDecoder.GetString(-1650048950)
        Me.SixthColumn.OptionsColumn.ReadOnly = True
        Me.SixthColumn.Visible = True
        Me.SixthColumn.VisibleIndex = 5
        Me.SixthColumn.Width = 73
        '
        'SeventhColumn
        '
        Me.SeventhColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SeventhColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeventhColumn.FieldName = StringDecoder.GetString(-1650048900)
        Me.SeventhColumn.Name = StringDecoder.GetString(-1650048923)
        Me.SeventhColumn.OptionsColumn.ReadOnly = True
        Me.SeventhColumn.Visible = True
        Me.SeventhColumn.VisibleIndex = 6
        Me.SeventhColumn.Width = 73
        '
        'EighthColumn
        '
        Me.EighthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.EighthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EighthColumn.FieldName = StringDecoder.GetString(-1650044586)
        Me.EighthColumn.Name = StringDecoder.GetString(-1650048637)
        Me.EighthColumn.OptionsColumn.ReadOnly = True
        Me.EighthColumn.Visible = True
        Me.EighthColumn.VisibleIndex = 7
        Me.EighthColumn.Width = 73
        '
        'NinthColumn
        '
        Me.NinthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.NinthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NinthColumn.FieldName = StringDecoder.GetString(-1650044652)
        Me.NinthColumn.Name = StringDecoder.GetString(-1650048591)
        Me.NinthColumn.OptionsColumn.ReadOnly = True
        Me.NinthColumn.Visible = True
        Me.NinthColumn.VisibleIndex = 8
        Me.NinthColumn.Width = 73
        '
        'TwelfthColumn
        '
        Me.TwelfthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.TwelfthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TwelfthColumn.FieldName = StringDecoder.GetString(-1650048601)
        Me.TwelfthColumn.Name = StringDecoder.GetString(-1650048557)
        Me.TwelfthColumn.OptionsColumn.ReadOnly = True
        Me.TwelfthColumn.Visible = True
        Me.TwelfthColumn.VisibleIndex = 9
        Me.TwelfthColumn.Width = 73
        '
        'TenthColumn
        '
        Me.TenthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.TenthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TenthColumn.FieldName = StringDecoder.GetString(-1650048564)
        Me.TenthColumn.Name = StringDecoder.GetString(-1650048516)
        Me.TenthColumn.OptionsColumn.ReadOnly = True
        Me.TenthColumn.Visible = True
        Me.TenthColumn.VisibleIndex = 10
        Me.TenthColumn.Width = 76
        '
        'EleventhColumn
        '
        Me.EleventhColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.EleventhColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EleventhColumn.FieldName = StringDecoder.GetString(-1650048543)
        Me.EleventhColumn.Name = StringDecoder.GetString(-1650048748)
        Me.EleventhColumn.OptionsColumn.ReadOnly = True
        Me.EleventhColumn.Width = 118
        '
        'FourteenthColumn
        '
        Me.FourteenthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.FourteenthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FourteenthColumn.FieldName = StringDecoder.GetString(-1650048708)
        Me.FourteenthColumn.Name = StringDecoder.GetString(-1650048735)
        Me.FourteenthColumn.OptionsColumn.ReadOnly = True
        Me.FourteenthColumn.Visible = True
        Me.FourteenthColumn.VisibleIndex = 11
        Me.FourteenthColumn.Width = 105
        '
        'ThirteenthColumn
        '
        Me.ThirteenthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ThirteenthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ThirteenthColumn.FieldName = StringDecoder.GetString(-1650048693)
        Me.ThirteenthColumn.Name = StringDecoder.GetString(-1650048697)
        Me.ThirteenthColumn.OptionsColumn.ReadOnly = True
        Me.ThirteenthColumn.Width = 65
        '
        'colDocumentId
        '
        Me.colDocumentId.AppearanceHeader.Options.UseTextOptions = True
        Me.colDocumentId.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDocumentId.FieldName = StringDecoder.GetString(-1650048656)
        Me.colDocumentId.Name = StringDecoder.GetString(-1650048665)
        Me.colDocumentId.OptionsColumn.ReadOnly = True
        Me.colDocumentId.OptionsColumn.ShowInCustomizationForm = False
        Me.colDocumentId.Width = 74
        '
        'colFullName
        '
        Me.colFullName.AppearanceHeader.Options.UseTextOptions = True
        Me.colFullName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFullName.FieldName = StringDecoder.GetString(-1650048373)
        Me.colFullName.Name = StringDecoder.GetString(-1650048380)
        Me.colFullName.OptionsColumn.ReadOnly = True
        Me.colFullName.OptionsColumn.ShowInCustomizationForm = False
        Me.colFullName.Width = 60
        '
        'AutomaticUpdater1
        '
        Me.AutomaticUpdater1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutomaticUpdater1.BackColor = System.Drawing.SystemColors.Control
        Me.AutomaticUpdater1.ContainerForm = Me
        Me.AutomaticUpdater1.GUID = StringDecoder.GetString(-1650048342)
        Me.AutomaticUpdater1.Location = New System.Drawing.Point(927, 4)
        Me.AutomaticUpdater1.Name = StringDecoder.GetString(-1650048313)
        Me.AutomaticUpdater1.Size = New System.Drawing.Size(16, 16)
        Me.AutomaticUpdater1.TabIndex = 5
        Me.AutomaticUpdater1.ToolStripItem = Me.CheckForUpdatesToolStripMenuItem2
        Me.AutomaticUpdater1.wyUpdateCommandline = Nothing
        '
        'CheckForUpdatesToolStripMenuItem2
        '
        Me.CheckForUpdatesToolStripMenuItem2.Image = ImageResources.GetImage34()
        Me.CheckForUpdatesToolStripMenuItem2.Name = StringDecoder.GetString(-1650048273)
        Me.CheckForUpdatesToolStripMenuItem2.Size = New System.Drawing.Size(173, 22)
        Me.CheckForUpdatesToolStripMenuItem2.Text = StringDecoder.GetString(-1650046122)
        '
        'StatusBar
        '
        Me.StatusBar.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar, Me.StatusLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 402)
        Me.StatusBar.Name = StringDecoder.GetString(-1650048505)
        Me.StatusBar.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusBar.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar.TabIndex = 3
        Me.StatusBar.Text = StringDecoder.GetString(-1650048505)
        '
        'ProgressBar
        '
        Me.ProgressBar.Name = StringDecoder.GetString(-1650048460)
        Me.ProgressBar.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = StringDecoder.GetString(-1650048422)
        Me.StatusLabel.Size = New System.Drawing.Size(16, 17)
        Me.StatusLabel.Text = StringDecoder.GetString(-1650044009)
        '
        'FilesToolStripDropDownButton
        '
        Me.FilesToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFileToolStripMenuItem, Me.RemoveFileToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FilesToolStripDropDownButton.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048433)), System.Drawing.Image)
        Me.FilesToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FilesToolStripDropDownButton.Name = StringDecoder.GetString(-1650048410)
        Me.FilesToolStripDropDownButton.Size = New System.Drawing.Size(59, 22)
        Me.FilesToolStripDropDownButton.Text = StringDecoder.GetString(-1650048069)
        '
        'AddFileToolStripMenuItem
        '
        Me.AddFileToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048073)), System.Drawing.Image)
        Me.AddFileToolStripMenuItem.Name = StringDecoder.GetString(-1650048054)
        Me.AddFileToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AddFileToolStripMenuItem.Text = StringDecoder.GetString(-1650048021)
        '
        'RemoveFileToolStripMenuItem
        '
        Me.RemoveFileToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048028)), System.Drawing.Image)
        Me.RemoveFileToolStripMenuItem.Name = StringDecoder.GetString(-1650048196)
        Me.RemoveFileToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.RemoveFileToolStripMenuItem.Text = StringDecoder.GetString(-1650048174)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = StringDecoder.GetString(-1650048192)
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(135, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = ImageResources.GetImage10()
        Me.ExitToolStripMenuItem.Name = StringDecoder.GetString(-1650048153)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ExitToolStripMenuItem.Text = StringDecoder.GetString(-1650047369)
        '
        'FoldersToolStripDropDownButton
        '
        Me.FoldersToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewFolderToolStripMenuItem, Me.EditFolderToolStripMenuItem, Me.DeleteFolderToolStripMenuItem})
        Me.FoldersToolStripDropDownButton.Image = ImageResources.GetImage05()
        Me.FoldersToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FoldersToolStripDropDownButton.Name = StringDecoder.GetString(-1650033533)
        Me.FoldersToolStripDropDownButton.Size = New System.Drawing.Size(74, 22)
        Me.FoldersToolStripDropDownButton.Text = StringDecoder.GetString(-1650033498)
        '
        'AddNewFolderToolStripMenuItem
        '
        Me.AddNewFolderToolStripMenuItem.Image = ImageResources.GetImage29()
        Me.AddNewFolderToolStripMenuItem.Name = StringDecoder.GetString(-1650033456)
        Me.AddNewFolderToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.AddNewFolderToolStripMenuItem.Text = StringDecoder.GetString(-1650033420)
        '
        'EditFolderToolStripMenuItem
        '
        Me.EditFolderToolStripMenuItem.Image = ImageResources.GetImage30()
        Me.EditFolderToolStripMenuItem.Name = StringDecoder.GetString(-1650033637)
        Me.EditFolderToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.EditFolderToolStripMenuItem.Text = StringDecoder.GetString(-1650033607)
        '
        'DeleteFolderToolStripMenuItem
        '
        Me.DeleteFolderToolStripMenuItem.Image = ImageResources.GetImage14()
        Me.DeleteFolderToolStripMenuItem.Name = StringDecoder.GetString(-1650033617)
        Me.DeleteFolderToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DeleteFolderToolStripMenuItem.Text = StringDecoder.GetString(-1650033597)
        '
        'ToolsToolStripDropDownButton
        '
        Me.ToolsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsolidateFilesToolStripMenuItem, Me.BackupPDFShelfDatabaseToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripDropDownButton.Image = ImageResources.GetImage23()
        Me.ToolsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolsToolStripDropDownButton.Name = StringDecoder.GetString(-1650033545)
        Me.ToolsToolStripDropDownButton.Size = New System.Drawing.Size(65, 22)
        Me.ToolsToolStripDropDownButton.Text = StringDecoder.GetString(-1650033260)
        '
        'ConsolidateFilesToolStripMenuItem
        '
        Me.ConsolidateFilesToolStripMenuItem.Image = ImageResources.GetImage35()
        Me.ConsolidateFilesToolStripMenuItem.Name = StringDecoder.GetString(-1650033280)
        Me.ConsolidateFilesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ConsolidateFilesToolStripMenuItem.Text = StringDecoder.GetString(-1650033192)
        '
        'BackupPDFShelfDatabaseToolStripMenuItem
        '
        Me.BackupPDFShelfDatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupDatabaseToolStripMenuItem, Me.RestoreBackupToolStripMenuItem})
        Me.BackupPDFShelfDatabaseToolStripMenuItem.Image = ImageResources.GetImage11()
        Me.BackupPDFShelfDatabaseToolStripMenuItem.Name = StringDecoder.GetString(-1650033212)
        Me.BackupPDFShelfDatabaseToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.BackupPDFShelfDatabaseToolStripMenuItem.Text = StringDecoder.GetString(-1650033386)
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Image = ImageResources.GetImage13()
        Me.BackupDatabaseToolStripMenuItem.Name = StringDecoder.GetString(-1650033401)
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.BackupDatabaseToolStripMenuItem.Text = StringDecoder.GetString(-1650033319)
        '
        'RestoreBackupToolStripMenuItem
        '
        Me.RestoreBackupToolStripMenuItem.Image = ImageResources.GetImage12()
        Me.RestoreBackupToolStripMenuItem.Name = StringDecoder.GetString(-1650033337)
        Me.RestoreBackupToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RestoreBackupToolStripMenuItem.Text = StringDecoder.GetString(-1650032998)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = ImageResources.GetImage06()
        Me.OptionsToolStripMenuItem.Name = StringDecoder.GetString(-1650033023)
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.OptionsToolStripMenuItem.Text = StringDecoder.GetString(-1650045978)
        '
        'HelpToolStripDropDownButton
        '
        Me.HelpToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserGuideToolStripMenuItem, Me.OnlineTutorialsToolStripMenuItem, Me.ToolStripSeparator7, Me.SupportToolStripMenuItem, Me.SalesToolStripMenuItem, Me.ReportABugToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpdatesToolStripMenuItem, Me.AboutPDFShelfToolStripMenuItem})
        Me.HelpToolStripDropDownButton.Image = ImageResources.GetImage26()
        Me.HelpToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripDropDownButton.Name = StringDecoder.GetString(-1650032990)
        Me.HelpToolStripDropDownButton.Size = New System.Drawing.Size(61, 22)
        Me.HelpToolStripDropDownButton.Text = StringDecoder.GetString(-1650032949)
        '
        'UserGuideToolStripMenuItem
        '
        Me.UserGuideToolStripMenuItem.Image = ImageResources.GetImage24()
        Me.UserGuideToolStripMenuItem.Name = StringDecoder.GetString(-1650032960)
        Me.UserGuideToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.UserGuideToolStripMenuItem.Text = StringDecoder.GetString(-1650032921)
        '
        'OnlineTutorialsToolStripMenuItem
        '
        Me.OnlineTutorialsToolStripMenuItem.Image = ImageResources.GetImage32()
        Me.OnlineTutorialsToolStripMenuItem.Name = StringDecoder.GetString(-1650033130)
        Me.OnlineTutorialsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OnlineTutorialsToolStripMenuItem.Text = StringDecoder.GetString(-1650033105)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = StringDecoder.GetString(-1650033072)
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = ImageResources.GetImage39()
        Me.SupportToolStripMenuItem.Name = StringDecoder.GetString(-1650033026)
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SupportToolStripMenuItem.Text = StringDecoder.GetString(-1650032737)
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.Image = ImageResources.GetImage09()
        Me.SalesToolStripMenuItem.Name = StringDecoder.GetString(-1650032759)
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SalesToolStripMenuItem.Text = StringDecoder.GetString(-1650032716)
        '
        'ReportABugToolStripMenuItem
        '
        Me.ReportABugToolStripMenuItem.Image = ImageResources.GetImage03()
        Me.ReportABugToolStripMenuItem.Name = StringDecoder.GetString(-1650032736)
        Me.ReportABugToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ReportABugToolStripMenuItem.Text = StringDecoder.GetString(-1650032698)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = StringDecoder.GetString(-1650032661)
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = ImageResources.GetImage34()
        Me.CheckForUpdatesToolStripMenuItem.Name = StringDecoder.GetString(-1650032879)
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = StringDecoder.GetString(-1650032854)
        '
        'AboutPDFShelfToolStripMenuItem
        '
        Me.AboutPDFShelfToolStripMenuItem.Image = ImageResources.GetImage25()
        Me.AboutPDFShelfToolStripMenuItem.Name = StringDecoder.GetString(-1650032810)
        Me.AboutPDFShelfToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AboutPDFShelfToolStripMenuItem.Text = StringDecoder.GetString(-1650032791)
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.documentsToolStripMenuItem, Me.shelvesToolStripMenuItem, Me.toolsToolStripMenuItem, Me.helpToolStripMenuItem})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = StringDecoder.GetString(-1650034532)
        Me.MenuStripMain.Size = New System.Drawing.Size(952, 24)
        Me.MenuStripMain.TabIndex = 4
        Me.MenuStripMain.Text = StringDecoder.GetString(-1650034532)
        '
        'documentsToolStripMenuItem
        '
        Me.documentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openDocumentToolStripMenuItem, Me.openDocumentLocationToolStripMenuItem, Me.addNewDocumentToolStripMenuItem, Me.searchDocumentsToolStripMenuItem, Me.removeDocumentsToolStripMenuItem, Me.documentMetaDataToolStripMenuItem, Me.Separator06, Me.ExitToolStripMenuItem1})
        Me.documentsToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034557)), System.Drawing.Image)
        Me.documentsToolStripMenuItem.Name = StringDecoder.GetString(-1650034524)
        Me.documentsToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.documentsToolStripMenuItem.Text = StringDecoder.GetString(-1650034437)
        '
        'openDocumentToolStripMenuItem
        '
        Me.openDocumentToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034454)), System.Drawing.Image)
        Me.openDocumentToolStripMenuItem.Name = StringDecoder.GetString(-1650034688)
        Me.openDocumentToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.openDocumentToolStripMenuItem.Text = StringDecoder.GetString(-1650046931)
        '
        'openDocumentLocationToolStripMenuItem
        '
        Me.openDocumentLocationToolStripMenuItem.Image = ImageResources.GetImage22()
        Me.openDocumentLocationToolStripMenuItem.Name = StringDecoder.GetString(-1650034652)
        Me.openDocumentLocationToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.openDocumentLocationToolStripMenuItem.Text = StringDecoder.GetString(-1650046871)
        '
        'addNewDocumentToolStripMenuItem
        '
        Me.addNewDocumentToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034576)), System.Drawing.Image)
        Me.addNewDocumentToolStripMenuItem.Name = StringDecoder.GetString(-1650034292)
        Me.addNewDocumentToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.addNewDocumentToolStripMenuItem.Text = StringDecoder.GetString(-1650046520)
        '
        'searchDocumentsToolStripMenuItem
        '
        Me.searchDocumentsToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034266)), System.Drawing.Image)
        Me.searchDocumentsToolStripMenuItem.Name = StringDecoder.GetString(-1650034191)
        Me.searchDocumentsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.searchDocumentsToolStripMenuItem.Text = StringDecoder.GetString(-1650047430)
        '
        'removeDocumentsToolStripMenuItem
        '
        Me.removeDocumentsToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034422)), System.Drawing.Image)
        Me.removeDocumentsToolStripMenuItem.Name = StringDecoder.GetString(-1650034395)
        Me.removeDocumentsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.removeDocumentsToolStripMenuItem.Text = StringDecoder.GetString(-1650046286)
        '
        'documentMetaDataToolStripMenuItem
        '
        Me.documentMetaDataToolStripMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034306)), System.Drawing.Image)
        Me.documentMetaDataToolStripMenuItem.Name = StringDecoder.GetString(-1650034040)
        Me.documentMetaDataToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.documentMetaDataToolStripMenuItem.Text = StringDecoder.GetString(-1650046446)
        '
        'Separator06
        '
        Me.Separator06.Name = StringDecoder.GetString(-1650034016)
        Me.Separator06.Size = New System.Drawing.Size(208, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = ImageResources.GetImage10()
        Me.ExitToolStripMenuItem1.Name = StringDecoder.GetString(-1650033969)
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(211, 22)
        Me.ExitToolStripMenuItem1.Text = StringDecoder.GetString(-1650047369)
        '
        'shelvesToolStripMenuItem
        '
        Me.shelvesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newShelfToolStripMenuItem, Me.renameShelfToolStripMenuItem, Me.DeleteShelfToolStripMenuItem})
        Me.shelvesToolStripMenuItem.Image = ImageResources.GetImage05()
        Me.shelvesToolStripMenuItem.Name = StringDecoder.GetString(-1650033942)
        Me.shelvesToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.shelvesToolStripMenuItem.Text = StringDecoder.GetString(-1650034165)
        '
        'newShelfToolStripMenuItem
        '
        Me.newShelfToolStripMenuItem.Image = ImageResources.GetImage29()
        Me.newShelfToolStripMenuItem.Name = StringDecoder.GetString(-1650034172)
        Me.newShelfToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.newShelfToolStripMenuItem.Text = StringDecoder.GetString(-1650047739)
        '
        'renameShelfToolStripMenuItem
        '
        Me.renameShelfToolStripMenuItem.Image = ImageResources.GetImage30()
        Me.renameShelfToolStripMenuItem.Name = StringDecoder.GetString(-1650034140)
        Me.renameShelfToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.renameShelfToolStripMenuItem.Text = StringDecoder.GetString(-1650034055)
        '
        'DeleteShelfToolStripMenuItem
        '
        Me.DeleteShelfToolStripMenuItem.Image = ImageResources.GetImage14()
        Me.DeleteShelfToolStripMenuItem.Name = StringDecoder.GetString(-1650034066)
        Me.DeleteShelfToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DeleteShelfToolStripMenuItem.Text = StringDecoder.GetString(-1650047665)
        '
        'toolsToolStripMenuItem
        '
        Me.toolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseToolStripMenuItem, Me.PDFFileFinderToolStripMenuItem, Me.OptionsToolStripMenuItem1})
        Me.toolsToolStripMenuItem.Image = ImageResources.GetImage23()
        Me.toolsToolStripMenuItem.Name = StringDecoder.GetString(-1650033789)
        Me.toolsToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.toolsToolStripMenuItem.Text = StringDecoder.GetString(-1650033746)
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupDatabaseToolStripMenuItem1, Me.RestoreDatabaseToolStripMenuItem})
        Me.DatabaseToolStripMenuItem.Image = ImageResources.GetImage11()
        Me.DatabaseToolStripMenuItem.Name = StringDecoder.GetString(-1650033703)
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DatabaseToolStripMenuItem.Text = StringDecoder.GetString(-1650033386)
        '
        'BackupDatabaseToolStripMenuItem1
        '
        Me.BackupDatabaseToolStripMenuItem1.Image = ImageResources.GetImage13()
        Me.BackupDatabaseToolStripMenuItem1.Name = StringDecoder.GetString(-1650033671)
        Me.BackupDatabaseToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.BackupDatabaseToolStripMenuItem1.Text = StringDecoder.GetString(-1650033902)
        '
        'RestoreDatabaseToolStripMenuItem
        '
        Me.RestoreDatabaseToolStripMenuItem.Image = ImageResources.GetImage12()
        Me.RestoreDatabaseToolStripMenuItem.Name = StringDecoder.GetString(-1650033916)
        Me.RestoreDatabaseToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.RestoreDatabaseToolStripMenuItem.Text = StringDecoder.GetString(-1650033827)
        '
        'PDFFileFinderToolStripMenuItem
        '
        Me.PDFFileFinderToolStripMenuItem.Image = ImageResources.GetImage21()
        Me.PDFFileFinderToolStripMenuItem.Name = StringDecoder.GetString(-1650033797)
        Me.PDFFileFinderToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PDFFileFinderToolStripMenuItem.Text = StringDecoder.GetString(-1650035554)
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SkinsToolStripMenuItem1})
        Me.OptionsToolStripMenuItem1.Image = ImageResources.GetImage06()
        Me.OptionsToolStripMenuItem1.Name = StringDecoder.GetString(-1650035584)
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.OptionsToolStripMenuItem1.Text = StringDecoder.GetString(-1650045978)
        '
        'SkinsToolStripMenuItem1
        '
        Me.SkinsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.SkinsToolStripMenuItem1.Image = ImageResources.GetImage31()
        Me.SkinsToolStripMenuItem1.Name = StringDecoder.GetString(-1650035552)
        Me.SkinsToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.SkinsToolStripMenuItem1.Text = StringDecoder.GetString(-1650035518)
        '
        'MenuItem14
        '
        Me.MenuItem14.Name = StringDecoder.GetString(-1650035458)
        Me.MenuItem14.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem14.Text = StringDecoder.GetString(-1650035689)
        '
        'MenuItem15
        '
        Me.MenuItem15.Name = StringDecoder.GetString(-1650035649)
        Me.MenuItem15.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem15.Text = StringDecoder.GetString(-1650035631)
        '
        'MenuItem16
        '
        Me.MenuItem16.Name = StringDecoder.GetString(-1650035590)
        Me.MenuItem16.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem16.Text = StringDecoder.GetString(-1650035310)
        '
        'MenuItem17
        '
        Me.MenuItem17.Name = StringDecoder.GetString(-1650035271)
        Me.MenuItem17.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem17.Text = StringDecoder.GetString(-1650035253)
        '
        'MenuItem18
        '
        Me.MenuItem18.Name = StringDecoder.GetString(-1650035212)
        Me.MenuItem18.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem18.Text = StringDecoder.GetString(-1650035454)
        '
        'MenuItem19
        '
        Me.MenuItem19.Name = StringDecoder.GetString(-1650035416)
        Me.MenuItem19.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem19.Text = StringDecoder.GetString(-1650035377)
        '
        'MenuItem20
        '
        Me.MenuItem20.Name = StringDecoder.GetString(-1650035332)
        Me.MenuItem20.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem20.Text = StringDecoder.GetString(-1650035055)
        '
        'MenuItem21
        '
        Me.MenuItem21.Name = StringDecoder.GetString(-1650035068)
        Me.MenuItem21.Size = New System.Drawing.Size(200, 22)
        Me.MenuItem21.Text = StringDecoder.GetString(-1650034983)
        '
        'helpToolStripMenuItem
        '
        Me.helpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserGuideToolStripMenuItem1, Me.BuyALicenseToolStripMenuItem, Me.ReportABugToolStripMenuItem1, Me.CheckForUpdatesToolStripMenuItem2, Me.Separator05, Me.AboutPDFShelfToolStripMenuItem1})
        Me.helpToolStripMenuItem.Image = ImageResources.GetImage26()
        Me.helpToolStripMenuItem.Name = StringDecoder.GetString(-1650034996)
        Me.helpToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.helpToolStripMenuItem.Text = StringDecoder.GetString(-1650034968)
        '
        'UserGuideToolStripMenuItem1
        '
        Me.UserGuideToolStripMenuItem1.Image = ImageResources.GetImage24()
        Me.UserGuideToolStripMenuItem1.Name = StringDecoder.GetString(-1650034972)
        Me.UserGuideToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.UserGuideToolStripMenuItem1.Text = StringDecoder.GetString(-1650032921)
        '
        'BuyALicenseToolStripMenuItem
        '
        Me.BuyALicenseToolStripMenuItem.Image = ImageResources.GetImage09()
        Me.BuyALicenseToolStripMenuItem.Name = StringDecoder.GetString(-1650035142)
        Me.BuyALicenseToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.BuyALicenseToolStripMenuItem.Text = StringDecoder.GetString(-1650035105)
        '
        'ReportABugToolStripMenuItem1
        '
        Me.ReportABugToolStripMenuItem1.Image = ImageResources.GetImage03()
        Me.ReportABugToolStripMenuItem1.Name = StringDecoder.GetString(-1650035133)
        Me.ReportABugToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.ReportABugToolStripMenuItem1.Text = StringDecoder.GetString(-1650032698)
        '
        'Separator05
        '
        Me.Separator05.Name = StringDecoder.GetString(-1650035104)
        Me.Separator05.Size = New System.Drawing.Size(170, 6)
        '
        'AboutPDFShelfToolStripMenuItem1
        '
        Me.AboutPDFShelfToolStripMenuItem1.Image = ImageResources.GetImage25()
        Me.AboutPDFShelfToolStripMenuItem1.Name = StringDecoder.GetString(-1650034801)
        Me.AboutPDFShelfToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.AboutPDFShelfToolStripMenuItem1.Text = StringDecoder.GetString(-1650032791)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 424)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.ToolStripContainer3)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.AutomaticUpdater1)
        Me.Controls.Add(Me.MenuStripMain)
        Me.Icon = CType(resources.GetObject(StringDecoder.GetString(-1650043758)), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = StringDecoder.GetString(-1650034783)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringDecoder.GetString(-1650042037)
        Me.TextExtra = String.Empty
        Me.ContextMenuFolders.ResumeLayout(False)
        Me.ContextMenuFiles.ResumeLayout(False)
        Me.ContextMenuNotifyIcon.ResumeLayout(False)
        Me.ToolStripContainer3.ResumeLayout(False)
        Me.ToolStripContainer3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.TopPanel.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.Panel1.ResumeLayout(False)
        CType(Me.TopPanel.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.Panel2.ResumeLayout(False)
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.TreeGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeGroup.Panel.ResumeLayout(False)
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeGroup.ResumeLayout(False)
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        CType(Me.DetailsGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.Panel.ResumeLayout(False)
        Me.DetailsGroup.Panel.PerformLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.cboSearchBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.Panel.ResumeLayout(False)
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.HeaderGroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.Panel.ResumeLayout(False)
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.GridListDocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
