Imports System.Data.SqlServerCe

Namespace My

    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Makes the database from the schema that PsLibrary ships, before MainForm reads the
        ''' folders; the schema makes only the tables that are missing.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Using cn As New SqlCeConnection(Ps.Library.Database.PDFShelfDBConnection)
                cn.Open()
                Using cmd As SqlCeCommand = cn.CreateCommand()
                    cmd.CommandText = IO.File.ReadAllText(IO.Path.Combine(Windows.Forms.Application.StartupPath, "Schema.sql"))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
