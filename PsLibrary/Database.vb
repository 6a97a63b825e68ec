Imports System.Configuration

''' <summary>
''' Get the Database Path and Name for the Main Databases
''' </summary>
''' <remarks></remarks>
Public Module Database

    ''' <summary>
    ''' Main Database Connection String
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property PDFShelfDBConnection() As String
        Get
            Dim path As String
            ' The path points to CommonApplicationData, which is shared by every user of the
            ' machine. It is built again on every read. The trailing backslash lets the file name
            ' be added directly.
            path = System.Environment.GetFolderPath( _
                    Environment.SpecialFolder.CommonApplicationData) _
                    & "\Obrevia Software\PDFShelf\"

            Return "Data Source=" & path & "PDFShelf.sdf"

        End Get
    End Property
    ''' <summary>
    ''' Security Database Connection String
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property SecurityConnection() As String
        Get
            ' ConnectionStrings returns Nothing when there is no "Security" entry, so reading
            ' ConnectionString then throws NullReferenceException.
            Return ConfigurationManager.ConnectionStrings("Security").ConnectionString
        End Get
    End Property
End Module
