''' <summary>
''' The program's forms (My.Forms).
''' </summary>
Friend Module FormsHost

    Friend ReadOnly Property Forms() As My.MyProject.MyForms
        Get
            Return My.Forms
        End Get
    End Property

End Module
