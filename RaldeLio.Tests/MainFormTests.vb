Imports System.IO
Imports System.Reflection
Imports Ps.Library
Imports RaldeLio
Imports Xunit

''' <summary>
''' What the main window does, through the window as the program builds it, on a real database.
''' </summary>
Public Class MainFormTests
    Inherits DatabaseTest

    ''' <summary>
    ''' The main window as the program opens it; on an empty library the first-start question is
    ''' answered No.
    ''' </summary>
    Friend Shared Function OpenMainForm(ByVal ui As Ui) As MainForm
        ' Only an empty library asks the first-start question, and answering No skips the settings
        ' dialog. The answer is queued before the form is built and waits in the Ui queue until
        ' the box appears.
        If DocumentList.GetDocumentList().Count = 0 Then ui.ExpectMessage(DialogResult.No)
        Dim form As New MainForm()
        ' Show, followed by Pump's five DoEvents rounds, lets loading and the first-start question
        ' run before the form is returned.
        form.Show()
        Ui.Pump()
        Return form
    End Function

    ''' <summary>
    ''' This stores a row without touching the file, and derives the names from the path. For
    ''' example, "/tmp/a.pdf" gets the file name "a.pdf" and the title "Title of a.pdf". Shelf 0
    ''' leaves the document on no shelf.
    ''' </summary>
    Friend Shared Function StoreDocument(ByVal fullName As String, ByVal shelfID As Integer) As Document
        Dim doc As Document = Document.NewDocument()
        doc.FullName = fullName
        doc.FileName = Path.GetFileName(fullName)
        doc.Title = "Title of " & doc.FileName
        doc.ShelfID = shelfID
        doc.Save()
        Return doc
    End Function

    ''' <summary>
    ''' A parent id of 0 makes a top-level folder.
    ''' </summary>
    Friend Shared Function StoreFolder(ByVal name As String, ByVal parentID As Integer) As Folder
        Dim f As Folder = Folder.NewFolder()
        f.Name = name
        f.ParentID = parentID
        f.Save()
        Return f
    End Function

    Friend Shared Sub SelectRow(ByVal form As MainForm, ByVal index As Integer)
        ' Both the current cell and the row's selection are set, as a user's click on the row
        ' would do.
        form.GridListDocs.CurrentCell = form.GridListDocs.Rows(index).Cells(0)
        form.GridListDocs.Rows(index).Selected = True
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as Windows Forms does.
    ''' </summary>
    Friend Shared Sub Raise(ByVal target As Control, ByVal onMethod As String, ByVal args As EventArgs)
        ' This looks up a non-public instance method by name whose parameter accepts the runtime
        ' type of args, so "OnDragDrop" is found for DragEventArgs. If nothing matches, method is
        ' Nothing and Invoke throws.
        Dim method As MethodInfo = target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {args.GetType()}, Nothing)
        method.Invoke(target, New Object() {args})
    End Sub

    Private Shared Function FolderNode(ByVal form As MainForm, ByVal name As String) As TreeNode
        ' Only the root's direct children are searched, and First throws if none has that text.
        Return form.NavigationTree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(node) node.Text = name)
    End Function

    <Fact>
    Public Sub StartShowsNestedShelves()
        Dim parent As Folder = StoreFolder("Papers", 0)
        StoreFolder("Physics", parent.FolderID)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            Dim root As TreeNode = form.NavigationTree.Nodes(0)
            Assert.Equal("My Library", root.Text)
            Assert.Equal("Papers", root.Nodes(0).Text)
            Assert.Equal("Physics", root.Nodes(0).Nodes(0).Text)
            ' Only the first-start box was met, so building the nested tree opened no other
            ' dialog.
            Assert.Equal({"MessageBoxForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub StartBindsTheUnshelvedDocuments()
        StoreDocument("/tmp/one.pdf", 0)
        ' One document stays at shelf 0 and one goes on a new shelf; the start view is expected to
        ' list only the first.
        StoreDocument("/tmp/shelved.pdf", StoreFolder("Papers", 0).FolderID)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            Assert.Equal(1, form.DataView.RowCount)
            ' Items in DataSource are DocumentInfo objects.
            Assert.Equal("/tmp/one.pdf", CType(form.DataSource(0), DocumentInfo).FullName)
        End Using
    End Sub

    <Fact>
    Public Sub FirstStartQuestionOpensTheSettings()
        Using ui As New Ui()
            ' No document is stored, so the first-start box appears. Answering Yes opens
            ' SettingsForm, which is cancelled here.
            ui.ExpectMessage(DialogResult.Yes)
            ui.Expect("SettingsForm", Sub(dialog) dialog.DialogResult = DialogResult.Cancel)
            Dim form As New MainForm()
            form.Show()
            Ui.Pump()
            Assert.Equal({"MessageBoxForm", "SettingsForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub AddPdfThroughTheDialog()
        Dim pdf As String = Ui.MakePdf("added.pdf", "Added title", "Ann Author", 3)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ' The answer types the path into the dialog's combo box that shows "*.pdf", then
            ' presses its accept button.
            ui.ExpectOpenFile(pdf)
            form.ToolStripButton_AddFile.PerformClick()
            ' Pending messages are pumped before the grid rows are counted.
            Ui.Pump()
            Assert.Equal(1, form.DataView.RowCount)
            Dim doc As Document = Document.GetDocumentByFullPath(pdf)
            ' The page count comes from the three-page file Ui.MakePdf wrote, not from
            ' StoreDocument.
            Assert.Equal(3, doc.Pages)
            Assert.Equal("added.pdf", doc.FileName)
            Assert.Equal({"MessageBoxForm", "DialogForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub DroppedPdfIsImportedOnce()
        Dim pdf As String = Ui.MakePdf("dropped.pdf", "Dropped", "Dee", 1)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ' The payload is FileDrop data holding one path, with Copy offered and allowed, as a
            ' file dragged from outside arrives.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {pdf}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            Raise(form.GridListDocs, "OnDragDrop", drop)
            Assert.Equal(1, form.DataView.RowCount)
            ui.ExpectMessage(DialogResult.OK)
            ' The same drop again is expected to raise one message, answered OK, and to store
            ' nothing new.
            Raise(form.GridListDocs, "OnDragDrop", drop)
            Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Documents"))
            Assert.Equal({"MessageBoxForm", "MessageBoxForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAMissingFileIsReported()
        ' No file exists at the stored path.
        StoreDocument("/tmp/not-there.pdf", 0)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            SelectRow(form, 0)
            ui.ExpectMessage(DialogResult.OK)
            ' Opening the selected row's missing file is expected to show one message instead of
            ' opening anything.
            form.openDocumentToolStripMenuItem.PerformClick()
            Assert.Equal({"MessageBoxForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub NewShelfIsStoredUnderTheSelectedNode()
        Dim papers As Folder = StoreFolder("Papers", 0)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            form.NavigationTree.SelectedNode = FolderNode(form, "Papers")
            ' The new, still unnamed shelf is added as the first child of the selected Papers
            ' node.
            form.ToolStripButton_AddShelf.PerformClick()
            Dim node As TreeNode = FolderNode(form, "Papers").Nodes(0)
            ' Ending the label edit with "Reports" is what stores the folder. The node's Tag is
            ' then read as the stored folder's id.
            Raise(form.NavigationTree, "OnAfterLabelEdit", New NodeLabelEditEventArgs(node, "Reports"))
            Dim stored As Folder = Folder.GetFolder(node.Tag)
            Assert.Equal("Reports", stored.Name)
            Assert.Equal(papers.FolderID, stored.ParentID)
            ' A cancelled edit of a new shelf leaves no unstored node behind.
            form.ToolStripButton_AddShelf.PerformClick()
            ' Built without a label, the event args carry Label Nothing, as a cancelled edit does.
            Raise(form.NavigationTree, "OnAfterLabelEdit", New NodeLabelEditEventArgs(FolderNode(form, "Papers").Nodes(1)))
            ' Only "Reports" remains under Papers.
            Assert.Equal(1, FolderNode(form, "Papers").Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RenameShelf()
        Dim papers As Folder = StoreFolder("Papers", 0)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            Dim node As TreeNode = FolderNode(form, "Papers")
            form.NavigationTree.SelectedNode = node
            ' Selecting a node sets the header to its path from the root, joined with backslashes.
            Assert.Equal("My Library\Papers", form.HeaderGroup.Text)
            form.renameShelfToolStripMenuItem.PerformClick()
            Raise(form.NavigationTree, "OnAfterLabelEdit", New NodeLabelEditEventArgs(node, "Articles"))
            ' The new name is read back from the database, not from the tree.
            Assert.Equal("Articles", Folder.GetFolder(papers.FolderID).Name)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteShelfUnshelvesItsDocuments()
        Dim papers As Folder = StoreFolder("Papers", 0)
        StoreDocument("/tmp/shelved.pdf", papers.FolderID)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            form.NavigationTree.SelectedNode = FolderNode(form, "Papers")
            ' Removing a shelf asks for confirmation, so Yes is queued before the click.
            ui.ExpectMessage(DialogResult.Yes)
            form.ToolStripButton_RemoveShelf.PerformClick()
            Assert.Equal(0, form.NavigationTree.Nodes(0).Nodes.Count)
            Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Folders"))
            ' The document from the deleted shelf is expected back among the unshelved ones, kept
            ' rather than deleted.
            Assert.Equal(1, DocumentList.GetDocumentList().Count)
        End Using
    End Sub

    <Fact>
    Public Sub SearchByFileName()
        StoreDocument("/tmp/annual report.pdf", 0)
        StoreDocument("/tmp/invoice.pdf", 0)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ' Index 0 of the search combo box is expected to search by file name.
            form.cboSearchBy.SelectedIndex = 0
            ' Upper case still matches "annual report.pdf", so the search is expected to ignore
            ' case.
            form.SearchTextBox.Text = "REPORT"
            ' The toolbar button opens the search pane before the pane's own button runs the
            ' search.
            form.ToolStripSearch.PerformClick()
            form.btnSearch.PerformClick()
            Assert.Equal(1, form.DataView.RowCount)
            Assert.Equal("/tmp/annual report.pdf", CType(form.DataSource(0), DocumentInfo).FullName)
        End Using
    End Sub

    <Fact>
    Public Sub DetailsPaneAndContextMenuState()
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ' The split container's first panel starts collapsed. The search menu item opens it
            ' and btnClose collapses it again.
            Assert.True(form.SplitContainer.Panel1Collapsed)
            form.searchDocumentsToolStripMenuItem.PerformClick()
            Assert.False(form.SplitContainer.Panel1Collapsed)
            form.btnClose.PerformClick()
            Assert.True(form.SplitContainer.Panel1Collapsed)
            ' On the grid in its start state, item 0 is expected disabled and item 2 enabled.
            form.ContextMenuFiles.Show(form.GridListDocs, New Point(5, 5))
            Assert.False(form.ContextMenuFiles.Items(0).Enabled)
            Assert.True(form.ContextMenuFiles.Items(2).Enabled)
            form.ContextMenuFiles.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MinimiseToTrayAndRestore()
        Using ui As New Ui()
            ' Under Xvfb Mono cannot minimise a window on screen, so the window is minimised
            ' before it is first shown, while the state is still its own.
            Dim form As New MainForm()
            form.WindowState = FormWindowState.Minimized
            ' OnResize is raised by hand after the state is set, so the form's resize handling
            ' sees it minimised. The window is then expected hidden and the tray icon shown.
            Raise(form, "OnResize", EventArgs.Empty)
            Assert.False(form.Visible)
            Assert.True(form.NotifyIcon1.Visible)
            ' Shown while still minimised, Mono would hide the window again at once.
            form.WindowState = FormWindowState.Normal
            ' The library is empty, so reopening from the tray asks the first-start question
            ' again. No is queued before the click.
            ui.ExpectMessage(DialogResult.No)
            form.OpenPDFShelf_ContextMenuNotifyIcon.PerformClick()
            Assert.True(form.Visible)
            Assert.Equal(FormWindowState.Normal, form.WindowState)
            Assert.False(form.NotifyIcon1.Visible)
            form.Exit_ContextMenuNotifyIcon.PerformClick()
            ' Exit from the tray menu is expected to dispose the form, not just hide it.
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub PaletteModeIsSavedAndReadBack()
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ' Closing the form is expected to save this mode to the user settings as its integer
            ' value.
            form.PaletteManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkBlue
            form.Close()
            Assert.False(form.NotifyIcon1.Visible)
            Assert.Equal(CInt(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkBlue), RaldeLio.My.MySettings.Default.PaleteModeManager)
            ' The palette is changed after closing, so the second window shows SparkBlue only if
            ' it reads the value from the settings.
            form.PaletteManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
            ' The library is still empty, so the second window asks the first-start question
            ' again.
            ui.ExpectMessage(DialogResult.No)
            Dim again As MainForm = OpenMainForm(ui)
            Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkBlue, again.PaletteManager.GlobalPaletteMode)
            ' The value is reset so that later tests start on the default mode, because the
            ' settings object is shared by every test.
            RaldeLio.My.MySettings.Default.PaleteModeManager = 0
        End Using
    End Sub

    <Fact>
    Public Sub SettingsDialogSavesThePaletteMode()
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.Expect("SettingsForm", Sub(dialog)
                                          ' SelectedItem is set to an enum value, so the combo box
                                          ' is expected to hold PaletteModeManager values.
                                          CType(dialog, SettingsForm).cboPaletteMode.SelectedItem = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkOrange
                                          CType(dialog, SettingsForm).btnOK.PerformClick()
                                      End Sub)
            form.OptionsToolStripMenuItem1.PerformClick()
            Assert.Equal(CInt(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkOrange), RaldeLio.My.MySettings.Default.PaleteModeManager)
            RaldeLio.My.MySettings.Default.PaleteModeManager = 0
            ' Save writes the reset value back, so the persisted settings do not keep SparkOrange.
            RaldeLio.My.MySettings.Default.Save()
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsItsMessage()
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.ExpectMessage(DialogResult.OK)
            ' This second About item is expected to show a message box, whereas the other About
            ' item opens AboutMe.
            form.AboutPDFShelfToolStripMenuItem1.PerformClick()
            Assert.Equal({"MessageBoxForm", "MessageBoxForm"}, ui.Seen)
        End Using
    End Sub

End Class
