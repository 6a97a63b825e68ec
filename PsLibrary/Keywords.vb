' Holds all keywords as an editable CSLA list and saves its changes in one pass. GetKeywords loads
' every row, and each row becomes a child Keyword marked unchanged. CSLA then tracks edits,
' additions made through data binding, and removals. Save calls DataPortal_Update, which opens one
' connection, deletes removed items first, then inserts new ones and updates the rest, with each
' child skipping itself when it has nothing to write.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class Keywords
    Inherits Csla.BusinessListBase(Of Keywords, Keyword)

#Region " Business Methods "

    ''' <summary>
    ''' Removes only the first match, and Exit For is needed because the enumerator cannot continue
    ''' once the collection has changed.
    ''' </summary>
    Public Overloads Sub Remove(ByVal id As String)
        For Each objKeyword As Keyword In Me
            If objKeyword.KeywordID = id Then
                Me.Remove(objKeyword)
                Exit For
            End If
        Next
    End Sub

    Public Function GetKeywordByID(ByVal id As String) As Keyword
        For Each item As Keyword In Me
            If item.KeywordID = id Then
                Return item
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region " Validation Rules "

    ''' <summary>
    ''' Data binding calls this because AllowNew is True, and the new child starts with ID 0 until
    ''' the next save inserts it.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object
        Dim objKeyword As Keyword = Keyword.NewKeyword()
        Me.Add(objKeyword)
        Return objKeyword
    End Function

#End Region

#Region " Authorization Rules "

    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function

#End Region

#Region " Factory Methods "

    Public Shared Function GetKeywords() As Keywords
        Return Csla.DataPortal.Fetch(Of Keywords)(New Criteria)
    End Function

#End Region

#Region " Constructor "

    Private Sub New()
        ' require use of factory methods
        AllowNew = True
    End Sub

#End Region

    Public Overrides Function Save() As Keywords
        If Not CanEditObject() Then
            Throw New System.Security.SecurityException( _
              "User not authorized to save Keywords")
        End If
        Return MyBase.Save()
    End Function

#Region " Data Access "

    <Serializable()> _
    Private Class Criteria

    End Class

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        RaiseListChangedEvents = False

        ' create objects and populate them here
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "Select KeywordID, Name, Description from Keywords;"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    With dr
                        Do While .Read()
                            Me.Add(Keyword.GetKeyword(dr))
                        Loop

                    End With

                End Using

            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' The TransactionScope attribute makes the data portal run the whole update inside one
    ''' transaction, so the deletes and writes are committed together.
    ''' </summary>
    <Csla.Transactional(Csla.TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            For Each item As Keyword In DeletedList
                item.DeleteSelf(cn)
            Next
            ' Clearing the list stops a later save from issuing the same deletes again.
            DeletedList.Clear()
            For Each item As Keyword In Me

                ' Unchanged children reach this point too, and Insert and Update return at once
                ' when IsDirty is False.
                If item.IsNew Then
                    item.Insert(cn)
                Else
                    item.Update(cn)
                End If

            Next

        End Using
        RaiseListChangedEvents = True

    End Sub

#End Region

End Class
