' Connects the form's menus, toolbar, tray icon, shelf tree and document grid to catalogue actions
' on Ps.Library.Document, DocumentList and Folder. Grid rows are read by handle and column to get
' a document ID or a full path, and after a change LoadDocuments rebinds the grid's data source,
' either to one shelf or to the whole list. Tree nodes keep their folder ID in Tag, and 0 marks a
' node not yet stored: AddFolderNode starts a label edit, and OnFolderLabelEdited saves the folder
' or removes the node. The grid's MouseDown stores the press point and hit info, which the double
' click and the drag to the tree then read. Minimising hides the form behind the tray icon, and
' tray events bring it back.
Imports System.IO
Imports System.ComponentModel
Imports iTextSharp.text.pdf

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Instance declarations " ' Mouse position used to hit-test the grid
#End Region '--- End Instance declarations

#Region " Delete selected Documents "
    ''' <summary>
    ''' Deletes selected Document
    ''' </summary>
    Private Sub DeleteSelectedDocuments()
        ' With no selected rows nothing happens, not even a prompt.
        If GetDataView().SelectedRowsCount > 0 Then
            Dim n As Integer
            Dim reply As String = String.Empty
            n = 0
            ' The prompt text depends on the count, one row or several. The outer check guarantees
            ' at least one row, so one of the two cases always sets reply.
            Select Case GetDataView().SelectedRowsCount
                Case 1
                    reply = MsgBox(StringDecoder.GetString(-1650036730), MsgBoxStyle.YesNo, StringDecoder.GetString(-1650036611))
                Case Is > 1
                    reply = MsgBox(StringDecoder.GetString(-1650036627), MsgBoxStyle.YesNo, StringDecoder.GetString(-1650036611))
            End Select
            If reply = vbYes Then
                Dim DocumentID As Integer
                Dim selrow As Integer
                ' The loop walks from the last selected index down to 0. Removing a high row from
                ' the grid then leaves the lower selected handles, still to be read, where they
                ' were.
                For s As Integer = GetDataView().SelectedRowsCount - 1 To 0 Step -1
                    selrow = GetDataView().GetSelectedRows(s)
                    ' colDocumentId is read as the document ID here and in properties, drag-drop
                    ' and duplicate.
                    DocumentID = GetDataView().GetRowCellValue(selrow, colDocumentId)
                    'Call the Document Delete Method
                    Ps.Library.Document.DeleteDocument(DocumentID)
                    'Delete the row from the Grid
                    GetDataView().DeleteRow(selrow)
                    ' n counts the rows deleted and chooses the summary below. For example, three
                    ' confirmed rows give n = 3 and the plural message, prefixed with "3".
                    n += 1
                Next
                Select Case n
                    Case 0
                        Dim s As String = StringDecoder.GetString(-1650036262)
                        MsgBox(s, MsgBoxStyle.Information, StringDecoder.GetString(-1650045921) & My.Application.Info.Version.ToString)
                    Case 1
                        MsgBox(n & StringDecoder.GetString(-1650036284), MsgBoxStyle.Information, StringDecoder.GetString(-1650036611))
                    Case Is > 1
                        MsgBox(n & StringDecoder.GetString(-1650036467), MsgBoxStyle.Information, StringDecoder.GetString(-1650036611))
                End Select
                'Refresh the Documents
                LoadDocuments(GetNavigationTree().SelectedNode.Tag)
            End If
        End If
    End Sub
#End Region '--- End Delete selected Documents

#Region " Document Properties "
    ''' <summary>
    ''' The Properties item of the grid's context menu.
    ''' </summary>
    Private Sub OnPropertiesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Properties_ContextMenuFiles.Click
        ShowDocumentProperties()
    End Sub

    ''' <summary>
    ''' Displays the document properties
    ''' </summary>
    Private Sub ShowDocumentProperties()

        ' Only the first selected row is shown. With no selection, an information box is shown
        ' instead.
        If GetDataView().SelectedRowsCount > 0 Then
            Dim selrow As Integer
            selrow = GetDataView().GetSelectedRows(0)
            Dim nDocumentID As Integer = GetDataView().GetRowCellValue(selrow, colDocumentId)
            ' The dialog is modal, and the grid is not reloaded after it closes.
            Dim dpdoc As New DocumentProperties(nDocumentID)
            dpdoc.ShowDialog()
        Else
            MsgBox(StringDecoder.GetString(-1650036395), MsgBoxStyle.Information, StringDecoder.GetString(-1650036611))
        End If
    End Sub
#End Region '--- End Document Properties

#Region " Open Documents "
    ''' <summary>
    ''' The menu item and the context menu item share this handler.
    ''' </summary>
    Private Sub OnOpenFilesClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles openDocumentToolStripMenuItem.Click, OpenFile_ContextMenuFiles.Click
        OpenSelectedFiles()
    End Sub

    ''' <summary>
    ''' Opens each selected document with its default application
    ''' </summary>
    Private Sub OpenSelectedFiles()
        If GetDataView().SelectedRowsCount > 0 Then
            ' The Using block disposes the scope object when the loop ends, even if an exception
            ' leaves it. Its message is built from the selected-row count.
            Using New WaitCursorScope(StringDecoder.GetString(-1650036379) & GetDataView().SelectedRowsCount & StringDecoder.GetString(-1650036074))
                For index As Integer = GetDataView().SelectedRowsCount - 1 To 0 Step -1
                    Dim selrow As Integer = GetDataView().GetSelectedRows(index)
                    ' colFullName holds the full file path.
                    Dim filePath As String = GetDataView().GetRowCellValue(selrow, colFullName)
                    ' A missing file is reported with its path, and the loop goes on to the next
                    ' row.
                    If File.Exists(filePath) Then
                        Try
                            ' Process.Start on a file path opens it with the application linked to
                            ' its type. A Win32Exception is caught for each file, so the rest
                            ' still open. Other exceptions are not caught here.
                            Process.Start(filePath)
                        Catch ex As Win32Exception
                            MsgBox(StringDecoder.GetString(-1650036040), MsgBoxStyle.Critical, StringDecoder.GetString(-1650042037))
                        End Try
                    Else
                        MsgBox(StringDecoder.GetString(-1650043977) & filePath, MsgBoxStyle.Exclamation, StringDecoder.GetString(-1650044135))
                    End If
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Opens the given name but only while the grid has a selection. The selection itself is not
    ''' read.
    ''' </summary>
    Private Sub OpenFile(ByVal fileName As String)
        If GetDataView().SelectedRowsCount > 0 Then
            Using New WaitCursorScope(StringDecoder.GetString(-1650036379) & fileName)
                Process.Start(fileName)
            End Using
        End If
    End Sub
#End Region '--- End Open Documents

#Region " Import Documents "
    ''' <summary>
    ''' Imports the PDF chosen in the dialog
    ''' </summary>
    Private Sub ImportPdfFromDialog(ByVal dialog As OpenFileDialog)
        ' Only the dialog's FileName is used, which is the first file when several are chosen.
        Dim fileName As String = String.Empty
        fileName = dialog.FileName
        Dim reader As PdfReader
        Dim doc As Ps.Library.Document
        Try
            ' PdfReader parses the file at once. A file that cannot be read as a PDF throws here,
            ' and the catch reports the path.
            reader = New PdfReader(fileName)
            ' A fresh catalogue record is filled from entries in the reader's Info dictionary. The
            ' page count comes from the reader itself.
            doc = Ps.Library.Document.NewDocument()
            With doc
                .Author = reader.Info(StringDecoder.GetString(-1650044647))
                ' The two date entries are decoded with PdfDate.Decode only when present, so a
                ' missing date leaves the record's date unset.
                If reader.Info(StringDecoder.GetString(-1650044667)) <> Nothing Then
                    .CreationDate = PdfDate.Decode(reader.Info(StringDecoder.GetString(-1650044667)))
                End If
                .FileName = Path.GetFileName(fileName)
                .FullName = fileName
                .FolderPath = Path.GetDirectoryName(fileName)
                .Pages = reader.NumberOfPages
                .Keywords = reader.Info(StringDecoder.GetString(-1650044652))
                If reader.Info(StringDecoder.GetString(-1650044630)) <> Nothing Then
                    .ModificationDate = PdfDate.Decode(reader.Info(StringDecoder.GetString(-1650044630)))
                End If
                .Producer = reader.Info(StringDecoder.GetString(-1650044586))
                .Subject = reader.Info(StringDecoder.GetString(-1650044433))
                If reader.Info(StringDecoder.GetString(-1650044667)) <> Nothing Then
                    ' Mid(value, 3, 4) takes characters 3 to 6 of the same entry that guards
                    ' CreationDate. For a value shaped like "D:20190512…", that gives "2019".
                    .DocumentYear = Mid(reader.Info(StringDecoder.GetString(-1650044667)), 3, 4)
                End If
                .Title = reader.Info(StringDecoder.GetString(-1650044429))
                ' The record is placed on the shelf whose ID is the Tag of the tree's selected
                ' node, so a node must be selected.
                .ShelfID = GetNavigationTree().SelectedNode.Tag
                ' Save stores the record. The reader is then closed, and LoadDocuments runs with
                ' no argument, so the grid shows the whole list rather than the current shelf.
                .Save()
            End With
            doc = Nothing
            reader.Close()
            LoadDocuments()
        Catch ex As Exception
            ' If the PdfReader constructor threw, reader is still Nothing, so Close is called only
            ' on a reader that was opened.
            If reader IsNot Nothing Then reader.Close()
            MsgBox(StringDecoder.GetString(-1650035991) & fileName, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Imports a PDF unless it is already in the catalogue
    ''' </summary>
    Private Sub ImportPdf(ByVal pdfFile As String)
        ' Same field mapping as ImportPdfFromDialog, but the full path is first checked against
        ' the catalogue.
        Dim fileName As String = String.Empty
        fileName = pdfFile
        Dim reader As PdfReader
        Dim doc As Ps.Library.Document
        Try
            reader = New PdfReader(fileName)
            doc = Ps.Library.Document.NewDocument()
            ' The duplicate check uses the full path. The reader is already open at this point, so
            ' a file that fails to parse gets the failure message even if it is catalogued.
            If Not Ps.Library.Document.Exists(fileName) Then
                With doc
                    .Author = reader.Info(StringDecoder.GetString(-1650044647))
                    If reader.Info(StringDecoder.GetString(-1650044667)) <> Nothing Then
                        .CreationDate = PdfDate.Decode(reader.Info(StringDecoder.GetString(-1650044667)))
                    End If
                    .FileName = Path.GetFileName(fileName)
                    .FullName = fileName
                    .FolderPath = Path.GetDirectoryName(fileName)
                    .Pages = reader.NumberOfPages
                    .Keywords = reader.Info(StringDecoder.GetString(-1650044652))
                    If reader.Info(StringDecoder.GetString(-1650044630)) <> Nothing Then
                        .ModificationDate = PdfDate.Decode(reader.Info(StringDecoder.GetString(-1650044630)))
                    End If
                    .Producer = reader.Info(StringDecoder.GetString(-1650044586))
                    .Subject = reader.Info(StringDecoder.GetString(-1650044433))
                    .Title = reader.Info(StringDecoder.GetString(-1650044429))
                    If reader.Info(StringDecoder.GetString(-1650044667)) <> Nothing Then
                        .DocumentYear = Mid(reader.Info(StringDecoder.GetString(-1650044667)), 3, 4)
                    End If
                    .ShelfID = GetNavigationTree().SelectedNode.Tag
                    .Save()
                End With
                doc = Nothing
                reader.Close()
            Else
                reader.Close()
                MsgBox(StringDecoder.GetString(-1650036211) & fileName & StringDecoder.GetString(-1650036164), MsgBoxStyle.OkOnly, StringDecoder.GetString(-1650042037))
                ' Exit Sub inside the Try skips the reload below, because nothing was added.
                Exit Sub
            End If
            ' Runs only after a new record was saved.
            LoadDocuments()
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            ' Drag-dropped files get this failure message. The dialog path uses a different one.
            MsgBox(StringDecoder.GetString(-1650036143) & fileName, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region '--- End Import Documents

#Region " Load Documents "
    ''' <summary>
    ''' A ShelfID of 0 or less loads every document, and a positive value loads that shelf only. For
    ''' example, LoadDocuments(5) lists shelf 5, and LoadDocuments() lists all.
    ''' </summary>
    Public Sub LoadDocuments(Optional ByVal ShelfID As Integer = 0)
        ' Unbinding first leaves the grid empty while the list is fetched. If the fetch throws,
        ' the grid stays unbound.
        GetDataSource().DataSource = Nothing
        Dim oDocs As Ps.Library.DocumentList

        If ShelfID > 0 Then
            oDocs = Ps.Library.DocumentList.GetDocumentListByShelfID(ShelfID)
        Else
            oDocs = Ps.Library.DocumentList.GetDocumentList
        End If

        GetDataSource().DataSource = oDocs

    End Sub
#End Region '--- End Load Documents


#Region " View Menu "
    ''' <summary>
    ''' Closes the form
    ''' </summary>
    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click, ExitToolStripMenuItem.Click
        ' Two menu items share this close.
        Me.Close()
    End Sub

    Private Sub OnTrayEmptyClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region '--- End View Menu

#Region " Shelves - Add "
    Private Sub OnNewFolderClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles newShelfToolStripMenuItem.Click, ToolStripButton_AddShelf.Click, NewFolder_ContextMenuFolders.Click, AddNewFolderToolStripMenuItem.Click
        AddFolderNode()
    End Sub

    ''' <summary>
    ''' The new node gets the placeholder text and Tag 0. OnFolderLabelEdited relies on exactly this
    ''' pair to know the node is not yet stored.
    ''' </summary>
    Private Sub AddFolderNode()
        Dim folder As TreeNode = New TreeNode
        folder.Text = StringDecoder.GetString(-1650036100)
        folder.Tag = 0
        ' The node is added under the selected node, and that node's Tag later becomes the
        ' folder's ParentID.
        GetNavigationTree().SelectedNode.Nodes.Add(folder)
        folder.EnsureVisible()
        ' BeginEdit opens the in-place editor, and its end raises AfterLabelEdit, where the folder
        ' is saved.
        folder.BeginEdit()
    End Sub
#End Region '--- End Shelves - Add

#Region " Shelves - Edit "

    Private Sub OnFolderTreeIdle(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnRenameClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles renameShelfToolStripMenuItem.Click, RenameFolder_ContextMenuFolders.Click, EditFolderToolStripMenuItem.Click
        BeginRenameNode()
    End Sub

    Private Sub BeginRenameNode()
        ' The node whose text equals the heading set in OnFormLoad is never renamed. The delete
        ' handlers use the same test.
        If GetNavigationTree().SelectedNode.Text <> StringDecoder.GetString(-1650036575) Then
            ' LabelEdit is switched on here before BeginEdit.
            GetNavigationTree().LabelEdit = True
            GetNavigationTree().SelectedNode.BeginEdit()
        End If
    End Sub
#End Region '--- End Shelves - Edit

#Region " Shelves - Delete "
    Private Sub OnEditIdle(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub OnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteShelfToolStripMenuItem.Click, ToolStripButton_RemoveShelf.Click, DeleteFolder_ContextMenuFolders.Click, DeleteFolderToolStripMenuItem.Click
        ' The same protected node cannot be deleted from the menus or buttons.
        If GetNavigationTree().SelectedNode.Text <> StringDecoder.GetString(-1650036575) Then
            DeleteSelectedFolder()
        End If
    End Sub

    Private Sub OnTreeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NavigationTree.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' The Delete key on the tree deletes the selected folder, with the same guard.
            If GetNavigationTree().SelectedNode.Text <> StringDecoder.GetString(-1650036575) Then DeleteSelectedFolder()
        End If
    End Sub

    Private Sub DeleteSelectedFolder()
        Dim reply As MsgBoxResult
        ' The confirmation text includes the folder's name.
        reply = MsgBox(StringDecoder.GetString(-1650036116) & GetNavigationTree().SelectedNode.Text & StringDecoder.GetString(-1650035790), MsgBoxStyle.YesNo, StringDecoder.GetString(-1650036611))
        If reply = vbYes Then
            ' The stored folder is deleted by the ID in Tag, and then the node is removed.
            ' TreeNode.Remove also takes its child nodes off the tree.
            Ps.Library.Folder.DeleteFolder(GetNavigationTree().SelectedNode.Tag)
            GetNavigationTree().SelectedNode.Remove()
        End If
    End Sub

#End Region '--- End Shelves - Delete

    ''' <summary>
    ''' A failed save is shown, the edited label is undone and a new node that was never stored is
    ''' removed, so the tree shows only stored folders.
    ''' </summary>
    Private Sub OnFolderLabelEdited(ByVal sender As Object, ByVal e As NodeLabelEditEventArgs) Handles NavigationTree.AfterLabelEdit
        Try
            ' An unsaved new node is recognised by its placeholder text together with Tag 0. And
            ' evaluates both sides.
            If e.Node.Text = StringDecoder.GetString(-1650036100) And e.Node.Tag = 0 Then
                ' A cancelled edit stores no folder, so the new node goes.
                If e.Label Is Nothing Then e.Node.Remove() : Exit Sub
                ' CurrentFolder is shared with the rename branch below and holds the folder being
                ' saved.
                CurrentFolder = Ps.Library.Folder.NewFolder()
                CurrentFolder().Name = e.Label
                ' ParentID comes from the parent node's Tag through its text. A node without a
                ' parent raises here, and the catch cancels the edit.
                CurrentFolder().ParentID = CInt(e.Node.Parent.Tag.ToString)
                CurrentFolder().Save()
                ' Storing the new FolderID in Tag makes later renames of this node take the Else
                ' branch.
                e.Node.Tag = CurrentFolder().FolderID
            Else
                ' Convert.ToString turns a Nothing label into an empty string. VB treats that as
                ' equal to Nothing, so a cancelled or empty edit saves nothing.
                Dim folderNameValue As String = System.Convert.ToString(e.Label)
                If folderNameValue <> Nothing Then
                    CurrentFolder = Ps.Library.Folder.GetFolder(e.Node.Tag)
                    CurrentFolder().Name = e.Label
                    CurrentFolder().ParentID = CInt(e.Node.Parent.Tag.ToString)
                    CurrentFolder().Save()
                End If
            End If

        Catch ex As Exception
            ' CancelEdit puts back the node's previous text. An unsaved new node is removed
            ' entirely, as the summary states.
            e.CancelEdit = True
            If e.Node.Text = StringDecoder.GetString(-1650036100) And e.Node.Tag = 0 Then e.Node.Remove()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#Region " Minimise Application "

    ''' <summary>
    ''' Restores the form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RestoreFromTray()
        ' The steps go in this order: show the hidden form, drop the tray icon, leave the
        ' minimised state, then take focus.
        Me.Show()
        GetTrayIcon().Visible = False
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
    End Sub

    Private Sub OnResizeMinimize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Minimising hides the form from the taskbar and leaves only the tray icon.
        If Me.WindowState = FormWindowState.Minimized Then
            ' only minimised to show icon in tray
            GetTrayIcon().Visible = True
            Me.Hide()
            Return
        End If

    End Sub

    Private Sub OnTrayIdle(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A double click on the tray icon or its context menu's open item restores the form.
    ''' </summary>
    Private Sub OnTrayIconDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick, OpenPDFShelf_ContextMenuNotifyIcon.Click
        RestoreFromTray()
    End Sub

    ''' <summary>
    ''' Any mouse button pressed on the tray icon also restores the form.
    ''' </summary>
    Private Sub OnTrayIconMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        RestoreFromTray()
    End Sub

    Private Sub OnTrayExitClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exit_ContextMenuNotifyIcon.Click
        Me.Close()
    End Sub

    Private Sub OnAboutClick(ByVal sender As Object, ByVal e As EventArgs) Handles AboutPDFShelfToolStripMenuItem1.Click
        ' A plain information box. OnAboutMeClick opens a separate form.
        MsgBox(StringDecoder.GetString(-1650035799), MsgBoxStyle.Information, StringDecoder.GetString(-1650036611))
    End Sub

    Private Sub OnTreeDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NavigationTree.DragEnter
        Dim data As IDataObject = e.Data
        ' The tree accepts only text drags, which is what the grid's drag carries, and shows them
        ' as a move.
        If data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region '--- End Minimise Application

#Region " Shelves - Drag and drop "
    Private Sub OnTreeDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NavigationTree.DragDrop

        ' e.X and e.Y are screen coordinates, so they are turned into tree client coordinates
        ' before the hit test.
        Dim DestinationTreeviewControl As Windows.Forms.TreeView = sender
        Dim DestinationTreeviewLocation As System.Drawing.Point

        ' Retrieve the screen coordinates of the drop location.
        Dim ClientPoint As New System.Drawing.Point(e.X, e.Y)
        ' Convert the screen point to the TreeView client location
        DestinationTreeviewLocation = DestinationTreeviewControl.PointToClient(ClientPoint)
        Dim DestinationNode As Windows.Forms.TreeNode = CType(sender, Windows.Forms.TreeView).GetNodeAt(DestinationTreeviewLocation)
        ' A drop on empty tree space does nothing.
        If DestinationNode Is Nothing Then Return

        Dim ln As Integer
        Dim aRowIDList As Integer
        Dim idx As Integer
        ' The dropped text is not read. Instead, every selected grid row is shelved under the
        ' target node's Tag and FullPath.
        For idx = GetDataView().SelectedRowsCount - 1 To 0 Step -1
            aRowIDList = GetDataView().GetSelectedRows(idx)
            ln = GetDataView().GetRowCellValue(aRowIDList, colDocumentId)
            Ps.Library.Document.ShelfDocument(ln, DestinationNode.Tag, DestinationNode.FullPath)
        Next
        ' After shelving, the grid shows the whole list, not the target shelf.
        LoadDocuments()
    End Sub
#End Region '--- End Shelves - Drag and drop

#Region " Closes the whole application "
    ''' <summary>
    ''' The tray icon is hidden first, so it does not stay in the tray after the form closes.
    ''' </summary>
    Private Sub OnHideClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonExit.Click
        GetTrayIcon().Visible = False
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' The search box and filter are cleared, and the search panel starts collapsed.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Repopulate the whole list
        GetFilterComboBox().Text = String.Empty
        GetSearchTextBox().Text = String.Empty
        GetSplitContainer().Panel1Collapsed = True
        ' The first root node is selected, so the tree must hold at least one node when the form
        ' loads. Its Tag picks the shelf loaded below.
        GetNavigationTree().SelectedNode = GetNavigationTree().Nodes.Item(0)
        GetNavigationTree().Focus()
        LoadDocuments(GetNavigationTree().SelectedNode.Tag)
        GetHeaderGroup().ValuesPrimary.Image = ImageResources.GetImage22()

        ' This heading text is also the name that the rename and delete guards protect.
        GetHeaderGroup().ValuesPrimary.Heading = StringDecoder.GetString(-1650036575)
    End Sub

#Region " Query Docs "
    ''' <summary>
    ''' Filters on a particular column
    ''' </summary>
    ''' <param name="sender">The calling object</param>
    ''' <param name="e">The eventargs that is associated with sender</param>
    ''' <remarks></remarks>
    Private Sub SearchDocuments(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' oDocs stays Nothing if the chosen filter matches none of the cases, and the grid is then
        ' left empty.
        Dim oDocs As Ps.Library.DocumentList = Nothing

        GetDataSource().DataSource = Nothing
        ' A filter item must be selected, because its text picks the query below.
        Dim strMenu As String = GetFilterComboBox().SelectedItem.ToString

        Select Case strMenu
            Case StringDecoder.GetString(-1650034885)
                oDocs = Ps.Library.DocumentList.GetDocumentListByFileName(GetSearchTextBox().Text)

            Case StringDecoder.GetString(-1650044647)
                oDocs = Ps.Library.DocumentList.GetDocumentListByAuthor(GetSearchTextBox().Text)

            Case StringDecoder.GetString(-1650034901)
                ' The creation-date query gets the search text as its first argument and an empty
                ' second argument.
                oDocs = Ps.Library.DocumentList.GetDocumentListByCreationDate(GetSearchTextBox().Text, String.Empty)

            Case StringDecoder.GetString(-1650044652)
                oDocs = Ps.Library.DocumentList.GetDocumentListByKeywords(GetSearchTextBox().Text)

            Case StringDecoder.GetString(-1650044429)
                oDocs = Ps.Library.DocumentList.GetDocumentListByTitle(GetSearchTextBox().Text)
        End Select

        'Bind the list to the grid
        GetDataSource().DataSource = oDocs
    End Sub
#End Region '--- End Query Docs

#Region " Docs - Show Preview Pane "
    ''' <summary>
    ''' Shows a preview of the document
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnTogglePanelClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles searchDocumentsToolStripMenuItem.Click, ToolStripSearch.Click, btnClose.Click
        ' Toggles the search panel. Opening it also sets the header text and image, and closing it
        ' leaves them as they are.
        If GetSplitContainer().Panel1Collapsed = True Then
            GetSplitContainer().Panel1Collapsed = False
            GetHeaderGroup().Text = StringDecoder.GetString(-1650035774)
            GetHeaderGroup().ValuesPrimary.Image = ImageResources.GetImage28()
        Else
            GetSplitContainer().Panel1Collapsed = True
        End If
    End Sub
#End Region '--- End Docs - Show Preview Pane

#Region " ExecuteExternalDocument "
    ''' <summary>
    '''  Executes the focused document with the default application
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OpenFocusedFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openDocumentLocationToolStripMenuItem.Click, openFileLocationToolStripMenuItem.Click

        ' The path comes from the focused row, not the selected rows. A selection is still
        ' required before anything runs.
        If GetDataView().SelectedRowsCount > 0 Then
            Dim initRow As Integer = GetDataView().FocusedRowHandle
            ' The path column is found here by its field name; OpenSelectedFiles reads colFullName.
            Dim aPath As String = GetDataView().GetRowCellDisplayText(initRow, GetDataView().Columns.Item(StringDecoder.GetString(-1650048373)))

            If File.Exists(aPath) Then
                ' Shell starts a command built from a fixed prefix and the path, and returns at
                ' once because Wait is False.
                Shell(StringDecoder.GetString(-1650034701) & aPath, AppWinStyle.NormalFocus, False)
            Else
                ' A missing path is shown in the message rather than run.
                MsgBox(StringDecoder.GetString(-1650035715) & aPath, MsgBoxStyle.Exclamation, StringDecoder.GetString(-1650035915))
            End If
        End If

    End Sub

    Private Sub OnGridIdle(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region '--- End ExecuteExternalDocument

#Region " Shelf selected "
    ''' <summary>
    ''' Occurs when the node is selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnFolderSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles NavigationTree.AfterSelect

        ' The header shows the node's FullPath. For example, node "B" under "A" gives "A\B" with
        ' the default separator.
        GetHeaderGroup().Text = GetNavigationTree().SelectedNode.FullPath

    End Sub
#End Region '--- End Shelf selected

#Region " Grid context menu "
    ''' <summary>
    ''' Enables the menu items that need a selected document
    ''' </summary>
    Private Sub UpdateContextMenuState(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuFiles.Opening
        ' Items 0, 1, 3 and 4 need both a selection and at least one row. Item 2 is never changed
        ' here.
        If GetDataView().SelectedRowsCount > 0 And GetDataView().RowCount > 0 Then
            GetGridContextMenu().Items(0).Enabled = True
            GetGridContextMenu().Items(1).Enabled = True
            GetGridContextMenu().Items(3).Enabled = True
            GetGridContextMenu().Items(4).Enabled = True
        Else
            GetGridContextMenu().Items(0).Enabled = False
            GetGridContextMenu().Items(1).Enabled = False
            GetGridContextMenu().Items(3).Enabled = False
            GetGridContextMenu().Items(4).Enabled = False
        End If
        ' The text of item 4 is singular for 0 or 1 selected rows and plural for 2 or more.
        Select Case GetDataView().SelectedRowsCount
            Case Is <= 1
                GetGridContextMenu().Items(4).Text = StringDecoder.GetString(-1650046286)
            Case Is >= 2
                GetGridContextMenu().Items(4).Text = StringDecoder.GetString(-1650035883)
        End Select
    End Sub

    Private Sub OnSettingsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem1.Click, OptionsToolStripMenuItem.Click, Options_ContextMenuNotifyIcon.Click
        ' The settings form's default instance is shown modally.
        My.Forms.SettingsForm.ShowDialog()
    End Sub
#End Region '--- End Grid context menu

#Region " Move Copy Document "

    Private Sub DuplicateSelectedDocument(ByVal sender As Object, ByVal e As System.EventArgs) Handles createDocumentCopyToolStripMenuItem.Click
        Try

            Dim nSourceDocumentID As Integer
            ' The original DocumentID

            Dim oSourceDocument As Ps.Library.Document
            ' The original Document

            Dim oDestinationDocument As Ps.Library.Document
            ' Will contain the new copied document
            Dim selrow As Integer
            ' The empty record made for the source is replaced by the stored document loaded
            ' below.
            oSourceDocument = Ps.Library.Document.NewDocument()
            oDestinationDocument = Ps.Library.Document.NewDocument()

            ' Take a copy of the first selected document
            selrow = GetDataView().GetSelectedRows(0)
            nSourceDocumentID = GetDataView().GetRowCellValue(selrow, colDocumentId)
            oSourceDocument = Ps.Library.Document.GetDocument(nSourceDocumentID)

            ' Each listed field is copied onto a new record. ShelfID is not set on the copy.
            oDestinationDocument.FileName = oSourceDocument.FileName
            oDestinationDocument.FolderPath = oSourceDocument.FolderPath
            oDestinationDocument.FullName = oSourceDocument.FullName
            oDestinationDocument.FolderPath = oSourceDocument.FolderPath
            oDestinationDocument.Keywords = oSourceDocument.Keywords
            oDestinationDocument.CreationDate = oSourceDocument.CreationDate
            oDestinationDocument.ModificationDate = oSourceDocument.ModificationDate
            oDestinationDocument.CategoryID = oSourceDocument.CategoryID
            oDestinationDocument.Notes = oSourceDocument.Notes
            oDestinationDocument.Author = oSourceDocument.Author
            oDestinationDocument.Title = oSourceDocument.Title
            oDestinationDocument.Subject = oSourceDocument.Subject
            oDestinationDocument.Pages = oSourceDocument.Pages
            oDestinationDocument.DocumentYear = oSourceDocument.DocumentYear
            oDestinationDocument.Producer = oSourceDocument.Producer

            ' Save stores the copy as a separate record that points at the same file path.
            oDestinationDocument.Save()
            oDestinationDocument = Nothing
            oSourceDocument = Nothing
            MsgBox(StringDecoder.GetString(-1650035842), MsgBoxStyle.Information, StringDecoder.GetString(-1650037614))
            ' The grid reloads the shelf of the selected tree node.
            LoadDocuments(GetNavigationTree().SelectedNode.Tag)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, StringDecoder.GetString(-1650037614))
        End Try


    End Sub
#End Region '--- End Move Copy Document

#Region " Grid double click "
    ''' <summary>
    ''' Opens the document under the mouse with its default application
    ''' </summary>
    Private Sub OnGridDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridListDocs.DoubleClick
        ' DoubleClick carries no position, so the hit test uses the point stored by the last
        ' MouseDown.
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GetDataView().CalcHitInfo(_mouseLocation)
        If hitInfo.InRow Then
            Dim focusedRow As Integer = GetDataView().FocusedRowHandle
            ' The path is read from the focused row through the column found by field name.
            Dim filePath As String = GetDataView().GetRowCellDisplayText(focusedRow, GetDataView().Columns(StringDecoder.GetString(-1650048373)))
            Using New WaitCursorScope(StringDecoder.GetString(-1650036379) & filePath & StringDecoder.GetString(-1650044009))
                ' A missing file is reported with its path. A Win32Exception from starting it gets
                ' the same message as OpenSelectedFiles.
                If File.Exists(filePath) Then
                    Try
                        Process.Start(filePath)
                    Catch ex As Win32Exception
                        MsgBox(StringDecoder.GetString(-1650036040), MsgBoxStyle.Critical, StringDecoder.GetString(-1650042037))
                    End Try
                Else
                    MsgBox(StringDecoder.GetString(-1650043977) & filePath, MsgBoxStyle.Exclamation, StringDecoder.GetString(-1650044135))
                End If
            End Using
        End If
    End Sub
#End Region '--- End Grid double click

#Region " Grid mouse, drag and drop "
    ''' <summary>
    ''' Keeps where the mouse was pressed, for the double click and for a drag.
    ''' </summary>
    Private Sub OnGridMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridListDocs.MouseDown
        ' The point is in grid client coordinates, which CalcHitInfo and the drag box both expect.
        _mouseLocation = e.Location
        DragHitInfo = GetDataView().CalcHitInfo(e.Location)
    End Sub

    ''' <summary>
    ''' Dragging rows starts a drag that carries text, the focused document's path, which the
    ''' shelf tree accepts.
    ''' </summary>
    Private Sub OnGridMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridListDocs.MouseMove
        ' A drag can start only while the left button is held and the press landed on a row.
        If e.Button = MouseButtons.Left AndAlso DragHitInfo IsNot Nothing AndAlso DragHitInfo.InRow Then
            Dim dragSize As Size = SystemInformation.DragSize
            ' The box is centred on the press point with the system drag size. With a 4×4 size and
            ' a press at (100,50), the box is Rectangle(98,48,4,4), and moving past it starts the
            ' drag.
            Dim dragBox As New Rectangle(_mouseLocation.X - dragSize.Width \ 2, _mouseLocation.Y - dragSize.Height \ 2, dragSize.Width, dragSize.Height)
            If Not dragBox.Contains(e.Location) Then
                ' DragHitInfo is cleared before DoDragDrop, so further moves during the same press
                ' do not start a second drag.
                DragHitInfo = Nothing
                DocumentGrid.DoDragDrop(GetDataView().GetRowCellDisplayText(GetDataView().FocusedRowHandle, colFullName), DragDropEffects.Move)
            End If
        End If
    End Sub

    Private Sub OnGridDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GridListDocs.DragEnter
        ' Only files dragged in from outside, such as from Explorer, are accepted, as a copy.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Imports each file dropped on the grid.
    ''' </summary>
    Private Sub OnGridDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GridListDocs.DragDrop
        ' Each dropped path goes through ImportPdf separately. So each one gets its own duplicate
        ' check and message, and each successful import reloads the grid.
        For Each pdfFile As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
            ImportPdf(pdfFile)
        Next
    End Sub
#End Region '--- End Grid mouse, drag and drop

#Region " Dialogs "
    ''' <summary>
    ''' Shows the meta information of the first selected document.
    ''' </summary>
    Private Sub OnDocumentMetaClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_ViewDocumentMeta.Click, documentMetaDataToolStripMenuItem.Click
        If GetDataView().SelectedRowsCount > 0 Then
            ' Only the first selected document is shown.
            Dim nDocumentID As Integer = GetDataView().GetRowCellValue(GetDataView().GetSelectedRows(0), colDocumentId)
            Dim metaInfo As New DocumentMetaInformation(nDocumentID)
            metaInfo.ShowDialog()
        End If
    End Sub

    Private Sub OnKeywordsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDFFileFinderToolStripMenuItem.Click
        ' Like the other dialogs here, the keywords editor opens as a modal default form instance.
        My.Forms.KeywordsEditor.ShowDialog()
    End Sub

    Private Sub OnRestoreClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreDatabaseToolStripMenuItem.Click, RestoreBackupToolStripMenuItem.Click
        ' Two menu items open the restore form.
        My.Forms.RestoreForm.ShowDialog()
    End Sub

    Private Sub OnAboutMeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutPDFShelfToolStripMenuItem.Click
        My.Forms.AboutMe.ShowDialog()
    End Sub
#End Region '--- End Dialogs

End Class
