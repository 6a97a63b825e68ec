''' <summary>
''' Stand-in for the program's hidden strings: the strings stay hidden, and each number gives back
''' its own decimal text. Nothing is decoded.
''' </summary>
Friend NotInheritable Class StringDecoder

    Private Sub New()
    End Sub

    Public Shared Function GetString(ByVal id As Integer) As String
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
