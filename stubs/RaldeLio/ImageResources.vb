''' <summary>
''' Stand-in for the program's hidden images: each is a blank 16 x 16 placeholder.
''' </summary>
Friend NotInheritable Class ImageResources

    Private Sub New()
    End Sub

    Private Shared Function Blank() As Image
        ' Each call makes a new bitmap whose pixels are all transparent, so it draws as nothing,
        ' and no bitmap is shared between callers.
        Return New Bitmap(16, 16)
    End Function

    Public Shared Function GetImage03() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage05() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage06() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage09() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage10() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage11() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage12() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage13() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage14() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage21() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage22() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage23() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage24() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage25() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage26() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage28() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage29() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage30() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage31() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage32() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage34() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage35() As Image
        Return Blank()
    End Function

    Public Shared Function GetImage39() As Image
        Return Blank()
    End Function

End Class
