' Loads read-only lists of DocumentInfo rows from the Documents table of a SQL Server Compact
' database, one list per kind of search, always ordered by FileName. Each public factory wraps its
' arguments in a private serializable criteria object and passes it to DataPortal.Fetch. CSLA then
' calls the DataPortal_Fetch overload whose parameter type matches that object, and that overload
' forwards to a private fetch routine. Every fetch routine appends its own WHERE and ORDER BY to
' the shared sSelect text, binds parameters, and maps each row by column position into a
' DocumentInfo. While rows are added, list-changed events are switched off and the list is briefly
' made writable; both flags are restored once the reader is done.
Imports System
Imports System.Data
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe

''' --- -----------------------------------------------------------------------------------------------------
''' <summary>
''' Procedure    : DocumentList
''' Description  : List object for the Documents table.
'''                This class is a read only list of items.
''' Inheritence  : ReadOnlyListBase<DocumentList, DocumentInfo>
''' Assumptions  : 
''' Revisions    :
''' </summary>
''' --- -----------------------------------------------------------------------------------------------------
<Serializable()> _
Public Class DocumentList
    Inherits ReadOnlyListBase(Of DocumentList, DocumentInfo)

#Region " Business Methods "

    ''' <summary>
    ''' Column list shared by every fetch routine. The readers map these columns by ordinal:
    ''' position 0 is DocumentID and position 15 is Notes. Inserting, removing or reordering a
    ''' column here shifts every dr.GetXxx index in the DocumentInfo constructor calls below. The
    ''' text ends at the table name with no trailing space, so each appended clause must begin with
    ''' a space.
    ''' </summary>
    Private sSelect As String = _
    "Select " & _
    "[DocumentID], " & _
    "[ShelvedAt], " & _
    "[DocumentRating], " & _
    "[FileName], " & _
    "[FolderPath], " & _
    "[FullName], " & _
    "[Title], " & _
    "[Subject], " & _
    "[Author], " & _
    "[CreationDate], " & _
    "[ModificationDate], " & _
    "[Producer], " & _
    "[Keywords], " & _
    "[Pages], " & _
    "[Year], " & _
    "[Notes] " & _
    "from Documents"

#End Region

#Region " Criteria "

    ''' <summary>
    ''' <para>
    ''' The Criteria class.  Tells the datalayer which records to retrieve.
    ''' <c>GetDocumentList</c> method.
    ''' </para>
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
    End Class

    ''' <summary>
    ''' Carries one DocumentID to the DataPortal_Fetch overload that calls IdFetch. It is
    ''' Serializable so it can cross the data portal, and its value is fixed at construction.
    ''' </summary>
    <Serializable()> _
    Private Class DocumentIDCriteria
        Private mDocumentID As Integer
        Public ReadOnly Property DocumentID() As Integer
            Get
                Return mDocumentID
            End Get
        End Property
        Public Sub New(ByVal DocumentID As Integer)
            mDocumentID = DocumentID
        End Sub

    End Class
    ''' <summary>
    ''' Carries the shelf number used by ShelfIdFetch. The value is set once in the constructor and
    ''' exposed read-only.
    ''' </summary>
    <Serializable()> _
    Private Class ShelfIDCriteria
        Private mShelfID As Integer
        Public ReadOnly Property ShelfID() As Integer
            Get
                Return mShelfID
            End Get
        End Property
        Public Sub New(ByVal ShelfID As Integer)
            mShelfID = ShelfID
        End Sub

    End Class
    ''' <summary>
    ''' Holds the raw file-name fragment. The surrounding % wildcards are added later in
    ''' FileNameFetch, not here.
    ''' </summary>
    <Serializable()> _
    Private Class FileNameCriteria
        Private mFileName As String
        Public ReadOnly Property FileName() As String
            Get
                Return mFileName
            End Get
        End Property
        Public Sub New(ByVal FileName As String)
            mFileName = FileName
        End Sub

    End Class
    ''' <summary>
    ''' Holds the author fragment as typed. AuthorFetch turns it into a contains pattern.
    ''' </summary>
    <Serializable()> _
    Private Class AuthorCriteria
        Private mAuthor As String
        Public ReadOnly Property Author() As String
            Get
                Return mAuthor
            End Get
        End Property

        Public Sub New(ByVal Author As String)
            mAuthor = Author
        End Sub

    End Class

    ''' <summary>
    ''' Keeps both bounds as strings rather than dates, so CreationDateFetch can use IsDate to
    ''' decide whether it has a range or a single value.
    ''' </summary>
    <Serializable()> _
    Private Class CreationDateCriteria
        Private mStartDate As String
        Public ReadOnly Property StartDate() As String
            Get
                Return mStartDate
            End Get
        End Property
        Private mEndDate As String
        Public ReadOnly Property EndDate() As String
            Get
                Return mEndDate
            End Get
        End Property
        Public Sub New(ByVal StartDate As String, ByVal EndDate As String)
            mStartDate = StartDate
            mEndDate = EndDate
        End Sub
    End Class

    ''' <summary>
    ''' Holds the keyword text unchanged. KeywordsFetch wraps it in wildcards.
    ''' </summary>
    <Serializable()> _
    Private Class KeywordsCriteria
        Private mKeywords As String
        Public ReadOnly Property Keywords() As String
            Get
                Return mKeywords
            End Get
        End Property
        Public Sub New(ByVal keywords As String)
            mKeywords = keywords
        End Sub
    End Class
    ''' <summary>
    ''' Holds the title fragment for TitleFetch, which searches it as a substring.
    ''' </summary>
    <Serializable()> _
   Private Class TitleCriteria
        Private mTitle As String
        Public ReadOnly Property Title() As String
            Get
                Return mTitle
            End Get
        End Property
        Public Sub New(ByVal Title As String)
            mTitle = Title
        End Sub
    End Class

#End Region ' Criteria

#Region " Factory Methods "

    ''' <summary>
    ''' Returns the documents that sit on no shelf, meaning ShelfID is 0 or null, as selected in
    ''' Fetch.
    ''' </summary>
    Public Shared Function GetDocumentList() As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New Criteria)
    End Function
    ''' <summary>
    ''' Returns a list, not a single item. It holds every row with that DocumentID and is empty when
    ''' none matches.
    ''' </summary>
    Public Shared Function GetDocumentListByDocumentID(ByVal DocumentID As Integer) As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New DocumentIDCriteria(DocumentID))
    End Function
    ''' <summary>
    ''' Exact shelf match. See ShelfIdFetch for how 0 and null differ here.
    ''' </summary>
    Public Shared Function GetDocumentListByShelfID(ByVal ShelfID As Integer) As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New ShelfIDCriteria(ShelfID))
    End Function
    ''' <summary>
    ''' Substring search: the text may occur anywhere in FileName.
    ''' </summary>
    Public Shared Function GetDocumentListByFileName(ByVal FileName As String) As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New FileNameCriteria(FileName))
    End Function
    ''' <summary>
    ''' Substring search on Author, built the same way as the file-name search.
    ''' </summary>
    Public Shared Function GetDocumentListByAuthor(ByVal Author As String) As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New AuthorCriteria(Author))
    End Function
    ''' <summary>
    ''' Both bounds are passed as strings. CreationDateFetch shows how a missing or unparseable
    ''' EndDate turns the search into an exact match on StartDate.
    ''' </summary>
    Public Shared Function GetDocumentListByCreationDate(ByVal StartDate As String, ByVal EndDate As String) As DocumentList
        Return DataPortal.Fetch(Of DocumentList)(New CreationDateCriteria(StartDate, EndDate))
    End Function

    ''' <summary>
    ''' Declared As Object although it returns a DocumentList, so callers must cast the result
    ''' before using it as a list.
    ''' </summary>
    Public Shared Function GetDocumentListByKeywords(ByVal Keywords As String) As Object
        Return DataPortal.Fetch(Of DocumentList)(New KeywordsCriteria(Keywords))
    End Function

    ''' <summary>
    ''' Also declared As Object. It matches Title by substring, like the keyword search.
    ''' </summary>
    Public Shared Function GetDocumentListByTitle(ByVal Title As String) As Object
        Return DataPortal.Fetch(Of DocumentList)(New TitleCriteria(Title))
    End Function

    ''' <summary>
    ''' Private, so lists come only from the factories through the data portal, which CSLA can still
    ''' instantiate.
    ''' </summary>
    Private Sub New()
        ' prevent direct creation
    End Sub

#End Region ' Factory Methods

#Region " Data Access "

    ''' <summary>
    ''' Called by CSLA .NET when returning 
    ''' from a call to <c>GetDocumentList</c>
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Fetch()

    End Sub
    ''' <summary>
    ''' CSLA chooses among these DataPortal_Fetch overloads by the runtime type of the criteria
    ''' object given to DataPortal.Fetch, so each criteria class needs its own matching overload.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As DocumentIDCriteria)
        IdFetch(criteria.DocumentID)

    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As ShelfIDCriteria)
        ShelfIdFetch(criteria.ShelfID)

    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As FileNameCriteria)
        FileNameFetch(criteria.FileName)

    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As AuthorCriteria)
        AuthorFetch(criteria.Author)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As CreationDateCriteria)
        ' Passes the whole criteria object, not a single value, because CreationDateFetch needs
        ' both bounds.
        CreationDateFetch(criteria)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As KeywordsCriteria)
        KeywordsFetch(criteria.Keywords)
    End Sub
    Private Sub DataPortal_Fetch(ByVal criteria As TitleCriteria)
        TitleFetch(criteria.Title)
    End Sub
    ''' <summary>
    ''' Loads the unshelved documents. Folder.ResetDocuments sets ShelfID to 0 when a folder is
    ''' deleted, so those rows show up here alongside rows whose ShelfID is null.
    ''' </summary>
    Private Sub Fetch()
        
        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        sSQL = sSelect & " where ShelfID=0 or ShelfID is Null Order By FileName;"

        ' Switched off so bound controls are not notified once per added row. It is turned back on
        ' after the connection is closed.
        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' SafeDataReader returns default values in place of database nulls. This lets
                ' nullable columns such as Notes or the date columns be read with GetString or
                ' GetDateTime without throwing.
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    ' ReadOnlyListBase rejects Add while IsReadOnly is True, so the flag is lifted
                    ' only for the loading loop and set again right after it.
                    IsReadOnly = False
                    While dr.Read
                        ' Arguments are taken strictly by ordinal in sSelect order and with fixed
                        ' types. Ordinals 0, 2, 13 and 14 (DocumentID, DocumentRating, Pages,
                        ' Year) are read as integers, 9 and 10 as dates, and the rest as strings.
                        ' A column whose stored type differs makes its Get call throw.
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

    Private Sub IdFetch(ByVal DocumentID As Integer)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Equality on DocumentID. The Order By only changes anything if more than one row carries
        ' the id.
        sSQL = sSelect & " where DocumentID=@DocumentID Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' AddWithValue infers the parameter type from the Integer argument. The name must
                ' match the @DocumentID placeholder in sSQL.
                cm.Parameters.AddWithValue("@DocumentID", DocumentID)
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    Private Sub ShelfIdFetch(ByVal ShelfID As Integer)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Exact equality: a ShelfID of 0 returns only rows stored as 0. It never returns rows
        ' whose ShelfID is null, unlike Fetch, which takes both.
        sSQL = sSelect & " where ShelfID=@ShelfID Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' Bound as an Integer. An id with no documents simply yields an empty list.
                cm.Parameters.AddWithValue("@ShelfID", ShelfID)
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

    Private Sub FileNameFetch(ByVal FileName As String)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' LIKE with the wildcards placed in the parameter value rather than in the SQL text, which
        ' makes this a contains match.
        sSQL = sSelect & " where FileName Like @FileName Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' Wraps the argument in %. For example, "report" becomes "%report%" and matches
                ' "annual report final.pdf". An empty or Nothing argument concatenates to "%%",
                ' which matches every non-null FileName. Any % or _ inside the argument keeps its
                ' wildcard meaning.
                cm.Parameters.AddWithValue("@FileName", "%" & FileName & "%")
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

    Private Sub AuthorFetch(ByVal Author As String)
        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Same contains pattern as the file-name search, applied to Author. Under SQL LIKE rules,
        ' rows with a null Author are never matched.
        sSQL = sSelect & " where Author Like @Author Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' Example: "smith" becomes "%smith%" and matches any author text containing that
                ' sequence.
                cm.Parameters.AddWithValue("@Author", "%" & Author & "%")
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

    ''' <summary>
    ''' Chooses between a range query and an exact-match query from the two string bounds, then
    ''' loads rows exactly as the other fetch routines do.
    ''' </summary>
    Private Sub CreationDateFetch(ByVal criteria As DocumentList.CreationDateCriteria)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Two valid dates give a Between range, anything else an exact match on @StartDate. The
        ' parameter binding further down repeats this exact test and must stay in step with it.
        If IsDate(criteria.StartDate) And IsDate(criteria.EndDate) Then
            ' Between includes both ends, so rows equal to either bound are returned.
            sSQL = sSelect & " where CreationDate Between @StartDate and @EndDate Order By FileName;"
        Else
            ' Reached when either bound fails IsDate. For example, with a valid StartDate and an
            ' empty EndDate, only rows whose CreationDate equals StartDate come back and EndDate
            ' is ignored.
            sSQL = sSelect & " where CreationDate = @StartDate Order By FileName;"
        End If

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' StartDate is bound as its original string in both query shapes, not as a parsed
                ' date value.
                cm.Parameters.AddWithValue("@StartDate", criteria.StartDate)
                If IsDate(criteria.StartDate) And IsDate(criteria.EndDate) Then
                    cm.Parameters.AddWithValue("@EndDate", criteria.EndDate)
                End If
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    Private Sub KeywordsFetch(ByVal keywords As String)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Contains match on the Keywords column, ordered by FileName like every other search here.
        sSQL = sSelect & " where Keywords Like @Keywords Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' The argument is not split into words. For example, "red blue" becomes "%red
                ' blue%" and matches only text holding that exact sequence, not rows that have the
                ' two words apart.
                cm.Parameters.AddWithValue("@Keywords", "%" & keywords & "%")
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub
    Private Sub TitleFetch(ByVal Title As String)

        Dim sSQL As String = String.Empty
        Dim sWhere As String = String.Empty

        ' Title search uses the same contains pattern. Results are still sorted by FileName, not
        ' by Title.
        sSQL = sSelect & " where Title Like @Title Order By FileName;"

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()
                cm.CommandText = sSQL
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' An empty Title gives "%%", which returns every row whose Title is not null.
                cm.Parameters.AddWithValue("@Title", "%" & Title & "%")
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim aDoc As New DocumentInfo( _
                                            dr.GetInt32(0), _
                                            dr.GetString(1), _
                                            dr.GetInt32(2), _
                                            dr.GetString(3), _
                                            dr.GetString(4), _
                                            dr.GetString(5), _
                                            dr.GetString(6), _
                                            dr.GetString(7), _
                                            dr.GetString(8), _
                                            dr.GetDateTime(9), _
                                            dr.GetDateTime(10), _
                                            dr.GetString(11), _
                                            dr.GetString(12), _
                                            dr.GetInt32(13), _
                                            dr.GetInt32(14), _
                                            dr.GetString(15))

                        Me.Add(aDoc)
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True
    End Sub

#End Region ' Data Access

End Class
