''' <summary>
''' Shows the wait cursor, and the message it is given in the main window's status label, until it
''' is disposed; then the cursor and the label's text are put back.
''' </summary>
Friend NotInheritable Class WaitCursorScope
    Implements IDisposable

    Private mForm As MainForm
    Private mOldStatus As String

    Public Sub New(ByVal message As String)
        Cursor.Current = Cursors.WaitCursor
        For Each form As Form In Application.OpenForms
            If TypeOf form Is MainForm Then mForm = CType(form, MainForm)
        Next
        If mForm IsNot Nothing Then
            mOldStatus = mForm.StatusLabel.Text
            mForm.StatusLabel.Text = message
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If mForm IsNot Nothing Then mForm.StatusLabel.Text = mOldStatus
        Cursor.Current = Cursors.Default
    End Sub

End Class
