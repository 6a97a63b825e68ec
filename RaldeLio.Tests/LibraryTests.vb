Imports Ps.Library
Imports Xunit

Public Class LibraryTests
    Inherits DatabaseTest

    <Fact>
    Public Sub NewDocumentInsertsThenUpdates()
        Dim doc As Document = Document.NewDocument()
        doc.FileName = "a.pdf"
        doc.FullName = "/tmp/a.pdf"
        doc.Title = "First"
        doc.Save()
        Assert.True(doc.DocumentID > 0)
        Assert.False(doc.IsNew)
        doc.Title = "Second"
        doc.Save()
        Dim again As Document = Document.GetDocument(doc.DocumentID)
        Assert.Equal("Second", again.Title)
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Documents"))
        Assert.Equal(Date.MinValue, again.CreationDate)
    End Sub

End Class
