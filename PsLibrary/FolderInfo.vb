Imports System
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe
''' --- -----------------------------------------------------------------------------------------------------
''' <summary>
''' Procedure    : FolderInfo
''' Description  : Folder object for Folders table.
''' Inheritence  : ReadOnlyBase(Of FolderInfo)
''' Assumptions  : 
''' Revisions    :
''' </summary>
''' --- -----------------------------------------------------------------------------------------------------
<Serializable()> _
Public Class FolderInfo
    Inherits ReadOnlyBase(Of FolderInfo)

#Region " Business Methods "

    ''' <summary>
    ''' These values are set once by the constructor, and no member of this class changes them.
    ''' </summary>
    Private mFolderID As Integer = 0
    Private mName As String = String.Empty
    Private mParentID As Integer = 0

    Public ReadOnly Property FolderID() As Integer
        Get
            Return mFolderID
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property
    Public ReadOnly Property ParentID() As Integer
        Get
            Return mParentID
        End Get
    End Property

    '''<summary>this assumes that mFolderID is the unique
    ''' identifier for the business object.</summary>
    Protected Overrides Function GetIdValue() As Object

        Return mFolderID
    End Function

    Public Overrides Function ToString() As String
        ' Returning the name lets list controls bound to FolderInfo items display the folder
        ' name.
        Return mName
    End Function
#End Region ' Business Methods

#Region " Constructors "
    ''' <summary>
    ''' Prevent direct creation
    ''' </summary>
    Private Sub New()
        ' force the use of the factories
    End Sub
    ''' <summary>
    ''' Only code in this assembly can build one, and the values are stored as given with no
    ''' checks. A ParentID of 0 follows the Folder rule for a folder with no parent.
    ''' </summary>
    Friend Sub New(ByVal id As Integer, ByVal name As String, ByVal ParentID As Integer)

        mFolderID = id
        mName = name
        mParentID = ParentID

    End Sub
#End Region ' Constructors

End Class
