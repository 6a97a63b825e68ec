' Holds one row of the Documents table in a SQL Server Compact database as an editable CSLA
' object, with shared factory methods that go through the DataPortal to the private DataPortal_
' methods below. A fetch selects a row either by DocumentID or by FullName, and the criteria class
' passed decides which. FetchObject then copies the columns straight into the fields. Property
' setters call PropertyHasChanged only when the value differs, and that dirty state lets Save send
' a changed object to DataPortal_Update, a new one to DataPortal_Insert and a deleted one to
' DataPortal_DeleteSelf. Nested command objects check whether a row exists by FullName or by
' DocumentID, and they move a document to another shelf with a direct UPDATE. Each database call
' opens its own connection from Database.PDFShelfDBConnection.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' Serializable so the DataPortal can carry the object to a server and back, so every field added
''' here must be serializable too.
''' </summary>
<Serializable()> _
Public Class Document
    Inherits BusinessBase(Of Document)

    ''' <summary>
    ''' DataPortal_Create sets this to -1 for a new object, and DataPortal_Insert replaces it with
    ''' the identity value the database gives, so -1 marks a document that has not been stored yet.
    ''' </summary>
    Private mDocumentID As Integer = 0
    Private mShelfID As Integer = 0
    Private mDocumentTypeID As Integer = 0
    Private mCategoryID As Integer = 0
    Private mShelvedAt As String = String.Empty
    Private mDocumentRating As Integer = 0
    Private mFileName As String = String.Empty
    Private mFolderPath As String = String.Empty
    Private mFullName As String = String.Empty
    Private mTitle As String = String.Empty
    Private mSubject As String = String.Empty
    Private mAuthor As String = String.Empty
    ''' <summary>
    ''' These date fields hold Date.MinValue until they are set or fetched, and the save methods
    ''' test for that value before sending it.
    ''' </summary>
    Private mCreationDate As Date
    Private mModificationDate As Date
    Private mProducer As String = String.Empty
    Private mKeywords As String = String.Empty
    Private mPages As Integer = 0
    Private mDocumentYear As Integer = 0
    Private mThumbNail As String = String.Empty
    Private mNotes As String = String.Empty
    ''' <summary>
    ''' Filled on fetch, but Insert and Update always store Date.Now in this column, and they do not
    ''' copy that time back into this field.
    ''' </summary>
    Private mLastIndexDate As Date

    ''' <summary>
    ''' Has no setter, because the value comes only from the database, through FetchObject or
    ''' through the identity read in DataPortal_Insert.
    ''' </summary>
    Public ReadOnly Property DocumentID() As Integer
        Get
            ' With True as its second argument, CanReadProperty throws when the current user may
            ' not read the property, instead of returning False.
            CanReadProperty("DocumentID", True)
            Return mDocumentID
        End Get
    End Property

    Public Property ShelfID() As Integer
        Get
            CanReadProperty("ShelfID", True)
            Return mShelfID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("ShelfID", True)
            ' Only a real change stores the value and calls PropertyHasChanged, which marks the
            ' object dirty and reruns its rules. Assigning 3 over 3 leaves IsDirty as it was, and
            ' the other editable properties follow the same pattern.
            If mShelfID <> value Then
                mShelfID = value
                PropertyHasChanged("ShelfID")
            End If
        End Set
    End Property
    Public Property DocumentTypeID() As Integer
        Get
            CanReadProperty("DocumentTypeID", True)
            Return mDocumentTypeID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("DocumentTypeID", True)
            If mDocumentTypeID <> value Then
                mDocumentTypeID = value
                PropertyHasChanged("DocumentTypeID")
            End If
        End Set
    End Property
    Public Property DocumentRating() As Integer
        Get
            CanReadProperty("DocumentRating", True)
            Return mDocumentRating
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("DocumentRating", True)
            If mDocumentRating <> value Then
                mDocumentRating = value
                PropertyHasChanged("DocumentRating")
            End If
        End Set
    End Property
    Public Property CategoryID() As Integer
        Get
            CanReadProperty("CategoryID", True)
            Return mCategoryID
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("CategoryID", True)
            If mCategoryID <> value Then
                mCategoryID = value
                PropertyHasChanged("CategoryID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Not backed by a field of its own: each read looks up the name for mCategoryID in
    ''' CategoryList, and each write stores the key that CategoryList gives for the name.
    ''' </summary>
    Public Property CategoryName() As String
        Get
            CanReadProperty("CategoryName", True)
            Return CategoryList.GetList.Value(mCategoryID)
        End Get
        Set(ByVal value As String)
            ' The comparison reads the getter, so every assignment costs one lookup, and this
            ' setter makes no CanWriteProperty call.
            If CategoryName <> value Then
                ' mCategoryID is changed here without going through the CategoryID setter, so the
                ' change notice is raised for CategoryName only, not for CategoryID.
                mCategoryID = CategoryList.GetList.Key(value)
                PropertyHasChanged("CategoryName")
            End If
        End Set
    End Property
    ''' <summary>
    ''' ShelfDocument also writes this column, together with ShelfID, straight to the database
    ''' without touching any loaded instance.
    ''' </summary>
    Public Property ShelvedAt() As String
        Get
            CanReadProperty("ShelvedAt", True)
            Return mShelvedAt
        End Get
        Set(ByVal value As String)
            CanWriteProperty("ShelvedAt", True)
            If mShelvedAt <> value Then
                mShelvedAt = value
                PropertyHasChanged("ShelvedAt")
            End If
        End Set
    End Property
    Public Property FileName() As String
        Get
            CanReadProperty("FileName", True)
            Return mFileName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("FileName", True)
            If mFileName <> value Then
                mFileName = value
                PropertyHasChanged("FileName")
            End If
        End Set
    End Property
    Public Property FolderPath() As String
        Get
            CanReadProperty("FolderPath", True)
            Return mFolderPath
        End Get
        Set(ByVal value As String)
            CanWriteProperty("FolderPath", True)
            If mFolderPath <> value Then
                mFolderPath = value
                PropertyHasChanged("FolderPath")
            End If
        End Set
    End Property
    ''' <summary>
    ''' FullName is the key that GetDocumentByFullPath and Exists(String) match with '=' in the
    ''' database. Nothing here keeps it in step with FileName or FolderPath, which are stored as
    ''' given.
    ''' </summary>
    Public Property FullName() As String
        Get
            CanReadProperty("FullName", True)
            Return mFullName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("FullName", True)
            If mFullName <> value Then
                mFullName = value
                PropertyHasChanged("FullName")
            End If
        End Set
    End Property
    Public Property Title() As String
        Get
            CanReadProperty("Title", True)
            Return mTitle
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Title", True)
            If mTitle <> value Then
                mTitle = value
                PropertyHasChanged("Title")
            End If
        End Set
    End Property
    Public Property Subject() As String
        Get
            CanReadProperty("Subject", True)
            Return mSubject
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Subject", True)
            If mSubject <> value Then
                mSubject = value
                PropertyHasChanged("Subject")
            End If
        End Set
    End Property
    Public Property Author() As String
        Get
            CanReadProperty("Author", True)
            Return mAuthor
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Author", True)
            If mAuthor <> value Then
                mAuthor = value
                PropertyHasChanged("Author")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads return the full value with its time, so a value read and set back is no change.
    ''' </summary>
    Public Property CreationDate() As Date
        Get
            CanReadProperty("CreationDate", True)
            Return mCreationDate
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("CreationDate", True)
            If Not mCreationDate.Equals(value) Then
                mCreationDate = value
                PropertyHasChanged("CreationDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same full-value comparison as CreationDate, and reads keep the time of day as well.
    ''' </summary>
    Public Property ModificationDate() As Date
        Get
            CanReadProperty("ModificationDate", True)
            Return mModificationDate
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("ModificationDate", True)
            If Not mModificationDate.Equals(value) Then
                mModificationDate = value
                PropertyHasChanged("ModificationDate")
            End If
        End Set
    End Property
    Public Property Producer() As String
        Get
            CanReadProperty("Producer", True)
            Return mProducer
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Producer", True)
            If mProducer <> value Then
                mProducer = value
                PropertyHasChanged("Producer")
            End If
        End Set
    End Property
    Public Property Keywords() As String
        Get
            CanReadProperty("Keywords", True)
            Return mKeywords
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Keywords", True)
            If mKeywords <> value Then
                mKeywords = value
                PropertyHasChanged("Keywords")
            End If
        End Set
    End Property
    Public Property Pages() As Integer
        Get
            CanReadProperty("Pages", True)
            Return mPages
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("Pages", True)
            If mPages <> value Then
                mPages = value
                PropertyHasChanged("Pages")
            End If
        End Set
    End Property
    Public Property ThumbNail() As String
        Get
            CanReadProperty("ThumbNail", True)
            Return mThumbNail
        End Get
        Set(ByVal value As String)
            CanWriteProperty("ThumbNail", True)
            If mThumbNail <> value Then
                mThumbNail = value
                PropertyHasChanged("ThumbNail")
            End If
        End Set
    End Property
    Public Property Notes() As String
        Get
            CanReadProperty("Notes", True)
            Return mNotes
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Notes", True)
            If mNotes <> value Then
                mNotes = value
                PropertyHasChanged("Notes")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stored in the database column named Year.
    ''' </summary>
    Public Property DocumentYear() As Integer
        Get
            CanReadProperty("DocumentYear", True)
            Return mDocumentYear
        End Get
        Set(ByVal value As Integer)
            CanWriteProperty("DocumentYear", True)
            If mDocumentYear <> value Then
                mDocumentYear = value
                PropertyHasChanged("DocumentYear")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads drop the time, but the setter compares the full value. With 14:30 stored, a read gives
    ''' midnight of that day, and setting that read value back counts as a change that marks the
    ''' object dirty.
    ''' </summary>
    Public Property LastIndexDate() As Date
        Get
            CanReadProperty("LastIndexDate", True)
            Return mLastIndexDate.Date
        End Get
        Set(ByVal value As Date)
            CanWriteProperty("LastIndexDate", True)
            If Not mLastIndexDate.Equals(value) Then
                mLastIndexDate = value
                PropertyHasChanged("LastIndexDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both overrides only pass through to the base class.
    ''' </summary>
    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            Return MyBase.IsValid
        End Get
    End Property
    Public Overrides ReadOnly Property IsDirty() As Boolean
        Get
            Return MyBase.IsDirty
        End Get
    End Property

    ''' <summary>
    ''' The framework uses this id to compare instances, and every unsaved document reports -1 here
    ''' until it is inserted.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mDocumentID
    End Function

#Region "Authorization Rules"
    ''' <summary>
    ''' Each of the four checks returns True, so the SecurityException branches in the factory
    ''' methods and in Save are never taken as the code stands.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function

#End Region

#Region "Factory Methods"

    ''' <summary>
    ''' Private so that instances are made only through the factory methods, which hand creation to
    ''' the DataPortal.
    ''' </summary>
    Private Sub New()
        ' prevent direct creation
    End Sub
    ''' <summary>
    ''' DataPortal.Create ends in DataPortal_Create, which gives the new object the id -1 and runs
    ''' its rules.
    ''' </summary>
    Public Shared Function NewDocument() As Document
        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Document")
        End If
        Return DataPortal.Create(Of Document)()
    End Function
     

    ''' <summary>
    ''' The DataPortal calls the DataPortal_Fetch overload whose parameter type matches the criteria
    ''' object. A Criteria leads to a lookup by DocumentID, and a CriteriaFullPath leads to one by
    ''' FullName.
    ''' </summary>
    Public Shared Function GetDocument(ByVal DocID As Integer) As Document
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Document")
        End If
        Return DataPortal.Fetch(Of Document)(New Criteria(DocID))
    End Function
    Public Shared Function GetDocumentByFullPath(ByVal sFullPath As String) As Document
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Document")
        End If
        Return DataPortal.Fetch(Of Document)(New CriteriaFullPath(sFullPath))
    End Function
    ''' <summary>
    ''' Removes the row by id without loading the object, through DataPortal_Delete.
    ''' </summary>
    Public Shared Sub DeleteDocument(ByVal docID As Integer)
        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Document")
        End If
        DataPortal.Delete(New Criteria(docID))
    End Sub

    ''' <summary>
    ''' The checks run in order. A deleted object must pass the delete check and a new one the add
    ''' check. Every object, deleted and new ones included, then reaches the final ElseIf and must
    ''' also pass the edit check.
    ''' </summary>
    Public Overrides Function Save() As Document
        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Document")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Document")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a Document")
        End If
        ' The base Save chooses DataPortal_Insert, DataPortal_Update or DataPortal_DeleteSelf from
        ' IsNew and IsDeleted. It returns the object that came back from the data portal, and
        ' callers must keep that object in place of their old reference.
        Return MyBase.Save()
    End Function

#End Region

#Region "Data Portal Methods"
    ''' <summary>
    ''' RunLocal keeps creation on the client, since it needs no database.
    ''' </summary>
    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()
        mDocumentID = -1
        ' Runs every validation rule at once, so the new object's broken-rule state, and with it
        ' IsValid, is set before any property is touched.
        ValidationRules.CheckRules()
    End Sub

    ''' <summary>
    ''' Both fetch overloads open their own connection and hand it to a helper, and the Using block
    ''' closes it after the fetch even if the query throws.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal crit As Criteria)
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ExecuteFetch(cn, crit)
        End Using
    End Sub
    Private Sub DataPortal_Fetch(ByVal crit As CriteriaFullPath)
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ExecuteFetchFullPath(cn, crit)
        End Using
    End Sub
    ''' <summary>
    ''' Selects by exact FullName. FetchObject reads the columns by name, so this list and the one
    ''' in ExecuteFetch must keep every column it reads.
    ''' </summary>
    Private Sub ExecuteFetchFullPath(ByVal cn As SqlCeConnection, ByVal criteria As CriteriaFullPath)
        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select documentID, ShelfID, DocumentTypeID, CategoryID, ShelvedAt, DocumentRating, FileName, FolderPath, FullName, Title, Subject, Author, CreationDate, ModificationDate, Producer, Keywords, Pages, Thumbnail, Year, Notes, LastIndexDate From Documents where FullName=@FullName;"
            cmd.Parameters.AddWithValue("@FullName", criteria.sFullPath)

            ' SafeDataReader turns database nulls into empty strings, zero and Date.MinValue. A
            ' null CreationDate is therefore fetched as Date.MinValue and later saved as the fixed
            ' string.
            Using dr As New SafeDataReader(cmd.ExecuteReader)
                FetchObject(dr)
                ' The rules are rerun after loading because FetchObject fills the fields directly,
                ' bypassing the setters and their per-property checks.
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same query and reader handling as ExecuteFetchFullPath, but keyed on DocumentID.
    ''' </summary>
    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select documentID, ShelfID, DocumentTypeID, CategoryID, ShelvedAt, DocumentRating, FileName, FolderPath, FullName, Title, Subject, Author, CreationDate, ModificationDate, Producer, Keywords, Pages, Thumbnail, Year, Notes, LastIndexDate From Documents where DocumentID=@DocumentID;"
            cmd.Parameters.AddWithValue("@DocumentID", criteria.DocumentID)

            Using dr As New SafeDataReader(cmd.ExecuteReader)
                FetchObject(dr)
                ValidationRules.CheckRules()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reads only the first row the reader returns, so when several rows share a FullName, that
    ''' first row fills the object. The fields are set directly, so no change notice is raised and
    ''' the object is not marked dirty.
    ''' </summary>
    Private Sub FetchObject(ByVal dr As SafeDataReader)
        dr.Read()
        mDocumentID = dr.GetInt32("DocumentID")
        mShelfID = dr.GetInt32("ShelfID")
        mDocumentTypeID = dr.GetInt32("DocumentTypeID")
        mCategoryID = dr.GetInt32("CategoryID")
        mShelvedAt = dr.GetString("ShelvedAt")
        mDocumentRating = dr.GetInt32("DocumentRating")
        mFileName = dr.GetString("FileName")
        mFolderPath = dr.GetString("FolderPath")
        mFullName = dr.GetString("FullName")
        mTitle = dr.GetString("Title")
        mSubject = dr.GetString("Subject")
        mAuthor = dr.GetString("Author")
        mCreationDate = dr.GetDateTime("CreationDate")
        mModificationDate = dr.GetDateTime("ModificationDate")
        mProducer = dr.GetString("Producer")
        mKeywords = dr.GetString("Keywords")
        mPages = dr.GetInt32("Pages")
        ' The column named Year feeds DocumentYear.
        mDocumentYear = dr.GetInt32("Year")
        mThumbNail = dr.GetString("ThumbNail")
        mNotes = dr.GetString("Notes")
        mLastIndexDate = dr.GetDateTime("LastIndexDate")

    End Sub
    ''' <summary>
    ''' Runs inside a TransactionScope, and the INSERT and the identity read share the same open
    ''' connection.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand
                Dim cmdi As SqlCeCommand
                Dim id As Object
                Dim sql As String = String.Empty

                cmd.CommandType = CommandType.Text
                ' DocumentID is left out of the column list so that the database fills it as the
                ' identity value.
                sql = "INSERT INTO [Documents] " & _
                      "(ShelfID, DocumentTypeID, CategoryID, ShelvedAt, DocumentRating, FileName, FolderPath, FullName, " & _
                      "Title, Subject, Author, " & _
                      "CreationDate, ModificationDate, Producer, Keywords, Pages, ThumbNail, Year, Notes, LastIndexDate)" & _
                      "VALUES(@ShelfID, @DocumentTypeID, @CategoryID, @ShelvedAt, @DocumentRating, @FileName, @FolderPath, @FullName, " & _
                      "@Title, @Subject, @Author, " & _
                      "@CreationDate, @ModificationDate, @Producer, @Keywords, @Pages, @ThumbNail, @Year, @Notes, @LastIndexDate)"
                cmd.CommandText = sql
                ' SqlCe matches these parameters by name, so the order of the AddWithValue calls
                ' need not follow the column list, and Update adds ThumbNail and Year in the other
                ' order.
                cmd.Parameters.AddWithValue("@ShelfID", mShelfID)
                cmd.Parameters.AddWithValue("@DocumentTypeID", mDocumentTypeID)
                cmd.Parameters.AddWithValue("@CategoryID", mCategoryID)
                cmd.Parameters.AddWithValue("@ShelvedAt", mShelvedAt)
                cmd.Parameters.AddWithValue("@DocumentRating", mDocumentRating)
                cmd.Parameters.AddWithValue("@FileName", mFileName)
                cmd.Parameters.AddWithValue("@FolderPath", mFolderPath)
                cmd.Parameters.AddWithValue("@FullName", mFullName)
                cmd.Parameters.AddWithValue("@Title", mTitle)
                cmd.Parameters.AddWithValue("@Subject", mSubject)
                cmd.Parameters.AddWithValue("@Author", mAuthor)
                ' A Date left at its default is not later than the time-only literal it is
                ' compared with, so the fixed string is sent in its place. IIf evaluates both
                ' branches and returns Object, so the parameter type follows whichever value is
                ' chosen. Update applies the same substitution.
                cmd.Parameters.AddWithValue("@CreationDate", IIf(mCreationDate > "12:00:00 AM", mCreationDate, "01/01/01 12:00:00 AM"))
                cmd.Parameters.AddWithValue("@ModificationDate", IIf(mModificationDate > "12:00:00 AM", mModificationDate, "01/01/01 12:00:00 AM"))
                cmd.Parameters.AddWithValue("@Producer", mProducer)
                cmd.Parameters.AddWithValue("@Keywords", mKeywords)
                cmd.Parameters.AddWithValue("@Pages", mPages)
                cmd.Parameters.AddWithValue("@Year", mDocumentYear)
                cmd.Parameters.AddWithValue("@ThumbNail", mThumbNail)
                cmd.Parameters.AddWithValue("@Notes", mNotes)
                ' LastIndexDate is always the time of this save, and mLastIndexDate is left as it
                ' was.
                cmd.Parameters.AddWithValue("@LastIndexDate", Date.Now)

                cmd.ExecuteNonQuery()
                ' @@IDENTITY reports the last identity value made on this connection, so it has to
                ' run on cn right after the INSERT. It is a separate command because SQL Server
                ' Compact runs one statement per command.
                cmdi = New SqlCeCommand
                cmdi.Connection = cn
                cmdi.CommandType = CommandType.Text
                cmdi.CommandText = "Select @@IDENTITY"
                id = cmdi.ExecuteScalar()
                cmdi.Dispose()
                ' ExecuteScalar returns an Object, so CInt turns it into the new DocumentID. From
                ' here on, the instance carries its database id instead of -1.
                mDocumentID = CInt(id)

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Writes every column back, not just the changed ones, so any change made to the row after
    ''' this object was fetched, such as one by ShelfDocument, is overwritten.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ' Skips the UPDATE when nothing has changed, although the connection is still opened
            ' and closed.
            If MyBase.IsDirty Then
                Using cmd As SqlCeCommand = cn.CreateCommand
                    Dim sql As String = String.Empty

                    sql = "Update [Documents] Set " & _
                     "ShelfID=@ShelfID, " & _
                     "DocumentTypeID=@DocumentTypeID, " & _
                     "CategoryID=@CategoryID, " & _
                     "ShelvedAt=@ShelvedAt, " & _
                     "DocumentRating=@DocumentRating, " & _
                     "FileName=@FileName, " & _
                     "FOlderPath=@FolderPath, " & _
                     "FullName=@FullName, " & _
                     "Title=@Title, " & _
                     "Subject=@Subject, " & _
                     "Author=@Author, " & _
                     "CreationDate=@CreationDate, " & _
                     "ModificationDate=@ModificationDate, " & _
                     "Producer=@Producer, " & _
                     "Keywords=@Keywords, " & _
                     "Pages=@Pages, " & _
                     "Thumbnail=@ThumbNail, " & _
                     "Year=@Year, " & _
                     "Notes=@Notes, " & _
                     "LastIndexDate=@LastIndexDate " & _
                     "Where DocumentID=@DocumentID;"
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = sql
                    cmd.Parameters.AddWithValue("@ShelfID", mShelfID)
                    cmd.Parameters.AddWithValue("@DocumentTypeID", mDocumentTypeID)
                    cmd.Parameters.AddWithValue("@CategoryID", mCategoryID)
                    cmd.Parameters.AddWithValue("@ShelvedAt", mShelvedAt)
                    cmd.Parameters.AddWithValue("@DocumentRating", mDocumentRating)
                    cmd.Parameters.AddWithValue("@FileName", mFileName)
                    cmd.Parameters.AddWithValue("@FolderPath", mFolderPath)
                    cmd.Parameters.AddWithValue("@FullName", mFullName)
                    cmd.Parameters.AddWithValue("@Title", mTitle)
                    cmd.Parameters.AddWithValue("@Subject", mSubject)
                    cmd.Parameters.AddWithValue("@Author", mAuthor)
                    ' As in Insert, a default Date, which the database can not hold, is sent as
                    ' the fixed string.
                    cmd.Parameters.AddWithValue("@CreationDate", IIf(mCreationDate > "12:00:00 AM", mCreationDate, "01/01/01 12:00:00 AM"))
                    cmd.Parameters.AddWithValue("@ModificationDate", IIf(mModificationDate > "12:00:00 AM", mModificationDate, "01/01/01 12:00:00 AM"))
                    cmd.Parameters.AddWithValue("@Producer", mProducer)
                    cmd.Parameters.AddWithValue("@Keywords", mKeywords)
                    cmd.Parameters.AddWithValue("@Pages", mPages)
                    cmd.Parameters.AddWithValue("@ThumbNail", mThumbNail)
                    cmd.Parameters.AddWithValue("@Year", mDocumentYear)
                    cmd.Parameters.AddWithValue("@Notes", mNotes)
                    cmd.Parameters.AddWithValue("@LastIndexDate", Date.Now)
                    ' DocumentID appears only in the WHERE clause, so if no row has this id, the
                    ' UPDATE affects zero rows and no error is raised.
                    cmd.Parameters.AddWithValue("@DocumentID", mDocumentID)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Save calls this for an object marked deleted, and it reuses the path of DeleteDocument with
    ''' the object's own id.
    ''' </summary>
    Protected Overrides Sub DataPortal_DeleteSelf()
        DataPortal_Delete(New Criteria(mDocumentID))
    End Sub
    Private Sub DataPortal_Delete(ByVal criteria As Criteria)
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ExecuteDelete(cn, criteria)
        End Using
    End Sub
    ''' <summary>
    ''' If no row matches, ExecuteNonQuery affects zero rows and the call still returns normally.
    ''' </summary>
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)
        Using cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Delete from Documents Where DocumentID=@DocumentID"
            cmd.Parameters.AddWithValue("@DocumentID", criteria.DocumentID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#Region "Criteria"

    ''' <summary>
    ''' Serializable because the DataPortal may carry criteria to a server. Private because only
    ''' this class builds them and reads them.
    ''' </summary>
    <Serializable()> _
      Private Class Criteria
        Public DocumentID As Integer
        Public Sub New(ByVal id As Integer)
            DocumentID = id
        End Sub
    End Class
    ''' <summary>
    ''' Carries the full path for the FullName overload of DataPortal_Fetch.
    ''' </summary>
    <Serializable()> _
     Private Class CriteriaFullPath
        Public sFullPath As String
        Public Sub New(ByVal fullpath As String)
            sFullPath = fullpath
        End Sub
    End Class
#End Region

#Region "Exists Command"

    ''' <summary>
    ''' A command object: DataPortal.Execute runs DataPortal_Execute, possibly in another process,
    ''' and returns the command with mExists filled.
    ''' </summary>
    <Serializable()> _
    Private Class ExistsCommand
        Inherits CommandBase


        Private mFile As String = String.Empty
        Private mExists As Boolean
        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal sFile As String)
            mFile = sFile
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT DocumentID FROM Documents WHERE FullName=@FullName"
                    cmd.Parameters.AddWithValue("@FullName", mFile)
                    ' ExecuteScalar gives Nothing when no row matches, and CInt(Nothing) is 0, so
                    ' a FullName that is not stored gives False. A matching row whose DocumentID
                    ' is 0 or less would also give False.
                    Dim i As Integer = CInt(cmd.ExecuteScalar())
                    mExists = i > 0
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Works like ExistsCommand, but keyed on DocumentID.
    ''' </summary>
    <Serializable()> _
    Private Class DocumentIDExistsCommand
        Inherits CommandBase


        Private mDocumentID As Integer = 0
        Private mExists As Boolean
        Public ReadOnly Property Exists() As Boolean
            Get
                Return mExists
            End Get
        End Property

        Public Sub New(ByVal iDocumentID As Integer)
            mDocumentID = iDocumentID
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "SELECT DocumentID FROM Documents WHERE DocumentID=@DocumentID"
                    cmd.Parameters.AddWithValue("@DocumentID", mDocumentID)
                    ' An id with no row, such as the -1 of an unsaved document, gives Nothing,
                    ' which becomes 0, so Exists is False.
                    Dim i As Integer = CInt(cmd.ExecuteScalar())
                    mExists = i > 0
                End Using
            End Using
        End Sub
    End Class

#End Region

#Region "Exists Function"

    ''' <summary>
    ''' The result is read from the object that Execute returns, not from the one passed in, because
    ''' the data portal may hand back a copy.
    ''' </summary>
    Public Shared Function Exists(ByVal sFile As String) As Boolean
        Dim cmd As New ExistsCommand(sFile)
        cmd = DataPortal.Execute(cmd)
        Return cmd.Exists
    End Function
    Public Shared Function Exists(ByVal DocumentID As Integer) As Boolean
        Dim cmd As New DocumentIDExistsCommand(DocumentID)
        cmd = DataPortal.Execute(cmd)
        Return cmd.Exists
    End Function

#End Region

#Region "Other Methods"

    ''' <summary>
    ''' Changes only the ShelfID and ShelvedAt columns, straight in the database. A Document already
    ''' loaded for the same id keeps its old values, and if it is later saved while dirty,
    ''' DataPortal_Update writes those old values back.
    ''' </summary>
    Public Shared Sub ShelfDocument(ByVal documentid As Integer, ByVal shelfid As Integer, ByVal shelvedat As String)
        Dim cmd As New UpdateCommand(documentid, shelfid, shelvedat)
        cmd = DataPortal.Execute(cmd)
    End Sub
    ''' <summary>
    ''' Groups a document id with a shelf id and ShelvedAt text.
    ''' </summary>
    <Serializable()> _
    Private Class ShelfCriteria
        Public mDocumentID As Integer = 0
        Public mShelfID As Integer = 0
        Public mShelvedAt As String = String.Empty

        Public Sub New(ByVal id As Integer, ByVal shelfid As Integer, ByVal shelvedat As String)
            mDocumentID = id
            mShelfID = shelfid
            mShelvedAt = shelvedat
        End Sub
    End Class

    ''' <summary>
    ''' Carries the three values to DataPortal_Execute, so moving a document needs no fetch of the
    ''' whole row.
    ''' </summary>
    <Serializable()> _
    Private Class UpdateCommand
        Inherits CommandBase

        Private mDocumentID As Integer
        Private mShelfID As Integer
        Private mShelvedAt As String

        Public Sub New(ByVal documentId As Integer, ByVal shelfid As Integer, ByVal shelvedat As String)
            mDocumentID = documentId
            mShelfID = shelfid
            mShelvedAt = shelvedat
        End Sub

        Protected Overrides Sub DataPortal_Execute()
            Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand()
                    cmd.CommandType = CommandType.Text
                    ' If no row has the document id, the update changes nothing and raises no
                    ' error.
                    cmd.CommandText = "update documents set shelfid=@shelfId, shelvedat=@shelvedat where documentid=@documentid;"
                    cmd.Parameters.AddWithValue("@shelfid", mShelfID)
                    cmd.Parameters.AddWithValue("@shelvedat", mShelvedAt)
                    cmd.Parameters.AddWithValue("@documentid", mDocumentID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class


#End Region

End Class
