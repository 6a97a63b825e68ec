Imports Ps.Library

Public Class DocumentProperties
    Private WithEvents mDocument As Document
    Private mReader As iTextSharp.text.pdf.PdfReader
    ''' <summary>
    ''' Full path of the PDF being shown; the constructor that takes an ID fills it from the
    ''' document's FullName.
    ''' </summary>
    Private nDocumentName As String

    Sub New()
        mDocument = Document.NewDocument
        Me.nDocumentName = String.Empty
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets up the form with a new document first, then replaces it with the stored one and reads
    ''' that file's PDF details.
    ''' </summary>
    Sub New(ByVal DocumentID As Integer)
        Me.mDocument = Document.NewDocument
        Me.nDocumentName = String.Empty
        Me.InitializeComponent()
        Me.mDocument = Document.GetDocument(DocumentID)

        Me.nDocumentName = Me.mDocument.FullName
        ' Must run after InitializeComponent, because it writes straight into the text boxes.
        Call LoadPDFDetails()
    End Sub

    Private Sub LoadPDFDetails()
        ' If the file is not on disk, every field stays blank and no message is shown.
        If Not IO.File.Exists(Me.nDocumentName) Then Exit Sub

        Try
            Dim mPDFFile As New iTextSharp.text.pdf.PdfReader(Me.nDocumentName)

            txtFileName.Text = IO.Path.GetFileName(Me.nDocumentName)
            txtFolderPath.Text = IO.Path.GetDirectoryName(Me.nDocumentName)
            txtFullName.Text = Me.nDocumentName

            txtAuthor.Text = mPDFFile.Info("Author")

            ' The info entries are optional, so a missing date clears the box instead of being
            ' decoded.
            If mPDFFile.Info.Item("CreationDate") = Nothing Then
                txtCreationDate.Text = String.Empty
            Else : txtCreationDate.Text = iTextSharp.text.pdf.PdfDate.Decode(mPDFFile.Info.Item("CreationDate"))
            End If

            txtPages.Text = mPDFFile.NumberOfPages
            txtKeywords.Text = mPDFFile.Info("Keywords")

            If mPDFFile.Info("ModDate") = Nothing Then
                txtModificationDate.Text = String.Empty
            Else : txtModificationDate.Text = iTextSharp.text.pdf.PdfDate.Decode(mPDFFile.Info("ModDate"))
            End If

            txtProducer.Text = mPDFFile.Info("Producer")
            txtSubject.Text = mPDFFile.Info("Subject")
            txtTitle.Text = mPDFFile.Info("Title")

            ' Close is reached only on success; otherwise the Catch shows the path, and any fields
            ' already filled stay as they are.
            mPDFFile.Close()
            mDocument = Nothing
        Catch ex As Exception
            MsgBox("The PDF file could not be accessed: " & Me.nDocumentName, MsgBoxStyle.Information, "EVRARIA " & My.Application.Info.Version.ToString)
        End Try
    End Sub


End Class
