Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

#Region " Categories business object (pluralclass) "

' You can override BusinessListBase, and the list will still refresh automatically when changes are made
' to objects in the BindingList.
''' <summary>
''' Categories (a collection of Category objects).
''' </summary>
<Serializable()> _
Public Class Categories
    Inherits BusinessListBase(Of Categories, Category)

#Region " Business Methods "

    ''' <summary>
    ''' Removes a <see cref="Category" /> item from the collection.
    ''' </summary>
    Public Overloads Sub Remove(ByVal id As String)

        ' The string id is converted to a number to compare with the integer CategoryID, so an
        ' id that is not numeric throws InvalidCastException.
        For Each item As Category In Me
            If item.CategoryID = id Then
                ' Removing a child from a BusinessListBase moves it to DeletedList, so its row
                ' is deleted on the next Save rather than right away.
                Remove(item)
                ' The list has changed, so the loop must stop here; going on would enumerate a
                ' modified collection. Only the first match is removed.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Gets a <see cref="Category" /> item from the collection.
    ''' </summary>
    Public Function GetCategoryByID(ByVal id As String) As Category

        For Each item As Category In Me
            If item.CategoryID = id Then
                Return item
            End If
        Next
        ' Nothing when no item has this id; callers must check for it.
        Return Nothing

    End Function

    Protected Overrides Function AddNewCore() As Object

        ' Data binding's AddNew comes here; the factory marks the item as a child so it is
        ' saved only through this list.
        Dim item As Category = Category.NewCategory()
        Add(item)
        Return item

    End Function

#End Region

    #Region " Authorization Rules "

    ''' <summary>
    ''' Specifies whether the current user has permission to add a <see cref="Categories" /> object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function CanAddObject() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Determine whether the current user has permission to retrieve a <see cref="Categories" /> object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function CanGetObject() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Determine whether the current user has permission to delete a <see cref="Categories" /> object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function CanDeleteObject() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' determine whether the current user has permission to update a <see cref="Categories" /> object 
    ''' by presuming if they can edit, they can update.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function CanEditObject() As Boolean

        Return True

    End Function

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Return a list of any desired criteria by creating a partial class for Categories and implementing
    ''' DataPortal_Fetch(criteria)
    ''' </summary>
    ''' <returns>All categories.</returns>
    ''' <remarks></remarks>
    Public Shared Function GetCategories() As Categories

        ' The empty Criteria selects every row in the Categories table.
        Return DataPortal.Fetch(Of Categories)(New Criteria)

    End Function

    ''' <summary>
    ''' Creates a new (empty) <see cref="Categories" /> object.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' Require use of factory methods
        AllowNew = True
    End Sub

#End Region

#Region "Save"

    Public Overrides Function Save() As Categories
        ' CanEditObject always returns True, so this check never throws as things stand.
        If CanEditObject() = False Then
            Throw New System.Security.SecurityException("User not authorized to save Categories")
        End If

        Return MyBase.Save()
    End Function

#End Region

#Region " Data Access Portal "

    ''' <summary>
    ''' The data portal may serialize the criteria, so it must stay Serializable even though it
    ''' is empty.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        ' Nothing in the criteria
    End Class

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "Select CategoryID, CategoryName, Description from Categories"
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    While dr.Read
                        Add(Category.GetCategory(dr))
                    End While
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Update all <see cref="Category" /> objects by calling Child Update methods
    ''' </summary>
    ''' <remarks></remarks>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        ' List events stay off while children change state during the save, and are turned
        ' back on after the connection closes.
        RaiseListChangedEvents = False

        Using cn As SqlCeConnection = New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()

            ' Then Execute the Deleting of Objects
            For Each child As Category In DeletedList
                ' Every child shares this one connection, and the TransactionScope attribute
                ' makes the deletes, inserts and updates one unit. A failure in any of them
                ' rolls back all of them.
                child.DeleteSelf(cn)
            Next
            ' The list is cleared after the deletes so the next Save does not try to delete
            ' the same rows again.
            DeletedList.Clear()

            ' Then Execute the Adding of New Objects or Updating of the existing
            For Each item As Category In Me
                ' IsNew decides between INSERT and UPDATE. Each child skips itself when it is
                ' not dirty.
                If item.IsNew Then
                    item.Insert(cn)
                Else
                    item.Update(cn)
                End If
            Next
        End Using

        RaiseListChangedEvents = True
    End Sub

#End Region

End Class

#End Region
