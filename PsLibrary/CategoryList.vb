Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>The CSLA NameValueListBase class assumes that the key will be a unique identifier, and as such
''' makes the Item(key) retrieval operation the most efficient of a Collection.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class CategoryList
    Inherits NameValueListBase(Of Integer, String)

#Region " Business Methods "

    ''' <summary>
    ''' Only one copy exists per application domain. It is filled on the first GetList and kept
    ''' until InvalidateCache, so changes saved through Categories are not seen until then.
    ''' </summary>
    Private Shared mList As CategoryList

    Public Shared Function DefaultCategory() As Integer

        Dim list As CategoryList = GetList()
        If list.Count > 0 Then
            ' The first row of the cached list is the default category. An empty table throws.
            Return list.Items(0).Key
        Else
            Throw New NullReferenceException("No Category available; default Category can not be returned")
        End If

    End Function

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Gets a list of objects.
    ''' </summary>
    ''' <returns>ALL <see cref="CategoryList" /> list populated and retrieved from the DB using NameValuePair.</returns>
    ''' <remarks>Because this object is immutable, it is cached as a shared object/member.</remarks>
    Public Shared Function GetList() As CategoryList

        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of CategoryList)(New Criteria(GetType(CategoryList)))
        End If
        Return mList

    End Function

    ''' <summary>
    ''' Invalidates the cache.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub InvalidateCache()

        mList = Nothing

    End Sub

#End Region

#Region " Data Access Portal "

    ''' <summary>
    ''' Creates a new (empty) Category list; use the factory methods.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()

    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                ' There is no ORDER BY, so the first row the database returns becomes the
                ' default category.
                cm.CommandText = "SELECT CategoryID,CategoryName FROM  Categories;"
                Using dr As New SafeDataReader(cm.ExecuteReader())
                    ' Add fails while the list is read-only. The list is locked again right
                    ' after loading so callers cannot change the shared cached copy.
                    IsReadOnly = False
                    While dr.Read()
                        Add(New NameValuePair(dr.GetInt32("CategoryID"), dr.GetString("CategoryName")))
                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using

        RaiseListChangedEvents = True
    End Sub

#End Region

End Class
