' Sets up the main form and handles its top-level events. On load it restores the saved palette
' mode and fills the status filter. It then builds the folder tree under a "My Library" root,
' querying FolderList level by level, and loads documents for folder 0. If no documents exist yet,
' it offers the settings dialog. On close it hides the tray icon and saves the palette mode. Add
' and remove clicks from toolbar, menus and context menus go to shared helpers, and pressing "p"
' registers Pdfium.ocx with regsvr32.
Imports System.IO
Imports Ps.Library

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Windows Form Designer generated code "

    Friend WithEvents Separator01 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator02 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator04 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator05 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator06 As System.Windows.Forms.ToolStripSeparator

#End Region

    Private WithEvents CurrentDocument As Ps.Library.Document
    Private WithEvents CurrentFolder As Ps.Library.Folder

    Private Sub HandleDefaultEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    End Sub

    Private Sub HandleShortcutKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case "p"c
                Const path As String = "Pdfium.ocx"

                ' BaseDirectory normally ends with a path separator, so plain concatenation gives
                ' the full path of the control beside the executable.
                Dim strPath As String = AppDomain.CurrentDomain.BaseDirectory & path

                If File.Exists(strPath) Then
                    ' The path is wrapped in quotes so an install folder with spaces stays one
                    ' argument; Shell starts regsvr32 and returns without waiting for it.
                    Shell("regsvr32 " & """" & strPath & """", AppWinStyle.NormalFocus)
                Else
                    MsgBox("Pdfium.ocx not found !", MsgBoxStyle.Exclamation, "Category License")
                End If
        End Select
    End Sub

    Private Sub HandleHideAndSavePalette(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        GetTrayIcon.Visible = False
        ' The palette mode is stored as an Integer; HandleFormLoad casts it back to
        ' PaletteModeManager, so both places must use the same setting and numbering.
        My.Settings.PaleteModeManager = CInt(Me.GetPaletteManager.GlobalPaletteMode)
    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' สามารถ Drag & Drop ไฟล์ลงไปใน Tree
        DocumentGrid.AllowDrop = True
        GetNavigationTree.AllowDrop = True

        GetPaletteManager.GlobalPaletteMode = CType(My.Settings.PaleteModeManager, ComponentFactory.Krypton.Toolkit.PaletteModeManager)

        ' เพิ่มรายชื่อ Status
        GetFilterComboBox.Items.Add("In Process")
        GetFilterComboBox.Items.Add("Waiting")
        GetFilterComboBox.Items.Add("Inactive")
        GetFilterComboBox.Items.Add("Out of date")
        GetFilterComboBox.Items.Add("On Hold")
        ' Setting Text to the first item's string makes "In Process" the filter shown at startup.
        GetFilterComboBox.Text = "In Process"

        GetSplitContainer.Panel1Collapsed = True

        ' ให้มี Icon วาดข้างหน้าชื่อ Folder 
        GetNavigationTree.ImageList = Imagelist1

        ' จะทำการดึงรายชื่อ Folder มาใส่ใน TreeView ด้วย
        AddRootTreeNode()
        ' Expanding runs after the whole tree is built so every nested folder is visible at once.
        GetNavigationTree.ExpandAll()

        ' ดึงไฟล์ทั้งหมดทันทีหลังเสร็จจาก Function --> AddRootTreeNode
        LoadDocuments(0)

        Dim MyDocList As DocumentList = DocumentList.GetDocumentList()
        ' An empty document list is taken as a first run, so the user is asked about administrator
        ' setup.
        If MyDocList.Count <= 0 Then
            Dim Answer As String = String.Empty

            Answer = MsgBox("Start with Using UserProfile. Do you want to be Administrator ?", MsgBoxStyle.YesNo, "Category License")
            If Answer = MsgBoxResult.Yes Then
                ' ShowDialog is modal, so the load handler resumes only after the settings form
                ' closes.
                My.Forms.SettingsForm.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one node per folder in the given list and hands each one to AddFolderNodesById for its
    ''' descendants. Tags hold the folder ID as a String, image 1 shows unselected and image 0
    ''' selected.
    ''' </summary>
    Private Sub AddFolderNodes(ByVal Folders As FolderList, ByVal ParentNode As TreeNode)
        Dim ChildNode As TreeNode
        For Each fi As FolderInfo In Folders
            ChildNode = New TreeNode
            ChildNode.Text = fi.Name
            ChildNode.Tag = fi.FolderID.ToString
            ChildNode.ImageIndex = 1
            ChildNode.SelectedImageIndex = 0
            ChildNode.StateImageIndex = 1

            ParentNode.Nodes.Add(ChildNode)
            AddFolderNodesById(fi.FolderID, ChildNode)
        Next
    End Sub

    Private Sub AddRootTreeNode()
        ' Create Root Folder
        Dim RootNode As TreeNode = New TreeNode
        RootNode.Text = "My Library"
        ' The root tag is the Integer 0, while folder nodes carry String IDs, so code reading Tag
        ' must accept both types.
        RootNode.Tag = 0
        ' Image index 4 needs Imagelist1 to hold at least five images.
        RootNode.ImageIndex = 4
        RootNode.SelectedImageIndex = 4
        RootNode.StateImageIndex = 4
        GetNavigationTree.Nodes.Add(RootNode)

        ' _folderList supplies the top-level folders; every deeper level is fetched by ID during
        ' recursion.
        AddFolderNodes(_folderList, RootNode)
    End Sub

    ''' <summary>
    ''' Runs one FolderList query per folder. A folder with no children returns an empty list, which
    ''' ends that branch of the recursion.
    ''' </summary>
    Private Sub AddFolderNodesById(ByVal ParentID As Integer, ByVal ParentNode As TreeNode)
        Dim Folders As FolderList = FolderList.GetFolderList(ParentID)
        Dim ChildNode As TreeNode
        For Each fi As FolderInfo In Folders
            ChildNode = New TreeNode
            ChildNode.Text = fi.Name
            ChildNode.Tag = fi.FolderID.ToString
            ChildNode.ImageIndex = 1
            ChildNode.SelectedImageIndex = 0
            ChildNode.StateImageIndex = 1

            ParentNode.Nodes.Add(ChildNode)
            AddFolderNodesById(fi.FolderID, ChildNode)
        Next
    End Sub

    ''' <summary>
    ''' One handler serves the toolbar button, both menu items and the context-menu item, so adding
    ''' behaves the same from each.
    ''' </summary>
    Private Sub OnAddFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_AddFile.Click, addNewDocumentToolStripMenuItem.Click, AddFile_ContextMenuFiles.Click, AddFileToolStripMenuItem.Click
        ShowOpenFileDialog()
    End Sub

    Private Sub HandleBlankClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' As with adding, all four remove controls share DeleteSelectedDocuments.
    ''' </summary>
    Private Sub OnRemoveFilesClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_RemoveFile.Click, removeDocumentsToolStripMenuItem.Click, RemoveFile_ContextMenuFiles.Click, RemoveFileToolStripMenuItem.Click
        DeleteSelectedDocuments()
    End Sub

    Private Sub ShowOpenFileDialog()
        OpenDialog.Title = "Select PDF file"
        ' FileName "*.pdf" makes the dialog open showing only PDFs, even before the filter is
        ' changed.
        OpenDialog.FileName = "*.pdf"
        OpenDialog.Filter = " Pdf File (*.pdf)|*.pdf|All files (*.*)|*.*"
        OpenDialog.RestoreDirectory = True
        OpenDialog.DefaultExt = "*.pdf"

        If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Only OK passes the dialog on for import, so Cancel leaves the library unchanged.
            ImportPdfFromDialog(OpenDialog)
        End If
    End Sub

End Class
