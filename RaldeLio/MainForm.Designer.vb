Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ContextMenuStripTree = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripCreateFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.Imagelist1 = New System.Windows.Forms.ImageList(Me._components)
        Me.ContextMenuStripList = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolstripOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripAddDocuments = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripExportList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStaus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatus2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PaletteManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me._components)
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.ContextMenuStripReminder = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItemReminderAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemReminderAddRepeated = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemReminderEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemReminderDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.ToolStripContainer3 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Button02 = New System.Windows.Forms.ToolStripButton()
        Me.Button03 = New System.Windows.Forms.ToolStripButton()
        Me.Separator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button04 = New System.Windows.Forms.ToolStripButton()
        Me.Button05 = New System.Windows.Forms.ToolStripButton()
        Me.Separator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button06 = New System.Windows.Forms.ToolStripButton()
        Me.Separator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button07 = New System.Windows.Forms.ToolStripButton()
        Me.Separator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button01 = New System.Windows.Forms.ToolStripButton()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.TopPanel = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.TreeGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.NavigationTree = New System.Windows.Forms.TreeView()
        Me.SplitContainer = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.DetailsGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.TitleLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SecondaryLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonComboBox1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.PrimaryButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SecondaryButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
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
        Me.FifteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Updater = New wyDay.Controls.AutomaticUpdater()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButtonSettings = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItemOpenSettingsFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpenSettingsFolder2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItemImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButtonExtras = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItemChangeDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuPakExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripEraseDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSubscriptionInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripRefreshSession = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemFullReindex = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3666 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripUpdateVersion3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemMerge = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator06 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem09 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripTree.SuspendLayout()
        Me.ContextMenuStripList.SuspendLayout()
        Me.ContextMenuStripReminder.SuspendLayout()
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
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Updater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.MenuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStripTree
        '
        Me.ContextMenuStripTree.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuStripTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripUpload, Me.SaveMenuItem, Me.ToolStripDelete, Me.ToolStripCreateFolder})
        Me.ContextMenuStripTree.Name = StringDecoder.GetString(-1650045386)
        Me.ContextMenuStripTree.Size = New System.Drawing.Size(153, 92)
        '
        'ToolStripUpload
        '
        Me.ToolStripUpload.Image = ImageResources.GetImage29()
        Me.ToolStripUpload.Name = StringDecoder.GetString(-1650045345)
        Me.ToolStripUpload.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripUpload.Text = StringDecoder.GetString(-1650045316)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650045337)), System.Drawing.Image)
        Me.SaveMenuItem.Name = StringDecoder.GetString(-1650044993)
        Me.SaveMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveMenuItem.Text = StringDecoder.GetString(-1650044963)
        '
        'ToolStripDelete
        '
        Me.ToolStripDelete.Image = ImageResources.GetImage30()
        Me.ToolStripDelete.Name = StringDecoder.GetString(-1650044990)
        Me.ToolStripDelete.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripDelete.Text = StringDecoder.GetString(-1650044956)
        '
        'ToolStripCreateFolder
        '
        Me.ToolStripCreateFolder.Image = ImageResources.GetImage14()
        Me.ToolStripCreateFolder.Name = StringDecoder.GetString(-1650045176)
        Me.ToolStripCreateFolder.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripCreateFolder.Text = StringDecoder.GetString(-1650045150)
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
        'ContextMenuStripList
        '
        Me.ContextMenuStripList.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuStripList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolstripOpen, Me.OpenMenuItem, Me.ToolStripAddDocuments, Me.ExportMenuItem, Me.ToolStripSearch, Me.ToolStripExportList})
        Me.ContextMenuStripList.Name = StringDecoder.GetString(-1650046769)
        Me.ContextMenuStripList.Size = New System.Drawing.Size(212, 136)
        '
        'ToolstripOpen
        '
        Me.ToolstripOpen.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046741)), System.Drawing.Image)
        Me.ToolstripOpen.Name = StringDecoder.GetString(-1650046963)
        Me.ToolstripOpen.Size = New System.Drawing.Size(211, 22)
        Me.ToolstripOpen.Text = StringDecoder.GetString(-1650046931)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetImage22()
        Me.OpenMenuItem.Name = StringDecoder.GetString(-1650046895)
        Me.OpenMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.OpenMenuItem.Text = StringDecoder.GetString(-1650046871)
        '
        'ToolStripAddDocuments
        '
        Me.ToolStripAddDocuments.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046572)), System.Drawing.Image)
        Me.ToolStripAddDocuments.Name = StringDecoder.GetString(-1650046545)
        Me.ToolStripAddDocuments.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripAddDocuments.Text = StringDecoder.GetString(-1650046520)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046479)), System.Drawing.Image)
        Me.ExportMenuItem.Name = StringDecoder.GetString(-1650046719)
        Me.ExportMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ExportMenuItem.Text = StringDecoder.GetString(-1650046625)
        '
        'ToolStripSearch
        '
        Me.ToolStripSearch.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046652)), System.Drawing.Image)
        Me.ToolStripSearch.Name = StringDecoder.GetString(-1650046308)
        Me.ToolStripSearch.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripSearch.Text = StringDecoder.GetString(-1650046286)
        '
        'ToolStripExportList
        '
        Me.ToolStripExportList.Image = CType(resources.GetObject(StringDecoder.GetString(-1650046300)), System.Drawing.Image)
        Me.ToolStripExportList.Name = StringDecoder.GetString(-1650046212)
        Me.ToolStripExportList.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripExportList.Text = StringDecoder.GetString(-1650046446)
        '
        'ToolStripStaus
        '
        Me.ToolStripStaus.Name = StringDecoder.GetString(-1650046407)
        Me.ToolStripStaus.Size = New System.Drawing.Size(23, 23)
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
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStripReminder
        Me.NotifyIcon1.Icon = CType(resources.GetObject(StringDecoder.GetString(-1650046338)), System.Drawing.Icon)
        Me.NotifyIcon1.Text = StringDecoder.GetString(-1650042037)
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStripReminder
        '
        Me.ContextMenuStripReminder.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ContextMenuStripReminder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemReminderAdd, Me.ToolStripMenuItemReminderAddRepeated, Me.ToolStripSeparator4, Me.ToolStripMenuItemReminderEdit, Me.ToolStripSeparator5, Me.ToolStripMenuItemReminderDelete})
        Me.ContextMenuStripReminder.Name = StringDecoder.GetString(-1650046368)
        Me.ContextMenuStripReminder.Size = New System.Drawing.Size(174, 104)
        '
        'ToolStripMenuItemReminderAdd
        '
        Me.ToolStripMenuItemReminderAdd.Image = ImageResources.GetImage30()
        Me.ToolStripMenuItemReminderAdd.Name = StringDecoder.GetString(-1650046073)
        Me.ToolStripMenuItemReminderAdd.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemReminderAdd.Text = StringDecoder.GetString(-1650045986)
        '
        'ToolStripMenuItemReminderAddRepeated
        '
        Me.ToolStripMenuItemReminderAddRepeated.Image = ImageResources.GetImage06()
        Me.ToolStripMenuItemReminderAddRepeated.Name = StringDecoder.GetString(-1650046014)
        Me.ToolStripMenuItemReminderAddRepeated.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemReminderAddRepeated.Text = StringDecoder.GetString(-1650045978)
        Me.ToolStripMenuItemReminderAddRepeated.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = StringDecoder.GetString(-1650046192)
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        '
        'ToolStripMenuItemReminderEdit
        '
        Me.ToolStripMenuItemReminderEdit.Image = ImageResources.GetImage34()
        Me.ToolStripMenuItemReminderEdit.Name = StringDecoder.GetString(-1650046146)
        Me.ToolStripMenuItemReminderEdit.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemReminderEdit.Text = StringDecoder.GetString(-1650046122)
        Me.ToolStripMenuItemReminderEdit.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = StringDecoder.GetString(-1650046082)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(170, 6)
        '
        'ToolStripMenuItemReminderDelete
        '
        Me.ToolStripMenuItemReminderDelete.Image = ImageResources.GetImage10()
        Me.ToolStripMenuItemReminderDelete.Name = StringDecoder.GetString(-1650046108)
        Me.ToolStripMenuItemReminderDelete.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItemReminderDelete.Text = StringDecoder.GetString(-1650047813)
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
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button02, Me.Button03, Me.Separator02, Me.Button04, Me.Button05, Me.Separator03, Me.Button06, Me.Separator04, Me.Button07, Me.Separator01, Me.Button01})
        Me.ToolStrip2.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip2.Name = StringDecoder.GetString(-1650047953)
        Me.ToolStrip2.Size = New System.Drawing.Size(944, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = StringDecoder.GetString(-1650047919)
        '
        'Button02
        '
        Me.Button02.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047936)), System.Drawing.Image)
        Me.Button02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button02.Name = StringDecoder.GetString(-1650047900)
        Me.Button02.Size = New System.Drawing.Size(135, 22)
        Me.Button02.Text = StringDecoder.GetString(-1650046520)
        '
        'Button03
        '
        Me.Button03.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047610)), System.Drawing.Image)
        Me.Button03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button03.Name = StringDecoder.GetString(-1650047521)
        Me.Button03.Size = New System.Drawing.Size(129, 22)
        Me.Button03.Text = StringDecoder.GetString(-1650046286)
        '
        'Separator02
        '
        Me.Separator02.Name = StringDecoder.GetString(-1650047490)
        Me.Separator02.Size = New System.Drawing.Size(6, 25)
        '
        'Button04
        '
        Me.Button04.Image = ImageResources.GetImage29()
        Me.Button04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button04.Name = StringDecoder.GetString(-1650047516)
        Me.Button04.Size = New System.Drawing.Size(105, 22)
        Me.Button04.Text = StringDecoder.GetString(-1650047739)
        '
        'Button05
        '
        Me.Button05.Image = ImageResources.GetImage14()
        Me.Button05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button05.Name = StringDecoder.GetString(-1650047703)
        Me.Button05.Size = New System.Drawing.Size(89, 22)
        Me.Button05.Text = StringDecoder.GetString(-1650047665)
        '
        'Separator03
        '
        Me.Separator03.Name = StringDecoder.GetString(-1650047620)
        Me.Separator03.Size = New System.Drawing.Size(6, 25)
        '
        'Button06
        '
        Me.Button06.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047334)), System.Drawing.Image)
        Me.Button06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button06.Name = StringDecoder.GetString(-1650047307)
        Me.Button06.Size = New System.Drawing.Size(140, 22)
        Me.Button06.Text = StringDecoder.GetString(-1650046446)
        '
        'Separator04
        '
        Me.Separator04.Name = StringDecoder.GetString(-1650047282)
        Me.Separator04.Size = New System.Drawing.Size(6, 25)
        '
        'Button07
        '
        Me.Button07.Image = CType(resources.GetObject(StringDecoder.GetString(-1650047244)), System.Drawing.Image)
        Me.Button07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button07.Name = StringDecoder.GetString(-1650047472)
        Me.Button07.Size = New System.Drawing.Size(126, 22)
        Me.Button07.Text = StringDecoder.GetString(-1650047430)
        '
        'Separator01
        '
        Me.Separator01.Name = StringDecoder.GetString(-1650047453)
        Me.Separator01.Size = New System.Drawing.Size(6, 25)
        '
        'Button01
        '
        Me.Button01.Image = ImageResources.GetImage10()
        Me.Button01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button01.Name = StringDecoder.GetString(-1650047415)
        Me.Button01.Size = New System.Drawing.Size(45, 22)
        Me.Button01.Text = StringDecoder.GetString(-1650047369)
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
        Me.DetailsGroup.Panel.Controls.Add(Me.KryptonComboBox1)
        Me.DetailsGroup.Panel.Controls.Add(Me.PrimaryButton)
        Me.DetailsGroup.Panel.Controls.Add(Me.SecondaryButton)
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
        'KryptonComboBox1
        '
        Me.KryptonComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox1.DropDownWidth = 150
        Me.KryptonComboBox1.Items.AddRange(New Object() {StringDecoder.GetString(-1650034885), StringDecoder.GetString(-1650044647), StringDecoder.GetString(-1650034901), StringDecoder.GetString(-1650044652), StringDecoder.GetString(-1650044429)})
        Me.KryptonComboBox1.Location = New System.Drawing.Point(27, 31)
        Me.KryptonComboBox1.Name = StringDecoder.GetString(-1650047174)
        Me.KryptonComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.KryptonComboBox1.TabIndex = 17
        '
        'PrimaryButton
        '
        Me.PrimaryButton.Location = New System.Drawing.Point(420, 28)
        Me.PrimaryButton.Name = StringDecoder.GetString(-1650047192)
        Me.PrimaryButton.Size = New System.Drawing.Size(66, 25)
        Me.PrimaryButton.TabIndex = 16
        Me.PrimaryButton.Values.Text = StringDecoder.GetString(-1650044148)
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Location = New System.Drawing.Point(345, 28)
        Me.SecondaryButton.Name = StringDecoder.GetString(-1650047143)
        Me.SecondaryButton.Size = New System.Drawing.Size(69, 25)
        Me.SecondaryButton.TabIndex = 15
        Me.SecondaryButton.Values.Text = StringDecoder.GetString(-1650047159)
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
        Me.GridListDocs.ContextMenuStrip = Me.ContextMenuStripList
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
        Me.DataView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.ThirdColumn, Me.SecondColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn, Me.NinthColumn, Me.TwelfthColumn, Me.TenthColumn, Me.EleventhColumn, Me.FourteenthColumn, Me.ThirteenthColumn, Me.FifteenthColumn, Me.SixteenthColumn})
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
        'FifteenthColumn
        '
        Me.FifteenthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.FifteenthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FifteenthColumn.FieldName = StringDecoder.GetString(-1650048656)
        Me.FifteenthColumn.Name = StringDecoder.GetString(-1650048665)
        Me.FifteenthColumn.OptionsColumn.ReadOnly = True
        Me.FifteenthColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.FifteenthColumn.Width = 74
        '
        'SixteenthColumn
        '
        Me.SixteenthColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SixteenthColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SixteenthColumn.FieldName = StringDecoder.GetString(-1650048373)
        Me.SixteenthColumn.Name = StringDecoder.GetString(-1650048380)
        Me.SixteenthColumn.OptionsColumn.ReadOnly = True
        Me.SixteenthColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.SixteenthColumn.Width = 60
        '
        'Updater
        '
        Me.Updater.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Updater.BackColor = System.Drawing.SystemColors.Control
        Me.Updater.ContainerForm = Me
        Me.Updater.GUID = StringDecoder.GetString(-1650048342)
        Me.Updater.Location = New System.Drawing.Point(927, 4)
        Me.Updater.Name = StringDecoder.GetString(-1650048313)
        Me.Updater.Size = New System.Drawing.Size(16, 16)
        Me.Updater.TabIndex = 5
        Me.Updater.ToolStripItem = Me.MenuItem12
        Me.Updater.wyUpdateCommandline = Nothing
        '
        'MenuItem12
        '
        Me.MenuItem12.Image = ImageResources.GetImage34()
        Me.MenuItem12.Name = StringDecoder.GetString(-1650048273)
        Me.MenuItem12.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem12.Text = StringDecoder.GetString(-1650046122)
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
        'ToolStripDropDownButtonSettings
        '
        Me.ToolStripDropDownButtonSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOpenSettingsFolder, Me.ToolStripMenuItemOpenSettingsFolder2, Me.ToolStripSeparator3, Me.ToolStripMenuItem3})
        Me.ToolStripDropDownButtonSettings.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048433)), System.Drawing.Image)
        Me.ToolStripDropDownButtonSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonSettings.Name = StringDecoder.GetString(-1650048410)
        Me.ToolStripDropDownButtonSettings.Size = New System.Drawing.Size(59, 22)
        Me.ToolStripDropDownButtonSettings.Text = StringDecoder.GetString(-1650048069)
        '
        'ToolStripMenuItemOpenSettingsFolder
        '
        Me.ToolStripMenuItemOpenSettingsFolder.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048073)), System.Drawing.Image)
        Me.ToolStripMenuItemOpenSettingsFolder.Name = StringDecoder.GetString(-1650048054)
        Me.ToolStripMenuItemOpenSettingsFolder.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItemOpenSettingsFolder.Text = StringDecoder.GetString(-1650048021)
        '
        'ToolStripMenuItemOpenSettingsFolder2
        '
        Me.ToolStripMenuItemOpenSettingsFolder2.Image = CType(resources.GetObject(StringDecoder.GetString(-1650048028)), System.Drawing.Image)
        Me.ToolStripMenuItemOpenSettingsFolder2.Name = StringDecoder.GetString(-1650048196)
        Me.ToolStripMenuItemOpenSettingsFolder2.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItemOpenSettingsFolder2.Text = StringDecoder.GetString(-1650048174)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = StringDecoder.GetString(-1650048192)
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(135, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = ImageResources.GetImage10()
        Me.ToolStripMenuItem3.Name = StringDecoder.GetString(-1650048153)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem3.Text = StringDecoder.GetString(-1650047369)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemImport, Me.ToolStripMenuItemExport, Me.ToolStripMenuItemHilfe})
        Me.ToolStripDropDownButton2.Image = ImageResources.GetImage05()
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = StringDecoder.GetString(-1650033533)
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripDropDownButton2.Text = StringDecoder.GetString(-1650033498)
        '
        'ToolStripMenuItemImport
        '
        Me.ToolStripMenuItemImport.Image = ImageResources.GetImage29()
        Me.ToolStripMenuItemImport.Name = StringDecoder.GetString(-1650033456)
        Me.ToolStripMenuItemImport.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItemImport.Text = StringDecoder.GetString(-1650033420)
        '
        'ToolStripMenuItemExport
        '
        Me.ToolStripMenuItemExport.Image = ImageResources.GetImage30()
        Me.ToolStripMenuItemExport.Name = StringDecoder.GetString(-1650033637)
        Me.ToolStripMenuItemExport.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItemExport.Text = StringDecoder.GetString(-1650033607)
        '
        'ToolStripMenuItemHilfe
        '
        Me.ToolStripMenuItemHilfe.Image = ImageResources.GetImage14()
        Me.ToolStripMenuItemHilfe.Name = StringDecoder.GetString(-1650033617)
        Me.ToolStripMenuItemHilfe.Size = New System.Drawing.Size(143, 22)
        Me.ToolStripMenuItemHilfe.Text = StringDecoder.GetString(-1650033597)
        '
        'ToolStripDropDownButtonExtras
        '
        Me.ToolStripDropDownButtonExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemChangeDatabase, Me.ToolStripMenuPakExport, Me.ToolStripRefreshSession})
        Me.ToolStripDropDownButtonExtras.Image = ImageResources.GetImage23()
        Me.ToolStripDropDownButtonExtras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonExtras.Name = StringDecoder.GetString(-1650033545)
        Me.ToolStripDropDownButtonExtras.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripDropDownButtonExtras.Text = StringDecoder.GetString(-1650033260)
        '
        'ToolStripMenuItemChangeDatabase
        '
        Me.ToolStripMenuItemChangeDatabase.Image = ImageResources.GetImage35()
        Me.ToolStripMenuItemChangeDatabase.Name = StringDecoder.GetString(-1650033280)
        Me.ToolStripMenuItemChangeDatabase.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItemChangeDatabase.Text = StringDecoder.GetString(-1650033192)
        '
        'ToolStripMenuPakExport
        '
        Me.ToolStripMenuPakExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripEraseDB, Me.ToolStripSubscriptionInfo})
        Me.ToolStripMenuPakExport.Image = ImageResources.GetImage11()
        Me.ToolStripMenuPakExport.Name = StringDecoder.GetString(-1650033212)
        Me.ToolStripMenuPakExport.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuPakExport.Text = StringDecoder.GetString(-1650033386)
        '
        'ToolStripEraseDB
        '
        Me.ToolStripEraseDB.Image = ImageResources.GetImage13()
        Me.ToolStripEraseDB.Name = StringDecoder.GetString(-1650033401)
        Me.ToolStripEraseDB.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripEraseDB.Text = StringDecoder.GetString(-1650033319)
        '
        'ToolStripSubscriptionInfo
        '
        Me.ToolStripSubscriptionInfo.Image = ImageResources.GetImage12()
        Me.ToolStripSubscriptionInfo.Name = StringDecoder.GetString(-1650033337)
        Me.ToolStripSubscriptionInfo.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripSubscriptionInfo.Text = StringDecoder.GetString(-1650032998)
        '
        'ToolStripRefreshSession
        '
        Me.ToolStripRefreshSession.Image = ImageResources.GetImage06()
        Me.ToolStripRefreshSession.Name = StringDecoder.GetString(-1650033023)
        Me.ToolStripRefreshSession.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripRefreshSession.Text = StringDecoder.GetString(-1650045978)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItemNew, Me.ToolStripSeparator7, Me.ToolStripMenuItem2, Me.ToolStripMenuItemFullReindex, Me.LizenzToolStripMenuItem, Me.ToolStripSeparator3666, Me.ToolStripUpdateVersion3, Me.MenuItemExit})
        Me.ToolStripDropDownButton3.Image = ImageResources.GetImage26()
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = StringDecoder.GetString(-1650032990)
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripDropDownButton3.Text = StringDecoder.GetString(-1650032949)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = ImageResources.GetImage24()
        Me.ToolStripMenuItem9.Name = StringDecoder.GetString(-1650032960)
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem9.Text = StringDecoder.GetString(-1650032921)
        '
        'ToolStripMenuItemNew
        '
        Me.ToolStripMenuItemNew.Image = ImageResources.GetImage32()
        Me.ToolStripMenuItemNew.Name = StringDecoder.GetString(-1650033130)
        Me.ToolStripMenuItemNew.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItemNew.Text = StringDecoder.GetString(-1650033105)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = StringDecoder.GetString(-1650033072)
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = ImageResources.GetImage39()
        Me.ToolStripMenuItem2.Name = StringDecoder.GetString(-1650033026)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem2.Text = StringDecoder.GetString(-1650032737)
        '
        'ToolStripMenuItemFullReindex
        '
        Me.ToolStripMenuItemFullReindex.Image = ImageResources.GetImage09()
        Me.ToolStripMenuItemFullReindex.Name = StringDecoder.GetString(-1650032759)
        Me.ToolStripMenuItemFullReindex.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItemFullReindex.Text = StringDecoder.GetString(-1650032716)
        '
        'LizenzToolStripMenuItem
        '
        Me.LizenzToolStripMenuItem.Image = ImageResources.GetImage03()
        Me.LizenzToolStripMenuItem.Name = StringDecoder.GetString(-1650032736)
        Me.LizenzToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.LizenzToolStripMenuItem.Text = StringDecoder.GetString(-1650032698)
        '
        'ToolStripSeparator3666
        '
        Me.ToolStripSeparator3666.Name = StringDecoder.GetString(-1650032661)
        Me.ToolStripSeparator3666.Size = New System.Drawing.Size(180, 6)
        '
        'ToolStripUpdateVersion3
        '
        Me.ToolStripUpdateVersion3.Image = ImageResources.GetImage34()
        Me.ToolStripUpdateVersion3.Name = StringDecoder.GetString(-1650032879)
        Me.ToolStripUpdateVersion3.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripUpdateVersion3.Text = StringDecoder.GetString(-1650032854)
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Image = ImageResources.GetImage25()
        Me.MenuItemExit.Name = StringDecoder.GetString(-1650032810)
        Me.MenuItemExit.Size = New System.Drawing.Size(183, 22)
        Me.MenuItemExit.Text = StringDecoder.GetString(-1650032791)
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Font = New System.Drawing.Font(StringDecoder.GetString(-1650045435), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemPage, Me.EditMenuItem, Me.ViewMenuItem, Me.ToolsMenuItem})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = StringDecoder.GetString(-1650034532)
        Me.MenuStripMain.Size = New System.Drawing.Size(952, 24)
        Me.MenuStripMain.TabIndex = 4
        Me.MenuStripMain.Text = StringDecoder.GetString(-1650034532)
        '
        'ToolStripMenuItemPage
        '
        Me.ToolStripMenuItemPage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem, Me.AboutMenuItem, Me.SettingsMenuItem, Me.ExitMenuItem, Me.MenuItemMerge, Me.FindMenuItem, Me.Separator06, Me.MenuItem22})
        Me.ToolStripMenuItemPage.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034557)), System.Drawing.Image)
        Me.ToolStripMenuItemPage.Name = StringDecoder.GetString(-1650034524)
        Me.ToolStripMenuItemPage.Size = New System.Drawing.Size(96, 20)
        Me.ToolStripMenuItemPage.Text = StringDecoder.GetString(-1650034437)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034454)), System.Drawing.Image)
        Me.HelpMenuItem.Name = StringDecoder.GetString(-1650034688)
        Me.HelpMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.HelpMenuItem.Text = StringDecoder.GetString(-1650046931)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = ImageResources.GetImage22()
        Me.AboutMenuItem.Name = StringDecoder.GetString(-1650034652)
        Me.AboutMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AboutMenuItem.Text = StringDecoder.GetString(-1650046871)
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034576)), System.Drawing.Image)
        Me.SettingsMenuItem.Name = StringDecoder.GetString(-1650034292)
        Me.SettingsMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SettingsMenuItem.Text = StringDecoder.GetString(-1650046520)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034266)), System.Drawing.Image)
        Me.ExitMenuItem.Name = StringDecoder.GetString(-1650034191)
        Me.ExitMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ExitMenuItem.Text = StringDecoder.GetString(-1650047430)
        '
        'MenuItemMerge
        '
        Me.MenuItemMerge.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034422)), System.Drawing.Image)
        Me.MenuItemMerge.Name = StringDecoder.GetString(-1650034395)
        Me.MenuItemMerge.Size = New System.Drawing.Size(211, 22)
        Me.MenuItemMerge.Text = StringDecoder.GetString(-1650046286)
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = CType(resources.GetObject(StringDecoder.GetString(-1650034306)), System.Drawing.Image)
        Me.FindMenuItem.Name = StringDecoder.GetString(-1650034040)
        Me.FindMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.FindMenuItem.Text = StringDecoder.GetString(-1650046446)
        '
        'Separator06
        '
        Me.Separator06.Name = StringDecoder.GetString(-1650034016)
        Me.Separator06.Size = New System.Drawing.Size(208, 6)
        '
        'MenuItem22
        '
        Me.MenuItem22.Image = ImageResources.GetImage10()
        Me.MenuItem22.Name = StringDecoder.GetString(-1650033969)
        Me.MenuItem22.Size = New System.Drawing.Size(211, 22)
        Me.MenuItem22.Text = StringDecoder.GetString(-1650047369)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportAllMenuItem, Me.MenuItem01, Me.MenuItem02})
        Me.EditMenuItem.Image = ImageResources.GetImage05()
        Me.EditMenuItem.Name = StringDecoder.GetString(-1650033942)
        Me.EditMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.EditMenuItem.Text = StringDecoder.GetString(-1650034165)
        '
        'ExportAllMenuItem
        '
        Me.ExportAllMenuItem.Image = ImageResources.GetImage29()
        Me.ExportAllMenuItem.Name = StringDecoder.GetString(-1650034172)
        Me.ExportAllMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportAllMenuItem.Text = StringDecoder.GetString(-1650047739)
        '
        'MenuItem01
        '
        Me.MenuItem01.Image = ImageResources.GetImage30()
        Me.MenuItem01.Name = StringDecoder.GetString(-1650034140)
        Me.MenuItem01.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem01.Text = StringDecoder.GetString(-1650034055)
        '
        'MenuItem02
        '
        Me.MenuItem02.Image = ImageResources.GetImage14()
        Me.MenuItem02.Name = StringDecoder.GetString(-1650034066)
        Me.MenuItem02.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem02.Text = StringDecoder.GetString(-1650047665)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem03, Me.MenuItem04, Me.MenuItem05})
        Me.ViewMenuItem.Image = ImageResources.GetImage23()
        Me.ViewMenuItem.Name = StringDecoder.GetString(-1650033789)
        Me.ViewMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ViewMenuItem.Text = StringDecoder.GetString(-1650033746)
        '
        'MenuItem03
        '
        Me.MenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem07, Me.MenuItem08})
        Me.MenuItem03.Image = ImageResources.GetImage11()
        Me.MenuItem03.Name = StringDecoder.GetString(-1650033703)
        Me.MenuItem03.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem03.Text = StringDecoder.GetString(-1650033386)
        '
        'MenuItem07
        '
        Me.MenuItem07.Image = ImageResources.GetImage13()
        Me.MenuItem07.Name = StringDecoder.GetString(-1650033671)
        Me.MenuItem07.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem07.Text = StringDecoder.GetString(-1650033902)
        '
        'MenuItem08
        '
        Me.MenuItem08.Image = ImageResources.GetImage12()
        Me.MenuItem08.Name = StringDecoder.GetString(-1650033916)
        Me.MenuItem08.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem08.Text = StringDecoder.GetString(-1650033827)
        '
        'MenuItem04
        '
        Me.MenuItem04.Image = ImageResources.GetImage21()
        Me.MenuItem04.Name = StringDecoder.GetString(-1650033797)
        Me.MenuItem04.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem04.Text = StringDecoder.GetString(-1650035554)
        '
        'MenuItem05
        '
        Me.MenuItem05.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem06})
        Me.MenuItem05.Image = ImageResources.GetImage06()
        Me.MenuItem05.Name = StringDecoder.GetString(-1650035584)
        Me.MenuItem05.Size = New System.Drawing.Size(152, 22)
        Me.MenuItem05.Text = StringDecoder.GetString(-1650045978)
        '
        'MenuItem06
        '
        Me.MenuItem06.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.MenuItem06.Image = ImageResources.GetImage31()
        Me.MenuItem06.Name = StringDecoder.GetString(-1650035552)
        Me.MenuItem06.Size = New System.Drawing.Size(101, 22)
        Me.MenuItem06.Text = StringDecoder.GetString(-1650035518)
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
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem09, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.Separator05, Me.MenuItem13})
        Me.ToolsMenuItem.Image = ImageResources.GetImage26()
        Me.ToolsMenuItem.Name = StringDecoder.GetString(-1650034996)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ToolsMenuItem.Text = StringDecoder.GetString(-1650034968)
        '
        'MenuItem09
        '
        Me.MenuItem09.Image = ImageResources.GetImage24()
        Me.MenuItem09.Name = StringDecoder.GetString(-1650034972)
        Me.MenuItem09.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem09.Text = StringDecoder.GetString(-1650032921)
        '
        'MenuItem10
        '
        Me.MenuItem10.Image = ImageResources.GetImage09()
        Me.MenuItem10.Name = StringDecoder.GetString(-1650035142)
        Me.MenuItem10.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem10.Text = StringDecoder.GetString(-1650035105)
        '
        'MenuItem11
        '
        Me.MenuItem11.Image = ImageResources.GetImage03()
        Me.MenuItem11.Name = StringDecoder.GetString(-1650035133)
        Me.MenuItem11.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem11.Text = StringDecoder.GetString(-1650032698)
        '
        'Separator05
        '
        Me.Separator05.Name = StringDecoder.GetString(-1650035104)
        Me.Separator05.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItem13
        '
        Me.MenuItem13.Image = ImageResources.GetImage25()
        Me.MenuItem13.Name = StringDecoder.GetString(-1650034801)
        Me.MenuItem13.Size = New System.Drawing.Size(173, 22)
        Me.MenuItem13.Text = StringDecoder.GetString(-1650032791)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 424)
        Me.Controls.Add(Me.KryptonPanel3)
        Me.Controls.Add(Me.ToolStripContainer3)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Updater)
        Me.Controls.Add(Me.MenuStripMain)
        Me.Icon = CType(resources.GetObject(StringDecoder.GetString(-1650043758)), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripMain
        Me.Name = StringDecoder.GetString(-1650034783)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringDecoder.GetString(-1650042037)
        Me.TextExtra = String.Empty
        Me.ContextMenuStripTree.ResumeLayout(False)
        Me.ContextMenuStripList.ResumeLayout(False)
        Me.ContextMenuStripReminder.ResumeLayout(False)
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
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Updater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStripMain.ResumeLayout(False)
        Me.MenuStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
