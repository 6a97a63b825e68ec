Imports System.IO
Imports Ps.Library
Imports RaldeLio
Imports Xunit

''' <summary>
''' The dialogs, each opened as the program opens it, on a real database and on PDF files the
''' tests make. The properties and meta information dialogs get a stored document's id, as the
''' main window hands it on.
''' </summary>
Public Class DialogTests
    Inherits DatabaseTest

    ''' <summary>
    ''' The main window on a library holding one document, so that no first-start question is asked.
    ''' </summary>
    Private Shared Function OpenMainForm(ByVal ui As Ui) As MainForm
        ' Storing one document makes DocumentList.GetDocumentList non-empty, so
        ' MainFormTests.OpenMainForm queues no answer for the first-start message box. The stored
        ' path need not exist, because none of these tests opens the file.
        MainFormTests.StoreDocument("/tmp/any.pdf", 0)
        Return MainFormTests.OpenMainForm(ui)
    End Function

    <Fact>
    Public Sub PropertiesShowThePdfTitleAndPages()
        ' StoreDocument saves the title as "Title of props.pdf". Asserting "Properties title"
        ' therefore expects the dialog to read the title and page count from the file at the
        ' stored path, not from the database row.
        Dim doc As Document = MainFormTests.StoreDocument(Ui.MakePdf("props.pdf", "Properties title", "Pat", 4), 0)
        ' The dialog is built but never shown, so both fields are expected to be filled by the
        ' time the constructor returns. Using disposes the dialog afterwards.
        Using dialog As New DocumentProperties(doc.DocumentID)
            Assert.Equal("Properties title", dialog.txtTitle.Text)
            Assert.Equal("4", dialog.txtPages.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MetaInformationSavesTheEditedFields()
        ' The category row is inserted after the DatabaseTest constructor has cleared the category
        ' cache. The first read then includes "Science", which the dialog can offer and the saved
        ' document can name.
        Execute("INSERT INTO Categories (CategoryName, Description) VALUES (@p0, @p1)", "Science", "")
        Dim doc As Document = MainFormTests.StoreDocument(Ui.MakePdf("meta.pdf", "Old title", "Max", 1), 0)
        ' This is filled inside the answer callback, which runs on a Ui timer tick while the
        ' dialog is modal. It is checked only after ShowDialog has returned.
        Dim version As String = Nothing
        Using ui As New Ui()
            ' The Ui timer polls every 50 ms for a visible modal form with this type name. It
            ' hands that form to the callback once, then drops the answer from its queue.
            ui.Expect("DocumentMetaInformation", Sub(dialog)
                                                     Dim meta As DocumentMetaInformation = CType(dialog, DocumentMetaInformation)
                                                     version = meta.lblPDFVersionData.Text
                                                     meta.txtTitle.Text = "New title"
                                                     meta.cboCategory.Text = "Science"
                                                     ' The test relies on OK both saving the fields and
                                                     ' ending ShowDialog. If the dialog stayed open, the
                                                     ' Ui timer would cancel it after about a hundred
                                                     ' ticks and record it as unexpected.
                                                     meta.ButtonOK.PerformClick()
                                                 End Sub)
            ' ShowDialog blocks here and pumps messages, so the queued callback runs during this
            ' call.
            Call New DocumentMetaInformation(doc.DocumentID).ShowDialog()
        End Using
        ' The version text comes from the file that Ui.MakePdf wrote.
        Assert.Equal("1.4 - PDF-1.4, Acrobat 5.x", version)
        ' The document is reloaded from the database, so the asserts see what was saved rather
        ' than the object held before the dialog ran.
        doc = Document.GetDocument(doc.DocumentID)
        Assert.Equal("New title", doc.Title)
        ' StoreDocument never set an author, so this value can reach the row only through the
        ' dialog saving what it read from the file.
        Assert.Equal("Max", doc.Author)
        Assert.Equal("Science", doc.CategoryName)
    End Sub

    <Fact>
    Public Sub SelectorJoinsThePickedKeywords()
        ' Two keywords exist, so the selector has one to add beside the one already typed.
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "alpha", "")
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "beta", "")
        Dim doc As Document = MainFormTests.StoreDocument(Ui.MakePdf("keywords.pdf", "Keywords", "Kay", 1), 0)
        Dim picked As String = Nothing
        Using ui As New Ui()
            ui.Expect("DocumentMetaInformation", Sub(dialog)
                                                     Dim meta As DocumentMetaInformation = CType(dialog, DocumentMetaInformation)
                                                     ' The box already holds "alpha", so the selector's
                                                     ' pick is expected to be appended after it.
                                                     meta.txtKeywords.Text = "alpha"
                                                     ' The double click is posted with BeginInvoke, so it
                                                     ' runs after this callback and its timer tick have
                                                     ' ended. The KeywordSelector it is expected to open
                                                     ' therefore does not start inside the tick.
                                                     meta.BeginInvoke(New MethodInvoker(Sub() MainFormTests.Raise(meta.txtKeywords, "OnDoubleClick", EventArgs.Empty)))
                                                 End Sub)
            ' Answers are used strictly in queue order, so this one waits until the first has been
            ' consumed. It then matches the selector opened over the meta dialog.
            ui.Expect("KeywordSelector", Sub(dialog)
                                             Dim selector As KeywordSelector = CType(dialog, KeywordSelector)
                                             ' Selecting "beta" and pressing the select button is
                                             ' expected to add it. OK then closes the selector and
                                             ' hands the joined text back.
                                             selector.lstKeywordList.SelectedItem = "beta"
                                             selector.btnSelectKeyword.PerformClick()
                                             selector.btnOK.PerformClick()
                                         End Sub)
            ' This is a second entry for the same type name. The meta dialog is still open after
            ' the selector closes, so the next tick matches it again and reads the text written
            ' back.
            ui.Expect("DocumentMetaInformation", Sub(dialog)
                                                     picked = CType(dialog, DocumentMetaInformation).txtKeywords.Text
                                                     ' Setting DialogResult on a modal form ends its
                                                     ' ShowDialog. Cancel is used because only the text
                                                     ' box matters to this test.
                                                     dialog.DialogResult = DialogResult.Cancel
                                                 End Sub)
            Call New DocumentMetaInformation(doc.DocumentID).ShowDialog()
        End Using
        Assert.Equal("alpha, beta", picked)
    End Sub

    <Fact>
    Public Sub KeywordsEditorSavesANewKeyword()
        ' One stored keyword gives the editor's grid a known first row.
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "alpha", "")
        Dim shown As Object = Nothing
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.Expect("KeywordsEditor", Sub(dialog)
                                            Dim editor As KeywordsEditor = CType(dialog, KeywordsEditor)
                                            ' Column 1 of the first row is expected to show the
                                            ' keyword's name. FormattedValue is the text the grid
                                            ' displays.
                                            shown = editor.DataGridView1.Rows(0).Cells(1).FormattedValue
                                            ' The row is added the way the grid's new row adds it; Mono's grid loses
                                            ' text typed into its new row.
                                            CType(editor.KeywordsBindingSource.AddNew(), Keyword).KeywordName = "optics"
                                            editor.cmdSave.PerformClick()
                                        End Sub)
            ' This menu item is the one that opens KeywordsEditor, which the queued answer is
            ' waiting for.
            form.PDFFileFinderToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("alpha", shown)
        ' KeywordList caches its list, so the cache is cleared first. Otherwise a list loaded
        ' before the save could be returned without "optics".
        KeywordList.InvalidateCache()
        ' GetList pairs ids with names; only the names are searched.
        Assert.Contains("optics", KeywordList.GetList().Select(Function(pair) pair.Value))
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheChosenBackup()
        ' The backup folder and the current database file live at fixed paths under the
        ' machine-wide application data folder. Both are deleted and rebuilt so that exactly one
        ' backup exists.
        Dim common As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim backups As String = Path.Combine(common, "BACKUP")
        Dim current As String = Path.Combine(common, "PDFShlf", "PDFShlfDat.accdb")
        If Directory.Exists(backups) Then Directory.Delete(backups, True)
        If Directory.Exists(Path.GetDirectoryName(current)) Then Directory.Delete(Path.GetDirectoryName(current), True)
        Directory.CreateDirectory(backups)
        Directory.CreateDirectory(Path.GetDirectoryName(current))
        ' Plain text contents are enough to tell, after the restore, which file was copied where.
        File.WriteAllText(Path.Combine(backups, "monday.accdb"), "monday's data")
        File.WriteAllText(current, "today's data")
        ' The expected order is: the restore window, the keep-a-copy question answered Yes, a
        ' message answered OK, and then the restore window again, which the helper closes.
        Assert.Equal({"RestoreForm", "MessageBoxForm", "MessageBoxForm", "RestoreForm"}, RestoreFromMenu(DialogResult.Yes))
        Assert.Equal("monday's data", File.ReadAllText(current))
        ' Single throws unless exactly one PDFShlfDat_*.accdb file sits beside the current file.
        ' That one copy must hold the data the restore replaced.
        Dim kept As String = Directory.GetFiles(Path.GetDirectoryName(current), "PDFShlfDat_*.accdb").Single()
        Assert.Equal("today's data", File.ReadAllText(kept))

        ' No restores without keeping a copy of the current data.
        File.WriteAllText(current, "tuesday's data")
        ' The returned window list is not checked on this run; the file asserts that follow show
        ' the outcome.
        RestoreFromMenu(DialogResult.No)
        Assert.Equal("monday's data", File.ReadAllText(current))
        ' The copy kept by the first restore is still the only one, so answering No made no copy.
        Assert.Equal(kept, Directory.GetFiles(Path.GetDirectoryName(current), "PDFShlfDat_*.accdb").Single())
    End Sub

    ''' <summary>
    ''' Restores the first backup through the main window's menu, giving answer to the question
    ''' whether to keep the current data; returns the windows seen.
    ''' </summary>
    Private Shared Function RestoreFromMenu(ByVal answer As DialogResult) As String()
        ' A new Ui is created for each call, so each restore has its own answer queue and its own
        ' Seen list.
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.Expect("RestoreForm", Sub(dialog)
                                         Dim restore As RestoreForm = CType(dialog, RestoreForm)
                                         ' This selects the first listed backup; the test arranged
                                         ' for it to be the only one.
                                         restore.lstBackupFiles.Items(0).Selected = True
                                         ' The click is posted, so the restore and the message
                                         ' boxes it is expected to raise run after this callback
                                         ' has returned.
                                         restore.BeginInvoke(New MethodInvoker(AddressOf restore.btnRestore.PerformClick))
                                     End Sub)
            ' The four answers are queued in the order the windows are expected. A window that
            ' comes out of order does not match the head of the queue, and after about a hundred
            ' ticks it is cancelled and recorded as unexpected.
            ui.ExpectMessage(answer)
            ui.ExpectMessage(DialogResult.OK)
            ' The restore window is expected back after the messages. Closing it ends its modal
            ' loop.
            ui.Expect("RestoreForm", Sub(dialog) dialog.Close())
            ' Seen lists only modal forms, so RestoreForm runs modally. This click returns only
            ' after RestoreForm has closed, by which time Seen is complete.
            form.RestoreDatabaseToolStripMenuItem.PerformClick()
            ' Returning from inside Using still runs Dispose, which disposes every open form,
            ' including this main window.
            Return ui.Seen.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub AboutMeWithoutLicenceFileIsFreeware()
        ' The test needs no licence file at this path, and the assert stops it early if one exists
        ' on the machine.
        Dim licence As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "PdfShelf", "license.licx")
        Assert.False(File.Exists(licence))
        Dim licensee As String = Nothing
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.Expect("AboutMe", Sub(dialog)
                                     ' The label is read before Close, while the dialog is still
                                     ' live.
                                     licensee = CType(dialog, AboutMe).lblLicenseName.Text
                                     dialog.Close()
                                 End Sub)
            form.AboutPDFShelfToolStripMenuItem.PerformClick()
        End Using
        ' This text is expected when no licence file is found.
        Assert.Equal("FREEWARE FULL VERSION", licensee)
    End Sub

End Class
