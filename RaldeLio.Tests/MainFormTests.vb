Imports Ps.Library
Imports RaldeLio
Imports Xunit

Public Class MainFormTests
    Inherits DatabaseTest

    ''' <summary>
    ''' The main window as the program opens it; on an empty library the first-start question is
    ''' answered No.
    ''' </summary>
    Private Function OpenMainForm(ByVal ui As Ui) As MainForm
        If DocumentList.GetDocumentList().Count = 0 Then ui.ExpectMessage(DialogResult.No)
        Dim form As New MainForm()
        form.Show()
        Ui.Pump()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsNestedShelves()
        Dim parent As Folder = Folder.NewFolder()
        parent.Name = "Papers"
        parent.Save()
        Dim child As Folder = Folder.NewFolder()
        child.Name = "Physics"
        child.ParentID = parent.FolderID
        child.Save()
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            Dim root As TreeNode = form.NavigationTree.Nodes(0)
            Assert.Equal("My Library", root.Text)
            Assert.Equal("Papers", root.Nodes(0).Text)
            Assert.Equal("Physics", root.Nodes(0).Nodes(0).Text)
            Assert.Equal({"MessageBoxForm"}, ui.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub AddPdfThroughTheDialog()
        Dim pdf As String = Ui.MakePdf("added.pdf", "Added title", "Ann Author", 3)
        Using ui As New Ui()
            Dim form As MainForm = OpenMainForm(ui)
            ui.ExpectOpenFile(pdf)
            form.Button02.PerformClick()
            Ui.Pump()
            Assert.Equal(1, form.DataView.RowCount)
            Dim doc As Document = Document.GetDocumentByFullPath(pdf)
            Assert.Equal(3, doc.Pages)
            Assert.Equal("added.pdf", doc.FileName)
            Assert.Equal({"MessageBoxForm", "DialogForm"}, ui.Seen)
        End Using
    End Sub

End Class
