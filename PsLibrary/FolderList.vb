' Loads rows from the Folders table into a read-only list of FolderInfo items, either the
' top-level folders or the children of one parent. The two GetFolderList factories go through the
' CSLA data portal, which calls the DataPortal_Fetch overload that matches the criteria passed. No
' criteria leads to FetchParents, and a ParentCriteria leads to Fetch. Each loader opens its own
' connection, turns off list-change events and unlocks the list only while it adds rows.
' FindByFolderID then searches the loaded items in memory.
Imports System.Data.SqlServerCe
<Serializable()> _
Public Class FolderList
    Inherits Csla.ReadOnlyListBase(Of FolderList, FolderInfo)

#Region " Shared find method "

    ''' <summary>
    ''' Scans the list in order and returns the first item whose FolderID matches, or Nothing when
    ''' none does, so callers must check for Nothing.
    ''' </summary>
    Public Function FindByFolderID(ByVal folderID As Integer) As FolderInfo

        For i As Integer = 0 To Me.Count - 1
            If Me(i).FolderID.Equals(folderID) Then
                Return Me(i)
            End If
        Next
        Return Nothing

    End Function

#End Region

#Region " Shared Factory methods "

    Public Shared Function GetFolderList() As FolderList

        Return Csla.DataPortal.Fetch(Of FolderList)()

    End Function

    Public Shared Function GetFolderList(ByVal parentID As Integer) As FolderList

        Return Csla.DataPortal.Fetch(Of FolderList)(New ParentCriteria(parentID))

    End Function

    ''' <summary>
    ''' Private, so a list can only be built through the GetFolderList factories.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Data Access "

    <Serializable()> _
    Private Class Criteria
    End Class

    Private Sub DataPortal_Fetch()
        FetchParents()
    End Sub

    <Serializable()> _
    Private Class ParentCriteria
        Private mParentID As Integer

        Public ReadOnly Property ParentID() As Integer
            Get
                Return mParentID
            End Get
        End Property

        Public Sub New(ByVal parentID As Integer)
            mParentID = parentID
        End Sub

    End Class

    ''' <summary>
    ''' Root folders are rows whose ParentID is either Null or 0, so both ways of marking "no
    ''' parent" are included.
    ''' </summary>
    Private Sub FetchParents()
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                With cm
                    .CommandType = CommandType.Text
                    .CommandText = "Select * from Folders Where ParentID is Null or ParentID=0"

                    Using dr As New Csla.Data.SafeDataReader(.ExecuteReader())
                        ' ReadOnlyListBase refuses Add while IsReadOnly is True, so the flag is
                        ' lifted only for the load and set again afterwards.
                        Me.IsReadOnly = False
                        While dr.Read
                            ' Columns are read by position from Select *, so this depends on the
                            ' Folders table keeping its column order.
                            Dim folder As FolderInfo = New FolderInfo( _
                                dr.GetInt32(0), dr.GetString(1), dr.GetInt32(2))
                            Me.Add(folder)
                        End While
                        Me.IsReadOnly = True
                    End Using
                End With
            End Using
        End Using
        Me.RaiseListChangedEvents = True
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As ParentCriteria)
        Fetch(criteria.ParentID)
    End Sub

    Private Sub Fetch(ByVal parentID As Integer)
        Me.RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                With cm
                    .CommandType = CommandType.Text
                    ' Unlike the root query, these rows come back sorted by FolderID.
                    .CommandText = "Select * from Folders Where ParentID=@ParentID Order By FolderID, ParentID"
                    .Parameters.AddWithValue("@ParentID", parentID)
                    Using dr As New Csla.Data.SafeDataReader(.ExecuteReader())
                        Me.IsReadOnly = False
                        While dr.Read
                            Dim folder As FolderInfo = New FolderInfo( _
                                dr.GetInt32(0), dr.GetString(1), dr.GetInt32(2))
                            Me.Add(folder)
                        End While
                        Me.IsReadOnly = True
                    End Using
                End With
            End Using
        End Using
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class
