Imports System.Data.SqlServerCe
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test starts on a fresh database file at the program's own path, made from the schema
''' the library ships.
''' </summary>
Public MustInherit Class DatabaseTest

    Protected Sub New()
        Dim file As String = Ps.Library.Database.PDFShelfDBConnection.Substring("Data Source=".Length).Replace("\"c, IO.Path.DirectorySeparatorChar)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Using cn As New SqlCeConnection(Ps.Library.Database.PDFShelfDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand()
                cmd.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Ps.Library.CategoryList.InvalidateCache()
        Ps.Library.KeywordList.InvalidateCache()
    End Sub

    ''' <summary>
    ''' Runs sql with the given values as its parameters @p0, @p1, ...
    ''' </summary>
    Protected Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqlCeConnection(Ps.Library.Database.PDFShelfDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand()
                cmd.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

End Class
