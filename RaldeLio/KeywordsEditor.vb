''' <summary>
''' A screen for editing the keywords
''' </summary>
Public Class KeywordsEditor

#Region " Fields "

    ''' <summary>
    ''' The keyword list loaded on form load and shown in the grid through KeywordsBindingSource; it
    ''' is replaced by the object returned from Save, and stays Nothing if loading fails.
    ''' </summary>
    Private _keywords As Ps.Library.Keywords

#End Region

#Region " Methods "

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' List-changed events are suppressed while pending edits are committed and saved, so the
        ' grid does not refresh in the middle of the save.
        KeywordsBindingSource.RaiseListChangedEvents = False
        KeywordsBindingSource.EndEdit()
        Try
            'Clone and save
            Dim cloneOfKeywords As Ps.Library.Keywords = _keywords.Clone()
            ' Only the clone is saved, so if Save throws, _keywords and the grid keep the unsaved
            ' instance with the user's edits intact.
            _keywords = cloneOfKeywords.Save()

            Me.Close()
        Catch ex As Csla.DataPortalException
            ' The data portal wraps the real failure, so the inner business exception is shown
            ' instead.
            MessageBox.Show(ex.BusinessException.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' This runs on success and on failure, turning events back on and refreshing the
            ' grid's values without rebuilding its columns.
            KeywordsBindingSource.RaiseListChangedEvents = True
            KeywordsBindingSource.ResetBindings(False)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Keywords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            _keywords = Ps.Library.Keywords.GetKeywords()
        Catch ex As Csla.DataPortalException
            MessageBox.Show(ex.BusinessException.ToString, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Load Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' If loading failed, the grid stays unbound.
        If Not _keywords Is Nothing Then
            KeywordsBindingSource.DataSource = _keywords
            ' Mono's DataGridView shows no values after the source changes from a type to a list.
            DataGridView1.DataSource = Nothing
            DataGridView1.DataSource = KeywordsBindingSource
        End If
    End Sub

#End Region

End Class
