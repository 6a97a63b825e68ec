' Represents one editable row of the Keywords table as a CSLA child object, which a parent list
' saves over a connection the parent owns. NewKeyword creates an empty one, and GetKeyword fills
' one from a reader row and marks it old so it starts unchanged. Property setters mark the object
' dirty only when a value really changes. The parent then calls Insert, Update or DeleteSelf on
' its shared connection, and each of these returns early when there is nothing to write.
Imports System.Data.SqlServerCe


<Serializable()> _
Public Class Keyword
    Inherits Csla.BusinessBase(Of Keyword)

#Region " Business Methods "

    Private mKeywordID As Integer = 0
    Private mKeywordName As String = String.Empty
    Private mDescription As String = String.Empty


    Public ReadOnly Property KeywordID() As Integer
        Get
            ' The True argument makes CSLA throw when the caller may not read the property,
            ' instead of returning False.
            CanReadProperty("KeywordID", True)
            Return mKeywordID
        End Get
    End Property

    Public Property KeywordName() As String
        Get
            CanReadProperty("KeywordName", True)
            Return mKeywordName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("KeywordName", True)
            ' Assigning the current value leaves IsDirty unchanged, so a save skips keywords whose
            ' fields were only set again to the same values.
            If mKeywordName <> Value Then
                mKeywordName = Value
                PropertyHasChanged("KeywordName")
            End If
        End Set
    End Property

    Public Property Description() As String
        Get
            CanReadProperty("Description", True)
            Return mDescription
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Description", True)
            If mDescription <> Value Then
                mDescription = Value
                PropertyHasChanged("Description")
            End If
        End Set
    End Property

#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' CSLA uses this value as the object's identity. A keyword added in this session has 0
    ''' here until Insert reads back the generated ID.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mKeywordID
    End Function

    Protected Overrides Sub AddBusinessRules()

    End Sub

    Protected Overrides Sub AddInstanceBusinessRules()
    End Sub

    Protected Overrides Sub AddAuthorizationRules()
    End Sub

#End Region

#Region " Factory Methods "

    Friend Shared Function NewKeyword() As Keyword

        Return New Keyword()

    End Function

    ''' <summary>
    ''' Expects a reader positioned on a row that has KeywordID, Name and Description columns.
    ''' </summary>
    Friend Shared Function GetKeyword(ByVal dr As Csla.Data.SafeDataReader) As Keyword

        Return New Keyword(dr)

    End Function

    Private Sub New()
        ' require use of factory methods
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As Csla.Data.SafeDataReader)
        MarkAsChild()
        With dr
            mKeywordID = dr.GetInt32("KeywordID")
            mKeywordName = dr.GetString("Name")
            mDescription = dr.GetString("Description")
        End With
        ' MarkOld clears the new and dirty flags set during construction, so a freshly loaded
        ' keyword is not written back on save.
        MarkOld()
    End Sub

    Friend Sub Insert(ByVal cn As SqlCeConnection)

        If Not Me.IsDirty Then Exit Sub

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandText = "INSERT INTO Keywords(Name, Description) values(@KeywordName, @Description)"
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@KeywordName", mKeywordName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            ' @@IDENTITY is read on this same connection, so a later update or delete finds the row.
            Using cmi As SqlCeCommand = cn.CreateCommand()
                cmi.CommandText = "Select @@IDENTITY"
                mKeywordID = CInt(cmi.ExecuteScalar())
            End Using
            ' From here the object is neither new nor dirty, and the parent's next save of a later
            ' edit goes to Update with the ID just read back instead of 0.
            MarkOld()
        End Using

    End Sub

    Friend Sub Update(ByVal cn As SqlCeConnection)

        If Not Me.IsDirty Then Exit Sub

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandText = "Update Keywords Set Name=@KeywordName, Description=@Description Where KeywordID=@KeywordID"
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@KeywordID", mKeywordID)
            cm.Parameters.AddWithValue("@KeywordName", mKeywordName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            MarkOld()
        End Using

    End Sub


    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)

        If Not Me.IsDirty Then Exit Sub
        ' if we're not dirty then don't update the database
        ' if this is a new (or deleted) object then don't add/update it
        If Me.IsNew Then Exit Sub

        DeleteKeyword(cn, mKeywordID)
        ' MarkNew records that the row no longer exists, so saving this same object again would
        ' insert it rather than update it.
        MarkNew()

    End Sub

    ''' <summary>
    ''' Shared, so a row can be removed by its ID without loading a Keyword object first.
    ''' </summary>
    Friend Shared Sub DeleteKeyword(ByVal cn As SqlCeConnection, ByVal id As String)

        Using cm As SqlCeCommand = cn.CreateCommand()
            With cm
                .CommandType = CommandType.Text
                .CommandText = "Delete From Keywords Where KeywordID=@KeywordID"
                .Parameters.AddWithValue("@KeywordID", id)
                .ExecuteNonQuery()
            End With
        End Using

    End Sub


#End Region

End Class
