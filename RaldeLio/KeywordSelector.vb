''' <summary>
''' A dialog for editing a comma-separated keyword string. The caller sets Keywords before the form
''' loads. On load, the available keywords fill one list and the existing string is split into the
''' selected list. The Select and Remove buttons move entries into or out of the selected list. OK
''' rebuilds Keywords from the selected list, and the caller can then read it back.
''' </summary>
Public Class KeywordSelector

    Private mKeywordList As Ps.Library.KeywordList = Ps.Library.KeywordList.GetList
    Private mKeywords As String = String.Empty

    Private Sub KeywordSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim MyCounter As Integer = 0

        For MyCounter = 0 To mKeywordList.Count - 1
            Me.lstKeywordList.Items.Add(mKeywordList(MyCounter).Value)
        Next

        Dim values As String
        values = mKeywords


        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray()
        ' For example, "red, ,blue" splits into "red", " " and "blue". Each piece is trimmed, and
        ' the blank one is skipped.
        Dim words As [String]() = values.Split(delimiter)


        Dim counter As Integer
        For counter = 0 To UBound(words)
            Dim word As String = words(counter).TrimStart(" ").TrimEnd(" ")
            If word.Length > 0 Then
                Me.lstSelectedKeywords.Items.Add(word)
            End If
        Next

        ' With no available keywords, OK, Remove and Select are all disabled.
        If mKeywordList.Count <= 0 Then
            Me.btnOK.Enabled = False
            Me.btnRemove.Enabled = False
            Me.btnSelectKeyword.Enabled = False
        Else
            Me.btnOK.Enabled = True
            Me.btnRemove.Enabled = True
            Me.btnSelectKeyword.Enabled = True
        End If
    End Sub

    Public Property Keywords() As String
        Get
            Return mKeywords
        End Get
        Set(ByVal value As String)
            mKeywords = value
        End Set
    End Property

    
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim MyCounter As Integer = 0

        mKeywords = String.Empty
        For MyCounter = 0 To Me.lstSelectedKeywords.Items.Count - 1
            mKeywords += Me.lstSelectedKeywords.Items(MyCounter).ToString
            ' The separator goes only between items, so "a" and "b" give "a, b", and an empty list
            ' gives an empty string.
            If MyCounter < Me.lstSelectedKeywords.Items.Count - 1 Then
                mKeywords += ", "
            End If
        Next

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSelectKeyword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectKeyword.Click
        If Me.lstKeywordList.SelectedIndex > -1 Then
            ' Nothing checks for duplicates, so one keyword can be added more than once.
            Me.lstSelectedKeywords.Items.Add(Me.lstKeywordList.SelectedItem.ToString.Trim)
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If Me.lstSelectedKeywords.SelectedIndex > -1 Then
            Me.lstSelectedKeywords.Items.RemoveAt(Me.lstSelectedKeywords.SelectedIndex)
        End If
    End Sub
End Class
