Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Drives the program's forms the way a user does: it answers the dialogs they open and makes
''' PDF files to import.
''' </summary>
Public Class Ui
    Implements IDisposable

    Private WithEvents mTimer As New Timer()
    Private mAnswers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private mSeen As New List(Of String)
    Private mWaited As Integer

    Public Sub New()
        mTimer.Interval = 50
        mTimer.Start()
    End Sub

    ''' <summary>
    ''' The next dialog whose type name is typeName is handed to answer.
    ''' </summary>
    Public Sub Expect(ByVal typeName As String, ByVal answer As Action(Of Form))
        mAnswers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(typeName, answer))
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given result.
    ''' </summary>
    Public Sub ExpectMessage(ByVal result As DialogResult)
        Expect("MessageBoxForm", Sub(box) box.DialogResult = result)
    End Sub

    ''' <summary>
    ''' Chooses the file in the next open-file dialog.
    ''' </summary>
    Public Sub ExpectOpenFile(ByVal fileName As String)
        Expect("DialogForm", Sub(dialog)
                                 For Each field As Control In dialog.Controls
                                     If TypeOf field Is ComboBox AndAlso field.Text = "*.pdf" Then field.Text = fileName
                                 Next
                                 dialog.AcceptButton.PerformClick()
                             End Sub)
    End Sub

    ''' <summary>
    ''' The type names of the dialogs met, in order.
    ''' </summary>
    Public ReadOnly Property Seen() As List(Of String)
        Get
            Return mSeen
        End Get
    End Property

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        Dim dialogs As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(open) open.Visible AndAlso open.Modal).ToList()
        If dialogs.Count = 0 Then Return
        If mAnswers.Count > 0 Then
            Dim match As Form = dialogs.FirstOrDefault(Function(open) open.GetType().Name = mAnswers.Peek().Key)
            If match IsNot Nothing Then
                Dim answer As KeyValuePair(Of String, Action(Of Form)) = mAnswers.Dequeue()
                mSeen.Add(answer.Key)
                mWaited = 0
                answer.Value.Invoke(match)
                Return
            End If
        End If
        ' A dialog nobody expects is cancelled after five seconds, so that a test fails instead
        ' of hanging.
        mWaited += 1
        If mWaited > 100 Then
            mWaited = 0
            mSeen.Add("unexpected " & dialogs.Last().GetType().Name)
            dialogs.Last().DialogResult = DialogResult.Cancel
        End If
    End Sub

    Public Shared Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' A PDF with the given title and author, and as many pages.
    ''' </summary>
    Public Shared Function MakePdf(ByVal fileName As String, ByVal title As String, ByVal author As String, ByVal pages As Integer) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "raldelio-tests")
        Directory.CreateDirectory(folder)
        Dim fullName As String = Path.Combine(folder, fileName)
        Using stream As New FileStream(fullName, FileMode.Create)
            Dim pdf As New iTextSharp.text.Document()
            PdfWriter.GetInstance(pdf, stream)
            pdf.AddTitle(title)
            pdf.AddAuthor(author)
            pdf.Open()
            For page As Integer = 1 To pages
                If page > 1 Then pdf.NewPage()
                pdf.Add(New Paragraph("Page " & page))
            Next
            pdf.Close()
        End Using
        Return fullName
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Dispose()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
    End Sub

End Class
