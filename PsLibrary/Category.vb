Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe
Imports Csla.Validation

#Region " Category business object (Singularclass) "

''' <summary>
''' Category (editable child object).
''' </summary>
<Serializable()> _
Public Class Category
    Inherits BusinessBase(Of Category)

#Region " Private Fields "

    ''' <summary>
    ''' This is 0 for objects made by NewCategory until Insert reads back the ID the database
    ''' assigned. The reader constructor sets it for loaded objects.
    ''' </summary>
    Private mCategoryID As Int32 = 0
    Private mCategoryName As String = String.Empty
    Private mDescription As String = String.Empty

#End Region

#Region " Public Properties "

    Public ReadOnly Property CategoryID() As Int32
        Get
            ' With True, CanReadProperty throws instead of returning False. No authorization
            ' rules are added, so every read is allowed.
            CanReadProperty("CategoryID", True)
            Return mCategoryID
        End Get
    End Property


    Public Property CategoryName() As String
        Get
            CanReadProperty("CategoryName", True)
            Return mCategoryName
        End Get
        Set(ByVal value As String)
            CanWriteProperty("CategoryName", True)
            ' PropertyHasChanged marks the object dirty and raises PropertyChanged. Setting
            ' the same value leaves IsDirty alone, so Update skips the object.
            If mCategoryName <> value Then
                mCategoryName = value
                PropertyHasChanged("CategoryName")
            End If
        End Set
    End Property


    Public Property Description() As String
        Get
            CanReadProperty("Description", True)
            Return mDescription
        End Get
        Set(ByVal value As String)
            CanWriteProperty("Description", True)
            If mDescription <> value Then
                mDescription = value
                PropertyHasChanged("Description")
            End If
        End Set
    End Property

#End Region

#Region " Get and Set Methods "

    ''' <summary>
    ''' Gets string representation of primary key. Object.ToString() returns this value.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function GetIdValue() As Object
        ' CSLA uses this for ToString and equality. Objects not yet inserted all report 0.
        Return mCategoryID
    End Function

#End Region

#Region " Validation Rules "

    Protected Overrides Sub AddBusinessRules()
        ' Add your business rules here.
    End Sub

#End Region

#Region " Object Authorization "

    Protected Overrides Sub AddInstanceBusinessRules()

    End Sub

    Protected Overrides Sub AddAuthorizationRules()

    End Sub

#End Region

#Region " Factory Methods "

    Friend Shared Function NewCategory() As Category

        Return New Category
    End Function

    Friend Shared Function GetCategory(ByVal dr As SafeDataReader) As Category

        Return New Category(dr)
    End Function

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Creates a new instance of the Category object
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' As a child, the object cannot be saved on its own; it is saved only by
        ' Categories.DataPortal_Update.
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As SafeDataReader)
        MarkAsChild()
        With dr
            ' SafeDataReader returns 0 or an empty string for a NULL column, so the fields
            ' never become Nothing.
            mCategoryID = dr.GetInt32("CategoryID")
            mCategoryName = dr.GetString("CategoryName")
            mDescription = dr.GetString("Description")
        End With
        ' A loaded object starts not new and not dirty, so a later save uses Update and skips
        ' it until a property changes.
        MarkOld()
    End Sub

#End Region

#Region " Data Access Portal "

    ''' <summary>
    ''' Inserts a new <see cref="Category" /> object in the database.
    ''' </summary>
    ''' <remarks>Can't mark private because of data access game playing.</remarks>
    Friend Sub Insert(ByVal cn As SqlCeConnection)

        ' A new object that was never edited writes no row.
        If IsDirty = False Then Exit Sub
        ' the object is being called as part of its parent in a batch save
        ' so save via the parent by doing nothing here

        Using cm As SqlCeCommand = cn.CreateCommand()
            ' CategoryID is left out so the database can assign it; it is read back below.
            cm.CommandText = "INSERT INTO Categories(CategoryName, Description) values(@CategoryName, @Description)"
            cm.CommandType = CommandType.Text

            cm.Parameters.AddWithValue("@CategoryName", mCategoryName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            ' @@IDENTITY is read on this same connection, so a later update or delete finds the row.
            Using cmi As SqlCeCommand = cn.CreateCommand()
                cmi.CommandText = "Select @@IDENTITY"
                mCategoryID = CInt(cmi.ExecuteScalar())
            End Using

            ' IsNew and IsDirty are cleared, so a second Save does not insert the row again.
            MarkOld()
        End Using

    End Sub

    ''' <summary>
    ''' Update the <see cref="Category" /> object.
    ''' </summary>
    ''' <remarks>Can't mark private because of data access game playing.</remarks>
    Friend Sub Update(ByVal cn As SqlCeConnection)

        If IsDirty = False Then Exit Sub
        ' the object is being called as part of its parent in a batch save
        ' so save via the parent by doing nothing here

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandText = "Update Categories Set CategoryName=@CategoryName, Description=@Description Where CategoryID=@CategoryID"
            cm.CommandType = CommandType.Text

            cm.Parameters.AddWithValue("@CategoryID", mCategoryID)
            cm.Parameters.AddWithValue("@CategoryName", mCategoryName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()

            MarkOld()
        End Using

    End Sub

    ''' <summary>
    ''' Self deletes the <see cref="Category" /> object from database.
    ''' </summary>
    ''' <remarks>All executables started in a batch can delete their own code using this code
    ''' but not to be called by external calls -ie front end business logic class.</remarks>
    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)

        ' Removing a child from the list marks it deleted, which also marks it dirty, so
        ' removed items pass this check.
        If IsDirty = False Then Exit Sub
        ' the object is being called as part of its parent's batch delete in a batch save
        ' so delete via the parent by just doing nothing here

        If IsNew = True Then Exit Sub
        ' the object has never been committed any way

        ' delete the static command
        DeleteCategory(cn, mCategoryID)
        ' tell the business object it hasn't any parents for saving and deleting purposes
        ' and mark it as new for future use
        ' game play for the Deleting part of the batch save
        MarkNew()

    End Sub

    ''' <summary>
    ''' Self deletes the <see cref="Category" /> object from database.
    ''' </summary>
    Friend Shared Sub DeleteCategory(ByVal cn As SqlCeConnection, ByVal id As String)

        ' This is Shared so a row can be deleted by id without a loaded object. It uses the
        ' caller's connection so it joins the same transaction.
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From Categories Where CategoryID=@CategoryID"

            cm.Parameters.AddWithValue("@CategoryID", id)
            cm.ExecuteNonQuery()
        End Using

    End Sub

#End Region

End Class

#End Region
