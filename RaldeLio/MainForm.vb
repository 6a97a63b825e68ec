' Defines the main window as a Krypton form that holds the designer's controls and a few fields of
' shared browsing state. The constructor must run InitializeComponent before anything else. It
' then applies the saved palette mode, gives the navigation tree its context menu and places four
' drop-down menu buttons on the toolbar. Private accessor functions return the designer's controls
' under one set of names for the event handlers. Dispose releases the designer's component
' container before the base form tears down its own handle.
Imports Ps.Library
Imports System.ComponentModel
Imports DevExpress.Skins
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents control field lets a handler elsewhere in the class bind with a Handles
    ''' clause. Renaming one of these fields breaks every Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents FilesToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AddFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FoldersToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AddNewFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Nothing is attached to this menu until the constructor assigns it to NavigationTree.
    ''' </summary>
    Friend WithEvents ContextMenuFolders As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewFolder_ContextMenuFolders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameFolder_ContextMenuFolders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFolder_ContextMenuFolders As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This file dialog is declared with the fully qualified Global path, unlike the other
    ''' controls. Both forms name the same type.
    ''' </summary>
    Friend WithEvents OpenDialog As Global.System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuFiles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddFile_ContextMenuFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveFile_ContextMenuFiles As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The tray icon is also reachable through GetTrayIcon. ContextMenuNotifyIcon is declared
    ''' separately below.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents OpenFile_ContextMenuFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Properties_ContextMenuFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SeparatorToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ConsolidateFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupPDFShelfDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents UserGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineTutorialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportABugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutPDFShelfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuNotifyIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenPDFShelf_ContextMenuNotifyIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Options_ContextMenuNotifyIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Exit_ContextMenuNotifyIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ToolStripContainer3 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents TopPanel As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents DeleteShelfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDFFileFinderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkinsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BackupDatabaseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserGuideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyALicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportABugToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutPDFShelfToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalOffice2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkBlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkPurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_AddFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_RemoveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_AddShelf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_RemoveShelf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton_ViewDocumentMeta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This updater control comes from the wyDay.Controls library and is raised through WithEvents
    ''' like the standard controls.
    ''' </summary>
    Friend WithEvents AutomaticUpdater1 As wyDay.Controls.AutomaticUpdater
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Field initializers run before the constructor body, so the list from
    ''' FolderList.GetFolderList already exists when InitializeComponent and the palette setup run.
    ''' </summary>
    Private _folderList As FolderList = FolderList.GetFolderList()
    ''' <summary>
    ''' Because this field is WithEvents, assigning a new Document detaches the Handles-bound
    ''' handlers from the old instance and attaches them to the new one. Assigning Nothing leaves
    ''' the handlers bound to no object.
    ''' </summary>
    Friend WithEvents xDocument As Document
    ''' <summary>
    ''' The same WithEvents rewiring applies here whenever a different Folder is assigned.
    ''' </summary>
    Friend WithEvents xFolder As Folder
    ''' <summary>
    ''' This field holds a tree node reference and starts as Nothing.
    ''' </summary>
    Private _selectedTreeNode As TreeNode
    ''' <summary>
    ''' This point starts at Point.Empty (0, 0) until something assigns a mouse position to it.
    ''' </summary>
    Private _mouseLocation As Point
    ''' <summary>
    ''' This field holds a grid hit-test result and starts explicitly as Nothing. Code that reads it
    ''' must expect Nothing until a hit test has been stored.
    ''' </summary>
    Private DragHitInfo As GridHitInfo = Nothing

#Region " General Form Event Handlers "

#Region " New "

    ''' <summary>
    ''' The order of steps matters here: the designer fields referenced below are Nothing until
    ''' InitializeComponent creates them. Moving any of these lines above that call would throw a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        '********************
        'Application Specific
        '********************
        Me.GetPaletteManager().GlobalPaletteMode = CType(My.Settings.PaleteModeManager, ComponentFactory.Krypton.Toolkit.PaletteModeManager)

        ' The designer makes the tree's menu and the toolbar's drop-down menus but hands them to
        ' no control.
        NavigationTree.ContextMenuStrip = ContextMenuFolders
        ' The array order sets the left-to-right order on the toolbar: Files, then Folders, Tools,
        ' Help. These buttons follow any items the designer already placed in ToolStrip2. Running
        ' this line a second time would add the same items again.
        ToolStrip2.Items.AddRange(New ToolStripItem() {FilesToolStripDropDownButton, FoldersToolStripDropDownButton, ToolsToolStripDropDownButton, HelpToolStripDropDownButton})
    End Sub

#End Region

#Region " Dispose "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is created only when the designer has components that need one, so it can
        ' be Nothing. When disposing is False, the call came from finalization and managed objects
        ' must not be touched.
        If disposing AndAlso _components IsNot Nothing Then
            ' Disposing the container also disposes the components registered in it.
            _components.Dispose()
        End If
        ' This call runs in both cases so the base form always releases its window resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#End Region


#Region " Control accessors "

    ' The handlers reach the designer's controls through these names.

    Private Function GetDataView() As DevExpress.XtraGrid.Views.Grid.GridView
        ' Returns the grid view that shows the document rows.
        Return DataView
    End Function

    ''' <summary>
    ''' Returns the binding source that feeds the grid. Changing its data here changes what DataView
    ''' displays.
    ''' </summary>
    Private Function GetDataSource() As System.Windows.Forms.BindingSource
        Return DataSource
    End Function

    ''' <summary>
    ''' Returns the folder tree, which has ContextMenuFolders attached once the constructor
    ''' finishes.
    ''' </summary>
    Private Function GetNavigationTree() As System.Windows.Forms.TreeView
        Return NavigationTree
    End Function

    ''' <summary>
    ''' Returns the Krypton header group control.
    ''' </summary>
    Private Function GetHeaderGroup() As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Return HeaderGroup
    End Function

    ''' <summary>
    ''' Returns the Krypton split container, a separate control from TopPanel.
    ''' </summary>
    Private Function GetSplitContainer() As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
        Return SplitContainer
    End Function

    ''' <summary>
    ''' The accessor name and the field name differ: this returns the cboSearchBy combo box.
    ''' </summary>
    Private Function GetFilterComboBox() As ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Return cboSearchBy
    End Function

    ''' <summary>
    ''' Returns the text box holding the search text.
    ''' </summary>
    Private Function GetSearchTextBox() As ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Return SearchTextBox
    End Function

    ''' <summary>
    ''' Returns ContextMenuFiles, the menu offering the open, add, remove and properties file items.
    ''' </summary>
    Private Function GetGridContextMenu() As System.Windows.Forms.ContextMenuStrip
        Return ContextMenuFiles
    End Function

    ''' <summary>
    ''' Returns NotifyIcon1, the tray icon.
    ''' </summary>
    Private Function GetTrayIcon() As System.Windows.Forms.NotifyIcon
        Return NotifyIcon1
    End Function

    ''' <summary>
    ''' The constructor uses this accessor to set GlobalPaletteMode. Because it is global, that
    ''' setting applies to Krypton controls beyond this form.
    ''' </summary>
    Private Function GetPaletteManager() As ComponentFactory.Krypton.Toolkit.KryptonManager
        Return PaletteManager
    End Function

    ''' <summary>
    ''' Unlike its neighbours, this accessor has no Get prefix, and it returns the GridListDocs
    ''' control itself rather than its view.
    ''' </summary>
    Private Function DocumentGrid() As DevExpress.XtraGrid.GridControl
        Return GridListDocs
    End Function

#End Region

End Class
