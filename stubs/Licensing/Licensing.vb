' Stand-in for Infralution.Licensing (not served by any registry). This is a licence check, and
' the stand-in always refuses: no licence it is asked for is ever valid, so it gives none back.
Namespace Infralution.Licensing

    Public Class AuthenticatedLicense
        Private mProductInfo As String = String.Empty

        Public ReadOnly Property ProductInfo() As String
            Get
                Return mProductInfo
            End Get
        End Property
    End Class

    Public Class AuthenticatedLicenseProvider

        ''' <summary>
        ''' Refuses every licence file: the result is always Nothing.
        ''' </summary>
        Public Function GetLicense(ByVal productName As String, ByVal licenseFile As String, ByVal checkAuthentication As Boolean) As AuthenticatedLicense
            Return Nothing
        End Function

    End Class

End Namespace
