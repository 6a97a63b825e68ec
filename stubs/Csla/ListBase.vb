' Stand-in for the CSLA .NET 2.x list base classes: editable lists of child objects, read-only
' lists, name/value lists and commands.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Csla.Core

    ''' <summary>
    ''' A list that refuses changes while IsReadOnly is True; the fetch code lifts it to load.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class ReadOnlyBindingList(Of C)
        Inherits BindingList(Of C)

        Private mIsReadOnly As Boolean = True

        Protected Sub New()
            AllowNew = False
            AllowEdit = False
            AllowRemove = False
        End Sub

        Public Property IsReadOnly() As Boolean
            Get
                Return mIsReadOnly
            End Get
            Protected Set(ByVal value As Boolean)
                mIsReadOnly = value
            End Set
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C)
            If IsReadOnly Then Throw New NotSupportedException("Insert is invalid for a read-only list")
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            If IsReadOnly Then Throw New NotSupportedException("Remove is invalid for a read-only list")
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As C)
            If IsReadOnly Then Throw New NotSupportedException("Change is invalid for a read-only list")
            MyBase.SetItem(index, item)
        End Sub

        Protected Overrides Sub ClearItems()
            If IsReadOnly Then Throw New NotSupportedException("Clear is invalid for a read-only list")
            MyBase.ClearItems()
        End Sub

    End Class

End Namespace

Namespace Csla

    <Serializable()> _
    Public MustInherit Class ReadOnlyBase(Of T As ReadOnlyBase(Of T))

        Protected MustOverride Function GetIdValue() As Object

        Public Overrides Function ToString() As String
            Return GetIdValue().ToString()
        End Function

    End Class

    <Serializable()> _
    Public MustInherit Class ReadOnlyListBase(Of T As ReadOnlyListBase(Of T, C), C)
        Inherits Core.ReadOnlyBindingList(Of C)
    End Class

    ''' <summary>
    ''' Key/value pairs read from the database, looked up either way.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class NameValueListBase(Of K, V)
        Inherits Core.ReadOnlyBindingList(Of NameValueListBase(Of K, V).NameValuePair)

        Public Function Value(ByVal key As K) As V
            For Each item As NameValuePair In Me
                If item.Key.Equals(key) Then Return item.Value
            Next
            Return Nothing
        End Function

        Public Function Key(ByVal value As V) As K
            For Each item As NameValuePair In Me
                If item.Value.Equals(value) Then Return item.Key
            Next
            Return Nothing
        End Function

        <Serializable()> _
        Public Class NameValuePair
            Private mKey As K
            Private mValue As V

            Public Sub New(ByVal key As K, ByVal value As V)
                mKey = key
                mValue = value
            End Sub

            Public ReadOnly Property Key() As K
                Get
                    Return mKey
                End Get
            End Property

            Public ReadOnly Property Value() As V
                Get
                    Return mValue
                End Get
            End Property

            Public Overrides Function ToString() As String
                Return mValue.ToString()
            End Function
        End Class

        <Serializable()> _
        Protected Class Criteria
            Inherits CriteriaBase

            Public Sub New(ByVal collectionType As Type)
                MyBase.New(collectionType)
            End Sub
        End Class

    End Class

    ''' <summary>
    ''' An editable list of child objects. A removed child is kept in DeletedList, marked
    ''' deleted, until the list is saved.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class BusinessListBase(Of T As BusinessListBase(Of T, C), C As Core.BusinessBase)
        Inherits BindingList(Of C)

        Private mDeletedList As New List(Of C)

        Protected ReadOnly Property DeletedList() As List(Of C)
            Get
                Return mDeletedList
            End Get
        End Property

        Public ReadOnly Property IsDirty() As Boolean
            Get
                If mDeletedList.Count > 0 Then Return True
                For Each child As C In Me
                    If child.IsDirty Then Return True
                Next
                Return False
            End Get
        End Property

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim child As C = Me(index)
            child.MarkDeleted()
            If Not child.IsNew Then mDeletedList.Add(child)
            MyBase.RemoveItem(index)
        End Sub

        ''' <summary>
        ''' A deep copy, children and deleted children included.
        ''' </summary>
        Public Function Clone() As T
            Using buffer As New MemoryStream()
                Dim formatter As New BinaryFormatter()
                formatter.Serialize(buffer, Me)
                buffer.Position = 0
                Return CType(formatter.Deserialize(buffer), T)
            End Using
        End Function

        ''' <summary>
        ''' Unlike CSLA's Save, this one checks nothing before saving. A child list, a list with
        ''' edits still in progress or an invalid list goes to the portal anyway, where CSLA throws
        ''' instead. A list that is not dirty comes back as it is, without a portal call.
        ''' </summary>
        Public Overridable Function Save() As T
            If IsDirty Then Return DataPortal.Update(CType(Me, T))
            Return CType(Me, T)
        End Function

        Protected Overridable Sub DataPortal_Update()
            Throw New NotSupportedException("Update is not supported")
        End Sub

    End Class

    <Serializable()> _
    Public MustInherit Class CommandBase

        Protected Overridable Sub DataPortal_Execute()
            Throw New NotSupportedException("Execute is not supported")
        End Sub

    End Class

End Namespace

Namespace Csla.Data

    ''' <summary>
    ''' Reads a data reader's columns with NULL given back as "", 0 or the minimum date.
    ''' </summary>
    Public Class SafeDataReader
        Implements IDisposable

        Private mDataReader As IDataReader

        Public Sub New(ByVal dataReader As IDataReader)
            mDataReader = dataReader
        End Sub

        Public Function Read() As Boolean
            Return mDataReader.Read()
        End Function

        Public Function GetString(ByVal i As Integer) As String
            If mDataReader.IsDBNull(i) Then Return String.Empty
            Return mDataReader.GetString(i)
        End Function

        Public Function GetString(ByVal name As String) As String
            Return GetString(mDataReader.GetOrdinal(name))
        End Function

        Public Function GetInt32(ByVal i As Integer) As Integer
            If mDataReader.IsDBNull(i) Then Return 0
            Return mDataReader.GetInt32(i)
        End Function

        Public Function GetInt32(ByVal name As String) As Integer
            Return GetInt32(mDataReader.GetOrdinal(name))
        End Function

        Public Function GetDateTime(ByVal i As Integer) As Date
            If mDataReader.IsDBNull(i) Then Return Date.MinValue
            Return mDataReader.GetDateTime(i)
        End Function

        Public Function GetDateTime(ByVal name As String) As Date
            Return GetDateTime(mDataReader.GetOrdinal(name))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mDataReader.Dispose()
        End Sub

    End Class

End Namespace
