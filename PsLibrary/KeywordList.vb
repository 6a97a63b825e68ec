' Keeps a process-wide cached lookup from keyword IDs to names. GetList fetches the list through
' the data portal on first use and holds it in a shared field until InvalidateCache clears it.
' Callers that change keywords must therefore invalidate the cache so the next GetList reads the
' table again.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class KeywordList
    Inherits Csla.NameValueListBase(Of Integer, String)

#Region " Singleton "

    Private Shared mList As KeywordList

    Public Shared Function DefaultKeyword() As Integer

        Dim list As KeywordList = GetList()
        If list.Count > 0 Then
            ' The query has no ORDER BY, so which keyword counts as the default depends on the
            ' order the database returns the rows.
            Return list.Items(0).Key
        Else
            ' An empty Keywords table raises an exception here rather than returning 0.
            Throw New NullReferenceException( _
              "No Keyword available; default Keyword can not be returned")
        End If

    End Function

    Public Shared Function GetList() As KeywordList

        If mList Is Nothing Then
            mList = Csla.DataPortal.Fetch(Of KeywordList)( _
              New Csla.NameValueListBase(Of Integer, String).Criteria( _
                  GetType(KeywordList)))
        End If
        Return mList

    End Function

    Public Shared Sub InvalidateCache()

        mList = Nothing

    End Sub

#End Region

#Region " Constructor "

    Private Sub New()
        ' prevent direct creation
    End Sub

#End Region

#Region " Data Access "

    Private Overloads Sub DataPortal_Fetch( _
      ByVal criteria As Csla.NameValueListBase(Of Integer, String).Criteria)

        Me.RaiseListChangedEvents = False
        ' create objects and populate them here
        Using cn As New SqlCeConnection(Database.PDFShelfDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT KeywordID,Name FROM  Keywords;"

                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    ' NameValueListBase is read-only outside loading, so it is unlocked only while
                    ' the pairs are added.
                    IsReadOnly = False
                    With dr
                        Do While .Read()
                            Me.Add(New NameValuePair( _
                              .GetInt32("KeywordID"), .GetString("Name")))
                        Loop
                    End With
                    IsReadOnly = True
                End Using
            End Using
        End Using
        Me.RaiseListChangedEvents = True

    End Sub

#End Region

End Class
