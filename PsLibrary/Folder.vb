' Editable business object for one row of the Folders table, holding an id, a name and a parent
' folder id, persisted through the CSLA data portal to the SQL Server Compact database. The shared
' factories first check the Can* authorization functions. They then call DataPortal.Create, Fetch
' or Delete with a private Criteria, and CSLA routes these to the matching DataPortal_ methods.
' Save sends a changed object to insert, update or delete-self. Deleting a folder also sets
' ShelfID back to 0 on documents that pointed at it, which returns them to the unshelved list from
' DocumentList.GetDocumentList.
Imports Csla
Imports Csla.Data
Imports Csla.Validation
Imports System.Data
Imports System.Data.SqlServerCe

''' --- -----------------------------------------------------------------------------------------------------
''' <summary>
''' Procedure    : Folder
''' Description  : Folder object for Folders table.
''' Inheritence  : BusinessBase(Of Folder)
''' Assumptions  : 
''' Revisions    :
''' </summary>
''' --- -----------------------------------------------------------------------------------------------------
<Serializable()> _
Public Class Folder
    Inherits BusinessBase(Of Folder)

#Region " Criteria "
    ''' <summary>
    ''' <para>
    ''' The Criteria class.  Tells the datalayer which records to retrieve.
    ''' <c>GetFolder</c> method
    ''' </para>
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
        ''' <summary>
        ''' Public field carrying the key for fetch and delete. DataPortal_DeleteSelf also builds
        ''' one from mFolderID.
        ''' </summary>
        Public FolderID As Integer = 0
        Public Sub New(ByVal id As Integer)
            FolderID = id
        End Sub
    End Class

#End Region ' Criteria 

#Region " Business Methods "

    ''' <summary>
    ''' Holds -1 from DataPortal_Create until DataPortal_Insert stores the identity value generated
    ''' by the database.
    ''' </summary>
    Private mFolderID As Integer = 0
    Private mName As String = String.Empty

    ''' <summary>
    ''' 0 means no parent: DataPortal_Insert writes it to the database as null.
    ''' </summary>
    Private mParentID As Integer = 0

    Public ReadOnly Property FolderID() As Integer
        Get
            ' With True as the second argument, CSLA throws instead of returning False when the
            ' current user may not read the property.
            CanReadProperty("FolderId", True)
            Return mFolderID
        End Get
    End Property

    Public Property Name() As String
        Get
            CanReadProperty("Name", True)
            Return mName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Name", True)
            ' Assigns and calls PropertyHasChanged only on a real change, so setting the same name
            ' does not mark the object dirty or rerun the rules.
            If mName <> Value Then
                mName = Value
                PropertyHasChanged("Name")
            End If
        End Set
    End Property
    Public Property ParentID() As Integer
        Get
            CanReadProperty("ParentID", True)
            Return mParentID
        End Get
        Set(ByVal Value As Integer)
            CanWriteProperty("ParentID", True)
            If Not mParentID = Value Then
                mParentID = Value
                PropertyHasChanged("ParentID")
            End If
        End Set
    End Property


    ''' <summary>this assumes that mFolderID is the unique
    ''' identifier for the business object.</summary>
    Protected Overrides Function GetIdValue() As Object

        ' CSLA uses this value for object identity. Every unsaved folder reports -1 here until it
        ' is inserted.
        Return mFolderID
    End Function

#End Region ' Business Methods

#Region " Validation Rules "
    ''' <summary>
    ''' Both overrides only return the base result and add no rules of their own.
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

#End Region ' Validation Rules

#Region " Authorization Rules "

    ''' <summary>
    ''' Each authorization check returns True, so the SecurityException branches in the factories
    ''' and in Save are never taken as written.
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

#End Region ' Authorization Rules

#Region " Constructors "
    ''' <summary>
    ''' Prevent direct creation
    ''' </summary>
    Private Sub New()
        ' force the use of the factories
    End Sub

#End Region ' Constructors

#Region " Factory Methods "

    Public Shared Function NewFolder() As Folder

        If Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Folder")
        End If
        Return DataPortal.Create(Of Folder)()

    End Function
    Public Shared Function GetFolder(ByVal FolderID As Integer) As Folder

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a Folder")
        End If
        ' Fetch path: DataPortal_Fetch opens the connection, ExecuteFetch queries by id, and
        ' FetchObject copies the fields.
        Return DataPortal.Fetch(Of Folder)(New Criteria(FolderID))

    End Function
    Public Shared Sub DeleteFolder(ByVal FolderID As Integer)

        If Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Folder")
        End If
        ' Deletes by id without loading the object first. DataPortal_Delete also resets the shelf
        ' ids of the folder's documents.
        DataPortal.Delete(New Criteria(FolderID))

    End Sub

#End Region ' Factory Methods

#Region " Save Override "
    ''' <summary>
    ''' Checks run in the order delete, add, edit. Because the branches are ElseIf, a new object
    ''' that passes the add check is still tested against CanEditObject, and so is a deleted one
    ''' that passes the delete check.
    ''' </summary>
    Public Overrides Function Save() As Folder

        If Me.IsDeleted AndAlso Not CanDeleteObject() Then
            Throw New System.Security.SecurityException("User not authorized to remove a Folder")
        ElseIf Me.IsNew AndAlso Not CanAddObject() Then
            Throw New System.Security.SecurityException("User not authorized to add a Folder")
        ElseIf Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to update a Folder")
        End If
        Return MyBase.Save()

    End Function
