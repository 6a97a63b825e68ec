' Read-only snapshot of a document's descriptive fields, for lists and display. Outside code sees
' only getters, while the Friend setters and Friend constructor let code in the same assembly fill
' and change an instance. Unlike Document, it carries no shelf, type or category id, thumbnail or
' last index date. It makes no per-property access checks and has no data access of its own.
Imports Csla
''' <summary>
''' Serializable so that filled instances can travel back through the DataPortal.
''' </summary>
<Serializable()> _
Public Class DocumentInfo
    Inherits ReadOnlyBase(Of DocumentInfo)

    ''' <summary>
    ''' This is the id that GetIdValue reports, and it stays 0 when the private constructor is used.
    ''' </summary>
    Private mDocID As Integer
    Private mShelvedAt As String = String.Empty
    Private mDocumentRating As Integer = 0
    Private mFileName As String = String.Empty
    Private mFullName As String = String.Empty
    Private mTitle As String = String.Empty
    Private mSubject As String = String.Empty
    Private mAuthor As String = String.Empty
    Private mCreationDate As Date
    Private mModificationDate As Date
    Private mProducer As String = String.Empty
    Private mKeywords As String = String.Empty
    ''' <summary>
    ''' Backs the Pages property even though the names differ.
    ''' </summary>
    Private mPageCount As Integer = 0
    Private mDocumentYear As Integer = 0
    Private mNotes As String = String.Empty
    Private mFolderPath As String = String.Empty

    ''' <summary>
    ''' A Friend setter means code in the same assembly can change a value after construction, while
    ''' code outside can only read it, as with every property here.
    ''' </summary>
    Public Property DocumentId() As Integer
        Get
            Return mDocID
        End Get
        Friend Set(ByVal value As Integer)
            mDocID = value
        End Set
    End Property
    Public Property ShelvedAt() As String
        Get
            Return mShelvedAt
        End Get
        Friend Set(ByVal value As String)
            mShelvedAt = value
        End Set
    End Property
    Public Property DocumentRating() As Integer
        Get
            Return mDocumentRating
        End Get
        Friend Set(ByVal value As Integer)
            mDocumentRating = value
        End Set
    End Property
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Friend Set(ByVal value As String)
            mFileName = value
        End Set
    End Property
    Public Property FullName() As String
        Get
            Return mFullName
        End Get
        Friend Set(ByVal value As String)
            mFullName = value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Friend Set(ByVal value As String)
            mTitle = value
        End Set
    End Property
    Public Property Subject() As String
        Get
            Return mSubject
        End Get
        Friend Set(ByVal value As String)
            mSubject = value
        End Set
    End Property
    Public Property Author() As String
        Get
            Return mAuthor
        End Get
        Friend Set(ByVal value As String)
            mAuthor = value
        End Set
    End Property
    ''' <summary>
    ''' Reads return only the date part of the stored value, and the time is kept but hidden.
    ''' </summary>
    Public Property CreationDate() As Date
        Get
            Return mCreationDate.Date
        End Get
        Friend Set(ByVal value As Date)
            mCreationDate = value
        End Set
    End Property
    ''' <summary>
    ''' Like CreationDate, the getter returns only the date part, so a midnight value and a 23:59
    ''' value on the same day read as equal.
    ''' </summary>
    Public Property ModificationDate() As Date
        Get
            Return mModificationDate.Date
        End Get
        Friend Set(ByVal value As Date)
            mModificationDate = value
        End Set
    End Property
    Public Property Producer() As String
        Get
            Return mProducer
        End Get
        Friend Set(ByVal value As String)
            mProducer = value
        End Set
    End Property
    Public Property Keywords() As String
        Get
            Return mKeywords
        End Get
        Friend Set(ByVal value As String)
            mKeywords = value
        End Set
    End Property
    Public Property Pages() As Integer
        Get
            Return mPageCount
        End Get
        Friend Set(ByVal value As Integer)
            mPageCount = value
        End Set
    End Property
    Public Property DocumentYear() As Integer
        Get
            Return mDocumentYear
        End Get
        Friend Set(ByVal value As Integer)
            mDocumentYear = value
        End Set
    End Property
    Public Property FolderPath() As String
        Get
            Return mFolderPath
        End Get
        Friend Set(ByVal value As String)
            mFolderPath = value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return mNotes
        End Get
        Friend Set(ByVal value As String)
            mNotes = value
        End Set
    End Property

    ''' <summary>
    ''' The framework uses this id for equality, so two snapshots of the same document compare as
    ''' equal.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mDocID
    End Function
    ''' <summary>
    ''' Returns the bare file name, so a list bound to these objects shows file names, and two
    ''' documents with the same name in different folders look alike.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mFileName
    End Function
    ''' <summary>
    ''' Private and parameterless, so outside code cannot create an empty snapshot.
    ''' </summary>
    Private Sub New()

    End Sub
    ''' <summary>
    ''' The arguments are positional and several strings sit next to each other, so swapping
    ''' FileName and FolderPath still compiles and stores each in the other's field. The argument
    ''' named Year fills DocumentYear, and Pages fills mPageCount.
    ''' </summary>
    Friend Sub New(ByVal DocumentID As Integer, _
                   ByVal ShelvedAt As String, _
                   ByVal DocumentRating As Integer, ByVal FileName As String, ByVal FolderPath As String, ByVal FullName As String, _
                   ByVal Title As String, ByVal Subject As String, ByVal Author As String, _
                   ByVal CreationDate As Date, ByVal ModificationDate As Date, ByVal Producer As String, ByVal Keywords As String, ByVal Pages As Integer, ByVal Year As Integer, ByVal Notes As String)
        mDocID = DocumentID
        mShelvedAt = ShelvedAt
        mDocumentRating = DocumentRating
        mFileName = FileName
        mFolderPath = FolderPath
        mFullName = FullName
        mTitle = Title
        mSubject = Subject
        mAuthor = Author
        mCreationDate = CreationDate
        mModificationDate = ModificationDate
        mProducer = Producer
        mKeywords = Keywords
        mPageCount = Pages
        mDocumentYear = Year
        mNotes = Notes
    End Sub
End Class
