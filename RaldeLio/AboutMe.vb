' Shows an about dialog: on load it sets the version label and, when a license file exists under
' the common application data folder, reads that license and names the licensee from its product
' info; otherwise it labels the program freeware.
Imports System.IO
Imports Infralution.Licensing

Public Class AboutMe
    Private Shared myLicense As AuthenticatedLicense
    Private Shared licenseFile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\PdfShelf\license.licx"

    Private Sub LinkLabelHome_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelHome.LinkClicked
        System.Diagnostics.Process.Start("http://www.librarysite.example")

    End Sub

    Private Sub AboutMe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim licProv As New AuthenticatedLicenseProvider
        If File.Exists(licenseFile) Then
            myLicense = licProv.GetLicense("PDF-Shelf", licenseFile, True)


            Dim trimnetline As String = myLicense.ProductInfo
            Dim lines() As String = trimnetline.Split(","c)
            lblversion.Text = "Version: " & System.Windows.Forms.Application.ProductVersion
            ' Product info is split on commas; with three or more fields the third is the name, so
            ' "a,b,Ann" gives upper bound 2 and shows Ann, otherwise the first field is used.
            If lines.GetUpperBound(0) > 1 Then
                lblLicenseName.Text = "Licensed to " & lines(2) & " (unlimited license)"
            Else
                lblLicenseName.Text = "Licensed to " & lines(0) & " (unlimited license)"
            End If
        Else
            lblversion.Text = "Version: " & System.Windows.Forms.Application.ProductVersion
            lblLicenseName.Text = "FREEWARE FULL VERSION"
        End If
    End Sub
End Class
