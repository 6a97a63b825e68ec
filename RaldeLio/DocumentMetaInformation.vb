' Shows a stored document's PDF metadata in a window built by InitializeComponent and lets the
' user edit part of it. The DocumentID constructor loads the document record, takes its file path
' and calls setDetailsFromPDF. That method reads the PDF's info entries, page count and version
' into the controls, and fills the category list. If the file is missing, it blanks the controls
' and disables OK instead. The loaded record is then released, so the OK handler loads it again by
' mDocumentID, copies the edited fields into it and saves.
Imports iTextSharp.text.pdf
Imports Ps.Library

Public Class DocumentMetaInformation

#Region "Private Fields"

    ''' <summary>
    ''' Holds a new document until the DocumentID constructor replaces it, and is set to Nothing
    ''' after loading and after saving, so later code must load the record again before using it.
    ''' </summary>
    Private WithEvents mDocument As Ps.Library.Document = Document.NewDocument
    Private mPdfReader As PdfReader
    Private mFullName As String = String.Empty
    ''' <summary>
    ''' The key SaveMetaInfo uses to reload the record; the parameterless constructor leaves it at
    ''' 0.
    ''' </summary>
    Private mDocumentID As Integer

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Loads no document and fills no controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal DocumentID As Integer)
        MyBase.New()
        InitializeComponent()

        mDocumentID = DocumentID
        mDocument = document.GetDocument(DocumentID)
        mFullName = mDocument.FullName
        ' mFullName must be set first, because setDetailsFromPDF checks that path on disk.
        setDetailsFromPDF()

    End Sub

#End Region

#Region "Private Methods"

    Private Sub setDetailsFromPDF()

        Dim PDF_Version As String
        ' The file is opened only if it exists; otherwise the Else branch warns, disables OK and
        ' clears every field so nothing is saved.
        If System.IO.File.Exists(mFullName) Then
            Dim vPdfReader As New PdfReader(mFullName)
            Try
                lblFileNameData.Text = System.IO.Path.GetFileName(mFullName)
                lblFolderPathData.Text = System.IO.Path.GetDirectoryName(mFullName)
                txtTitle.Text = vPdfReader.Info.Item("Title")
                txtSubject.Text = vPdfReader.Info.Item("Subject")
                txtAuthor.Text = vPdfReader.Info.Item("Author")
                txtKeywords.Text = vPdfReader.Info.Item("Keywords")
                lblCreationDateData.Text = PdfDate.Decode(CStr(vPdfReader.Info.Item("CreationDate")))
                lblPagesData.Text = vPdfReader.NumberOfPages
                lblModificationDateData.Text = PdfDate.Decode(CStr(vPdfReader.Info.Item("ModDate")))
                lblCreatorData.Text = vPdfReader.Info.Item("Creator")
                lblProducerData.Text = vPdfReader.Info.Item("Producer")

                'PDF Version conversion to displayable value
                ' The reader gives the minor version digit, for example 4 for version 1.4.
                PDF_Version = CStr(vPdfReader.PdfVersion)
                ' Prefixing "1." builds the full version: a reader value of 4 becomes "1.4" and
                ' shows "1.4 - PDF-1.4, Acrobat 5.x"; an unlisted value such as 8 falls to Case
                ' Else and shows just "8".
                Select Case "1." & PDF_Version
                    Case "1.2"
                        lblPDFVersionData.Text = "1.2 - PDF-1.2, Acrobat 3.x"
                    Case "1.3"
                        lblPDFVersionData.Text = "1.3 - PDF-1.3, Acrobat 4.x"
                    Case "1.4"
                        lblPDFVersionData.Text = "1.4 - PDF-1.4, Acrobat 5.x"
                    Case "1.5"
                        lblPDFVersionData.Text = "1.5 - PDF-1.5, Acrobat 6.x"
                    Case "1.6"
                        lblPDFVersionData.Text = "1.6 - PDF-1.6, Acrobat 7.0"
                    Case "1.7"
                        lblPDFVersionData.Text = "1.7 - PDF-1.7, Vista 6.x"
                    Case "1.0"
                        lblPDFVersionData.Text = "1.0 - PDF-1.0, Acrobat 1.x"
                    Case "1.1"
                        lblPDFVersionData.Text = "1.1 - PDF-1.1, Acrobat 2.x"
                    Case Else
                        lblPDFVersionData.Text = CStr(vPdfReader.PdfVersion)
                End Select

            Finally
                ' Closing here frees the file before the category list is loaded, also when a
                ' read above fails.
                vPdfReader.Close()
            End Try

            cboCategory.Items.Add(String.Empty)
            ' Categories are shown by CategoryName with CategoryID as the value, and Text is set
            ' after binding so the stored category name is selected.
            cboCategory.DataSource = CategoryList.GetList()
            cboCategory.DisplayMember = "CategoryName"
            cboCategory.ValueMember = "CategoryID"
            cboCategory.Text = mDocument.CategoryName

            mDocument = Nothing

        Else
            MsgBox("Can not load PDF file" + vbCrLf + mDocument.FullName, _
            MsgBoxStyle.Exclamation, "Meta Information")

            ' Set all fields to empty
            ButtonOK.Enabled = False
            lblFileNameData.Text = String.Empty
            lblFolderPathData.Text = String.Empty
            txtTitle.Text = String.Empty
            txtSubject.Text = String.Empty
            txtAuthor.Text = String.Empty
            txtKeywords.Text = String.Empty
            lblCreationDateData.Text = String.Empty
            lblPagesData.Text = String.Empty
            lblModificationDateData.Text = String.Empty
            lblCreatorData.Text = String.Empty
            lblProducerData.Text = String.Empty
            lblPDFVersionData.Text = String.Empty
            mDocument = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Saves the edited title, subject, author, keywords and category to the stored document.
    ''' </summary>
    Private Sub SaveMetaInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Reloads the record rather than reusing mDocument, which was cleared after loading; the
        ' category is written back by its displayed name, not by its ID.
        mDocument = Document.GetDocument(mDocumentID)
        mDocument.Title = txtTitle.Text
        mDocument.Subject = txtSubject.Text
        mDocument.Author = txtAuthor.Text
        mDocument.Keywords = txtKeywords.Text
        mDocument.CategoryName = cboCategory.Text
        mDocument.Save()
        mDocument = Nothing
    End Sub

    ''' <summary>
    ''' Picks the keywords from the keyword list.
    ''' </summary>
    Private Sub PickKeywords(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeywords.DoubleClick
        Dim selector As New KeywordSelector
        ' The dialog starts from the current keywords, and the text box changes only when it
        ' returns OK, so cancelling keeps the user's edits.
        selector.Keywords = txtKeywords.Text
        If selector.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtKeywords.Text = selector.Keywords
        End If
    End Sub

#End Region

#Region " Public Methods "

#End Region

End Class