#End Region ' Save Override

#Region " Data Access Portal "
    ''' <summary>
    ''' Called by CSLA .NET when creating a new object. 
    ''' </summary>
    <RunLocal()> _
    Protected Overrides Sub DataPortal_Create()

        ' RunLocal keeps creation on the client, since it reads no database. The id of -1 marks
        ' the object as unsaved.
        mFolderID = -1
        ValidationRules.CheckRules()
    End Sub
    ''' <summary>
    ''' Called by CSLA .NET when loading a Folder.
    ''' </summary>
    ''' <param name="crit">Criteria for the Folder to load.</param>
    Private Sub DataPortal_Fetch(ByVal crit As Criteria)

        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ExecuteFetch(cn, crit)
        End Using

    End Sub
    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Select FolderID, Name, ParentID " & _
                              "From Folders " & _
                              "Where FolderID=@FolderID;"

            cm.Parameters.AddWithValue("@FolderID", criteria.FolderID)
            Using dr As New SafeDataReader(cm.ExecuteReader)
                ' FetchObject reads only the first row. The rules run after the fields are set, so
                ' the broken-rule state reflects the loaded values.
                FetchObject(dr)
                ValidationRules.CheckRules()
            End Using
        End Using

    End Sub
    Private Sub FetchObject(ByVal dr As SafeDataReader)

        '  attach all data
        dr.Read()
        ' Columns are read by name, so their order in the SELECT does not matter here.
        mFolderID = dr.GetInt32("FolderID")
        mName = dr.GetString("Name")
        mParentID = dr.GetInt32("ParentID")

    End Sub
    ''' <summary>
    ''' TransactionScope runs the insert inside a System.Transactions transaction.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Insert()
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                Dim sSQL As String = String.Empty
                Dim newPK As Object

                cm.CommandType = CommandType.Text
                sSQL = "INSERT INTO [Folders] " & _
                           "(Name, ParentID)" & _
                           "VALUES(@Name, @ParentID)"

                cm.CommandText = sSQL
                cm.Parameters.AddWithValue("@Name", Me.mName)

                ' A ParentID of 0 is stored as NULL. IIf returns Object, which AddWithValue
                ' accepts for either branch.
                cm.Parameters.AddWithValue("@ParentID", IIf(mParentID = 0, DBNull.Value, mParentID))


                cm.ExecuteNonQuery()

                'Properly get the new identity value
                Dim cmget As New SqlCeCommand
                ' @@IDENTITY runs as a separate command on the same open connection right after
                ' the insert, so it returns the FolderID the database just generated.
                cmget.Connection = cn
                cmget.CommandType = CommandType.Text
                cmget.CommandText = "Select @@IDENTITY"
                newPK = cmget.ExecuteScalar
                cmget.Dispose()

                ' Stores the new key so that GetIdValue and later updates use the database id
                ' instead of -1.
                mFolderID = CType(newPK, Integer)

            End Using
        End Using
    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ' Skips the SQL when nothing changed, although the connection is still opened.
            If MyBase.IsDirty Then
                Using cm As SqlCeCommand = cn.CreateCommand
                    Dim sSQL As String = String.Empty

                    sSQL = "Update Folders " & _
                      "Set Name=@Name, " & _
                      "ParentID=@ParentID " & _
                      "Where FolderID=@FolderID;"

                    cm.CommandType = CommandType.Text
                    cm.CommandText = sSQL
                    cm.Parameters.AddWithValue("@Name", Me.mName)
                    cm.Parameters.AddWithValue("@ParentID", mParentID)
                    cm.Parameters.AddWithValue("@FolderID", mFolderID)

                    cm.ExecuteNonQuery()

                End Using
            End If
        End Using
    End Sub
    Protected Overrides Sub DataPortal_DeleteSelf()
        ' Runs when a loaded object marked for deletion is saved. It reuses the criteria-based
        ' delete with this object's id.
        DataPortal_Delete(New Criteria(mFolderID))
    End Sub

    Private Sub DataPortal_Delete(ByVal criteria As Criteria)

        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            ExecuteDelete(cn, criteria)
            ' Runs after the folder row is removed, on the same connection. Documents whose
            ' ShelfID equals this folder id are set to 0, the value GetDocumentList treats as
            ' unshelved.
            ResetDocuments(cn, criteria.FolderID)
        End Using

    End Sub
    Private Sub ExecuteDelete(ByVal cn As SqlCeConnection, ByVal criteria As Criteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete from Folders Where FolderID=@FolderID"
            cm.Parameters.AddWithValue("@FolderID", criteria.FolderID)
            cm.ExecuteNonQuery()
        End Using

    End Sub
    Private Sub ResetDocuments(ByVal cn As SqlCeConnection, ByVal FolderID As Integer)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' Rows on other shelves are untouched. If no document referenced the folder, the
            ' update changes nothing.
            cm.CommandText = "Update Documents Set ShelfID=0 Where ShelfID=@FolderID"
            cm.Parameters.AddWithValue("@FolderID", FolderID)
            cm.ExecuteNonQuery()
        End Using

    End Sub


#End Region ' Data Access Database

End Class
