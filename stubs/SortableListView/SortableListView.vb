' Stand-in for SortableListViewLib (not served by any registry): a plain ListView. The sort style
' is kept; rows stay in the order they are added.
Namespace SortableListViewLib

    Public Class SortableListView
        Inherits System.Windows.Forms.ListView

        Public Enum SortStyles
            BySortArray
        End Enum

        Public Property SortStyle() As SortStyles
    End Class

End Namespace
