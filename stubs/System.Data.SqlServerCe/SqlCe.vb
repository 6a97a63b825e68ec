' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which runs only on Windows. It hands
' the SQL on to SQLite through Mono.Data.Sqlite, with the members this project calls.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' The connection string is "Data Source=" and a Windows-style path: its backslashes are
    ''' read as this machine's separator, and its folder is made when missing.
    ''' </summary>
    Public Class SqlCeConnection
        Implements IDisposable

        Private mConnection As SqliteConnection
        Private mTransaction As SqliteTransaction

        Public Sub New(ByVal connectionString As String)
            ' Everything after the first "=" is taken as the path, so any further keywords, such
            ' as a password, would become part of the file name. SQL Server Compact reads each
            ' keyword on its own.
            Dim file As String = connectionString.Substring(connectionString.IndexOf("="c) + 1).Trim()
            file = file.Replace("\"c, Path.DirectorySeparatorChar)
            ' For a bare file name with no folder, Path.GetDirectoryName gives an empty string and
            ' Directory.CreateDirectory throws ArgumentException on it. Such a data source fails
            ' here, where SQL Server Compact would open the file.
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            mConnection = New SqliteConnection("Data Source=" & file & ";Version=3;Enlist=False")
        End Sub

        Friend ReadOnly Property Connection() As SqliteConnection
            Get
                Return mConnection
            End Get
        End Property

        ''' <summary>
        ''' Opened inside a TransactionScope, the connection works in a transaction that is
        ''' committed or rolled back, and the connection closed, when the scope ends.
        ''' </summary>
        Public Sub Open()
            mConnection.Open()
            If Transactions.Transaction.Current IsNot Nothing Then
                mTransaction = mConnection.BeginTransaction()
                Transactions.Transaction.Current.EnlistVolatile(New ScopeEnlistment(Me), Transactions.EnlistmentOptions.None)
            End If
        End Sub

        ''' <summary>
        ''' Ends the connection's transaction with its TransactionScope.
        ''' </summary>
        Private Class ScopeEnlistment
            Implements Transactions.IEnlistmentNotification

            Private mOwner As SqlCeConnection

            Public Sub New(ByVal owner As SqlCeConnection)
                mOwner = owner
            End Sub

            Public Sub Prepare(ByVal preparingEnlistment As Transactions.PreparingEnlistment) Implements Transactions.IEnlistmentNotification.Prepare
                preparingEnlistment.Prepared()
            End Sub

            Public Sub Commit(ByVal enlistment As Transactions.Enlistment) Implements Transactions.IEnlistmentNotification.Commit
                mOwner.mTransaction.Commit()
                Finish(enlistment)
            End Sub

            Public Sub Rollback(ByVal enlistment As Transactions.Enlistment) Implements Transactions.IEnlistmentNotification.Rollback
                mOwner.mTransaction.Rollback()
                Finish(enlistment)
            End Sub

            Public Sub InDoubt(ByVal enlistment As Transactions.Enlistment) Implements Transactions.IEnlistmentNotification.InDoubt
                Rollback(enlistment)
            End Sub

            Private Sub Finish(ByVal enlistment As Transactions.Enlistment)
                mOwner.mTransaction = Nothing
                mOwner.mConnection.Dispose()
                enlistment.Done()
            End Sub
        End Class

        Public Function CreateCommand() As SqlCeCommand
            Dim command As New SqlCeCommand()
            command.Connection = Me
            Return command
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Inside a scope, Dispose leaves the connection open for the enlistment, which closes
            ' it when the scope ends. SQL Server Compact closes it here.
            If mTransaction Is Nothing Then mConnection.Dispose()
        End Sub

    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Private mCommand As New SqliteCommand()
        Private mConnection As SqlCeConnection
        Private mParameters As New SqlCeParameterCollection(mCommand)

        Public Property Connection() As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As SqlCeConnection)
                mConnection = value
                ' A Nothing value throws NullReferenceException here, while SQL Server Compact
                ' lets a command's connection be cleared.
                mCommand.Connection = value.Connection
            End Set
        End Property

        Public Property CommandType() As CommandType
            Get
                Return mCommand.CommandType
            End Get
            Set(ByVal value As CommandType)
                mCommand.CommandType = value
            End Set
        End Property

        ''' <summary>
        ''' @@IDENTITY, the identity of the connection's last insert, is SQLite's
        ''' last_insert_rowid().
        ''' </summary>
        Public Property CommandText() As String
            Get
                Return mCommand.CommandText
            End Get
            Set(ByVal value As String)
                ' The replacement also runs inside quoted SQL text, so a string literal that holds
                ' @@IDENTITY is changed too.
                mCommand.CommandText = Regex.Replace(value, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            End Set
        End Property

        Public ReadOnly Property Parameters() As SqlCeParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return mCommand.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return mCommand.ExecuteScalar()
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(mCommand.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mCommand.Dispose()
        End Sub

    End Class

    Public Class SqlCeParameterCollection
        Private mCommand As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            mCommand = command
        End Sub

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As DbParameter
            Return mCommand.Parameters.AddWithValue(parameterName, value)
        End Function
    End Class

    ''' <summary>
    ''' SQL Server Compact turns a value written to a datetime column into a date; SQLite keeps
    ''' the text it was given, so dates are read back from their text here. The rest is SQLite's.
    ''' </summary>
    Public Class SqlCeDataReader
        Inherits DbDataReader

        Private mReader As DbDataReader
        Private mOnRow As Boolean

        Friend Sub New(ByVal reader As DbDataReader)
            mReader = reader
        End Sub

        ''' <summary>
        ''' As in SQL Server Compact, a column is read only from a row that Read reached.
        ''' </summary>
        Private Sub CheckRow()
            If Not mOnRow Then Throw New InvalidOperationException("No data exists for the row/column.")
        End Sub

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            CheckRow()
            ' The column must hold text that Date.Parse reads under the invariant culture. ISO
            ' 8601 text such as 2008-05-01 12:30:00 parses, but other text throws FormatException.
            Return Date.Parse(mReader.GetString(ordinal), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function Read() As Boolean
            mOnRow = mReader.Read()
            Return mOnRow
        End Function

        Public Overrides Function NextResult() As Boolean
            Return mReader.NextResult()
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            CheckRow()
            Return mReader.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mReader.GetOrdinal(name)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mReader.GetName(ordinal)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            CheckRow()
            Return mReader.GetString(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            CheckRow()
            Return mReader.GetInt32(ordinal)
        End Function

        ''' <summary>
        ''' This getter and the ones below it, Item included, skip CheckRow. Before Read they do
        ''' whatever SQLite's reader does, instead of throwing as SQL Server Compact does.
        ''' </summary>
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return mReader.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return mReader.GetInt64(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return mReader.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return mReader.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mReader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return mReader.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mReader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mReader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return mReader.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return mReader.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return mReader.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return mReader.GetGuid(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return mReader.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            CheckRow()
            Return mReader.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return mReader.GetValues(values)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mReader.GetEnumerator()
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mReader(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return mReader.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return mReader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return mReader.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return mReader.RecordsAffected
            End Get
        End Property

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mReader.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
