Public Class RestoreForm

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub RestoreForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call RetrieveFilesFromBackup()
    End Sub

    Private Sub RetrieveFilesFromBackup()
        Dim fileName As String = String.Empty
        Dim strBackupFolderPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\BACKUP\"
        Dim dirInfo As New IO.DirectoryInfo(strBackupFolderPath)
        ' Every file in the backup folder is listed, whatever its extension.
        Dim files As IO.FileInfo() = dirInfo.GetFiles("*.*")
        Dim item As ListViewItem = Nothing
        Dim file As IO.FileInfo = Nothing

        'Empty the ListView
        lstBackupFiles.Items.Clear()

        'Now, load up the items in the ListView
        For Each file In files
            item = New System.Windows.Forms.ListViewItem()
            ' Tag keeps the full path, which the restore button reads back. Text shows only the
            ' name.
            item.Tag = file.FullName
            item.Text = file.Name

            ' Date and time come from the file's last write time, in the current culture's short
            ' formats.
            item.SubItems.Add(file.LastWriteTime.ToShortDateString)  'Backup date
            item.SubItems.Add(file.LastWriteTime.ToShortTimeString) 'Backup time

            lstBackupFiles.Items.Add(item)

            item = Nothing
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        Dim strRestoreFilePath As String
        Dim strCurrentDBPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\PDFShlf\PDFShlfDat.accdb"
        ' Renamed copy looks like PDFShlfDat_MM-dd-yyyy_hh-mm-ss.accdb, using a 12-hour clock with
        ' no AM/PM marker.
        Dim strNewFileName As String = "PDFShlfDat" & System.DateTime.Now.ToString("_MM-dd-yyyy_") & System.DateTime.Now.ToString("hh-mm-ss") & ".accdb"
        Dim result As String

        If lstBackupFiles.SelectedItems.Count <= 0 Then
            MsgBox("You must first select a backup file to restore data from", MsgBoxStyle.Information, "PDF Shelf")
            Return
        End If

        'Now, get the path to the file to be restored
        strRestoreFilePath = lstBackupFiles.SelectedItems(0).Tag
        result = String.Empty

        'Inform the user that this action will overwrite the current database
        result = CStr(MsgBox("This action will replace the current data.  You may optionally create a backup of " & _
                    "the current data by clicking the Yes button.  If you do so, it will be given the name " & _
                    "PDFShlfDat_<Current Date-Time>.accdb and is placed in the common users ApplicationData " & _
                    "folder.", MsgBoxStyle.YesNoCancel, "Alert"))

        ' Yes renames the current file and restores, No restores over it, and Cancel returns
        ' without touching any file.
        If result <> vbCancel Then
            'Rename current PDF Shelf .accdb database file to the backup file
            If result = vbYes Then My.Computer.FileSystem.RenameFile(strCurrentDBPath, strNewFileName)

            'Copy the backup file into the PDF Shelf's folder
            My.Computer.FileSystem.CopyFile(strRestoreFilePath, strCurrentDBPath, True)

            MsgBox("Data restored successfully.  You must now quit and restart PDF Shelf to view " & _
                   "the restored data.", MsgBoxStyle.Information, "PDF Shelf")
        End If
    End Sub

End Class
