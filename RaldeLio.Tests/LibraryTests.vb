Imports Ps.Library
Imports Xunit

''' <summary>
''' The library's rules, through its own classes on a fresh database file.
''' </summary>
Public Class LibraryTests
    Inherits DatabaseTest

    <Fact>
    Public Sub NewDocumentInsertsThenUpdates()
        ' NewDocument returns an unsaved object. The first Save inserts the row and fills
        ' DocumentID from the table's identity.
        Dim doc As Document = Document.NewDocument()
        doc.FileName = "a.pdf"
        doc.FullName = "/tmp/a.pdf"
        doc.Title = "First"
        doc.Save()
        ' The scalar comes back as a Long, so DocumentID is widened with CLng for Assert.Equal to
        ' compare values of the same type.
        Assert.Equal(Execute("SELECT MAX(DocumentID) FROM Documents"), CLng(doc.DocumentID))
        Assert.False(doc.IsNew)
        doc.Title = "Second"
        ' With IsNew now False, this Save must update the same row; a count of 1 rules out a
        ' second insert.
        doc.Save()
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Documents"))
        Assert.Equal("Second", Document.GetDocument(doc.DocumentID).Title)
    End Sub

    <Fact>
    Public Sub ExistsByPathAndById()
        Dim doc As Document = MainFormTests.StoreDocument("/tmp/here.pdf", 0)
        ' Exists is overloaded: a String is matched against the stored full path and an Integer
        ' against the id.
        Assert.True(Document.Exists("/tmp/here.pdf"))
        Assert.False(Document.Exists("/tmp/elsewhere.pdf"))
        Assert.True(Document.Exists(doc.DocumentID))
        ' Only one document exists, so the next id has no row.
        Assert.False(Document.Exists(doc.DocumentID + 1))
    End Sub

    <Fact>
    Public Sub DeleteDocumentRemovesOnlyThatDocument()
        ' A second document is stored so that the delete can be seen to touch only the row with
        ' the given id.
        MainFormTests.StoreDocument("/tmp/keep.pdf", 0)
        Dim doc As Document = MainFormTests.StoreDocument("/tmp/remove.pdf", 0)
        Document.DeleteDocument(doc.DocumentID)
        Assert.False(Document.Exists("/tmp/remove.pdf"))
        Assert.True(Document.Exists("/tmp/keep.pdf"))
    End Sub

    <Fact>
    Public Sub DocumentListPicksTheQueryByCriteria()
        Dim shelf As Folder = MainFormTests.StoreFolder("Papers", 0)
        Dim loose As Document = MainFormTests.StoreDocument("/tmp/loose.pdf", 0)
        Dim shelved As Document = MainFormTests.StoreDocument("/tmp/shelved.pdf", shelf.FolderID)
        ' The author and keywords are set only on the shelved document, so each search below has a
        ' single known match.
        shelved.Author = "Grace Hopper"
        shelved.Keywords = "compilers, cobol"
        shelved.Save()
        ' GetDocumentList lists only documents with shelf 0, so the shelved one is absent.
        Assert.Equal({"loose.pdf"}, Names(DocumentList.GetDocumentList()))
        Assert.Equal({"shelved.pdf"}, Names(DocumentList.GetDocumentListByShelfID(shelf.FolderID)))
        Assert.Equal({"loose.pdf"}, Names(DocumentList.GetDocumentListByDocumentID(loose.DocumentID)))
        ' A lowercase fragment of the stored author matches, so the search is expected to be
        ' partial and case-insensitive.
        Assert.Equal({"shelved.pdf"}, Names(DocumentList.GetDocumentListByAuthor("hopper")))
        Assert.Equal({"shelved.pdf"}, Names(DocumentList.GetDocumentListByKeywords("cobol")))
        ' "of loose" is part of the title "Title of loose.pdf" that StoreDocument generated.
        Assert.Equal({"loose.pdf"}, Names(DocumentList.GetDocumentListByTitle("of loose")))
        shelved.CreationDate = New Date(2001, 6, 15)
        shelved.Save()
        ' The range is passed as text, with both ends inside 2001. Only the shelved document has a
        ' creation date set.
        Assert.Equal({"shelved.pdf"}, Names(DocumentList.GetDocumentListByCreationDate("2001-01-01", "2001-12-31")))
    End Sub

    Private Shared Function Names(ByVal list As DocumentList) As String()
        ' Only file names are compared, in the order the list returns them.
        Return list.Select(Function(info) info.FileName).ToArray()
    End Function

    <Fact>
    Public Sub FolderGetsItsIdentityAndIsFetched()
        Dim parent As Folder = MainFormTests.StoreFolder("Papers", 0)
        Dim child As Folder = MainFormTests.StoreFolder("Physics", parent.FolderID)
        Assert.Equal(Execute("SELECT MAX(FolderID) FROM Folders"), CLng(child.FolderID))
        Assert.Equal("Physics", Folder.GetFolder(child.FolderID).Name)
        ' With no argument only top-level folders are listed; with a parent id only that folder's
        ' children are listed.
        Assert.Equal({"Papers"}, FolderList.GetFolderList().Select(Function(f) f.Name).ToArray())
        Assert.Equal({"Physics"}, FolderList.GetFolderList(parent.FolderID).Select(Function(f) f.Name).ToArray())
    End Sub

    <Fact>
    Public Sub CategoriesAreSavedAndListed()
        Dim list As Categories = Categories.GetCategories()
        ' The new item is created through IBindingList.AddNew, the way a bound grid adds a row,
        ' instead of being constructed directly.
        Dim added As Category = CType(CType(list, ComponentModel.IBindingList).AddNew(), Category)
        added.CategoryName = "Science"
        list.Save()
        Dim stored As Categories = Categories.GetCategories()
        Assert.Equal("Science", stored(0).CategoryName)
        ' CategoryList maps names to ids. Its cache was cleared by the DatabaseTest constructor,
        ' so this first read sees the saved row.
        Assert.Equal(stored(0).CategoryID, CategoryList.GetList().Key("Science"))
        ' The saved category is changed, then removed by its id, through the same list.
        added.CategoryName = "Physics"
        list.Save()
        Assert.Equal("Physics", Categories.GetCategories()(0).CategoryName)
        ' Remove takes the id as a string key.
        list.Remove(added.CategoryID.ToString())
        list.Save()
        Assert.Empty(Categories.GetCategories())
    End Sub

    <Fact>
    Public Sub KeywordsAreRenamedAndRemoved()
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "optics", "")
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "acoustics", "")
        Dim list As Keywords = Keywords.GetKeywords()
        ' A rename, a removal and an addition are all pending together, and a single Save writes
        ' them.
        list(0).KeywordName = "photonics"
        list.Remove(list(1).KeywordID.ToString())
        Dim added As Keyword = CType(CType(list, ComponentModel.IBindingList).AddNew(), Keyword)
        added.KeywordName = "optcs"
        list.Save()
        ' A keyword saved in this session is renamed through the same list.
        added.KeywordName = "optics"
        list.Save()
        ' The removed row is gone; the renamed row and the added one remain.
        Assert.Equal({"photonics", "optics"}, Keywords.GetKeywords().Select(Function(k) k.KeywordName).ToArray())
    End Sub

    <Fact>
    Public Sub KeywordListIsCachedUntilInvalidated()
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "alpha", "")
        ' This first call fills the cache.
        Assert.Equal(1, KeywordList.GetList().Count)
        Execute("INSERT INTO Keywords (Name, Description) VALUES (@p0, @p1)", "beta", "")
        ' The count is still 1 because the second insert is not seen until the cache is cleared.
        Assert.Equal(1, KeywordList.GetList().Count)
        KeywordList.InvalidateCache()
        ' Value looks the name up by id. Id 2 is the one "beta" is expected to get as the second
        ' row inserted into a fresh table.
        Assert.Equal("beta", KeywordList.GetList().Value(2))
    End Sub

    <Fact>
    Public Sub ShelfDocumentMovesItWithItsPath()
        Dim shelf As Folder = MainFormTests.StoreFolder("Papers", 0)
        Dim doc As Document = MainFormTests.StoreDocument("/tmp/a.pdf", 0)
        ' The third argument is stored as ShelvedAt, in the same "My Library\..." form the tree
        ' header uses.
        Document.ShelfDocument(doc.DocumentID, shelf.FolderID, "My Library\Papers")
        Dim moved As Document = Document.GetDocument(doc.DocumentID)
        Assert.Equal(shelf.FolderID, moved.ShelfID)
        Assert.Equal("My Library\Papers", moved.ShelvedAt)
    End Sub

End Class
