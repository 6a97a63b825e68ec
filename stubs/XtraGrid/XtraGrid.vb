' Stand-in for DevExpress XtraGrid (with DevExpress.Utils and DevExpress.Data; not served by any
' registry). GridControl is a Windows Forms DataGridView that shows the rows of the bound list, a
' column for each visible GridColumn; GridView reads and selects those rows. A cell's value is
' the row's property named by the column's FieldName.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        Center
    End Enum

    Public Class TextOptions
        Public Property HAlignment() As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseTextOptions() As Boolean
    End Class

    Public Class AppearanceObject
        Public ReadOnly Property Options() As New AppearanceOptions()
        Public ReadOnly Property TextOptions() As New TextOptions()
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        Ascending
    End Enum

End Namespace

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits DataGridView

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            Me.ReadOnly = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public Property MainView() As Views.Base.BaseView
        Public ReadOnly Property ViewCollection() As New List(Of Views.Base.BaseView)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property [ReadOnly]() As Boolean
        Public Property ShowInCustomizationForm() As Boolean = True
    End Class

    Public Class GridColumn
        Public Property FieldName() As String = String.Empty
        Public Property Name() As String
        Public Property Visible() As Boolean
        Public Property VisibleIndex() As Integer = -1
        Public Property Width() As Integer = 75
        Public ReadOnly Property AppearanceHeader() As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OptionsColumn() As New OptionsColumn()
    End Class

    Public Class GridColumnSortInfo
        Private mColumn As GridColumn
        Private mSortOrder As DevExpress.Data.ColumnSortOrder

        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            mColumn = column
            mSortOrder = sortOrder
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo
        Private mInRow As Boolean

        Friend Sub New(ByVal inRow As Boolean)
            mInRow = inRow
        End Sub

        Public ReadOnly Property InRow() As Boolean
            Get
                Return mInRow
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class OptionsBehavior
        Public Property AllowIncrementalSearch() As Boolean
        Public Property Editable() As Boolean = True
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedCell() As Boolean = True
        Public Property MultiSelect() As Boolean
    End Class

    Public Class OptionsView
        Public Property ShowGroupPanel() As Boolean = True
        Public Property ShowHorzLines() As Boolean = True
        Public Property ShowIndicator() As Boolean = True
    End Class

    ''' <summary>
    ''' A row handle is the row's index in the grid, which is its index in the bound list.
    ''' </summary>
    Public Class GridView
        Inherits Base.BaseView
        Implements ISupportInitialize

        Public Property GridControl() As GridControl
        Public Property Name() As String
        Public Property PaintStyleName() As String
        Public ReadOnly Property Columns() As New List(Of Columns.GridColumn)
        Public ReadOnly Property SortInfo() As New List(Of Columns.GridColumnSortInfo)
        Public ReadOnly Property OptionsBehavior() As New OptionsBehavior()
        Public ReadOnly Property OptionsSelection() As New OptionsSelection()
        Public ReadOnly Property OptionsView() As New OptionsView()

        ''' <summary>
        ''' BeginInit does nothing in this stub, whereas DevExpress holds back layout updates until
        ''' EndInit; here EndInit alone applies the settings.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Lays the visible columns and the options out on the grid once the designer has set
        ''' them.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            GridControl.Columns.Clear()
            GridControl.MultiSelect = OptionsSelection.MultiSelect
            GridControl.ReadOnly = Not OptionsBehavior.Editable
            GridControl.RowHeadersVisible = OptionsView.ShowIndicator
            ' SortInfo, ShowGroupPanel, ShowHorzLines, header appearance and incremental search
            ' are never read in this stub, so rows stay in list order with no group panel, unlike
            ' DevExpress, which applies them.
            Dim shown As List(Of Columns.GridColumn) = Columns.FindAll(Function(column) column.Visible)
            shown.Sort(Function(a, b) a.VisibleIndex.CompareTo(b.VisibleIndex))
            For Each column As Columns.GridColumn In shown
                Dim gridColumn As New DataGridViewTextBoxColumn()
                gridColumn.Name = column.Name
                gridColumn.DataPropertyName = column.FieldName
                gridColumn.HeaderText = column.FieldName
                gridColumn.Width = column.Width
                GridControl.Columns.Add(gridColumn)
            Next
        End Sub

        Public ReadOnly Property RowCount() As Integer
            Get
                Return GridControl.RowCount
            End Get
        End Property

        Public ReadOnly Property SelectedRowsCount() As Integer
            Get
                Return GridControl.SelectedRows.Count
            End Get
        End Property

        ''' <summary>
        ''' The handles of the selected rows, in ascending order.
        ''' </summary>
        Public Function GetSelectedRows() As Integer()
            Dim rows As New List(Of Integer)
            For Each row As DataGridViewRow In GridControl.SelectedRows
                rows.Add(row.Index)
            Next
            rows.Sort()
            Return rows.ToArray()
        End Function

        Public ReadOnly Property FocusedRowHandle() As Integer
            Get
                ' With no current cell this gives -1, while DevExpress reports
                ' GridControl.InvalidRowHandle; handles here are plain list indices, unlike
                ' DevExpress, where group rows get negative handles.
                Return GridControl.CurrentCellAddress.Y
            End Get
        End Property

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As Columns.GridColumn) As Object
            Dim row As Object = GridControl.Rows(rowHandle).DataBoundItem
            Dim field As PropertyDescriptor = TypeDescriptor.GetProperties(row)(column.FieldName)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(row)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As Columns.GridColumn) As String
            Dim value As Object = GetRowCellValue(rowHandle, column)
            ' Display text is plain ToString in this stub, with none of the column formatting
            ' DevExpress applies.
            If value Is Nothing Then Return String.Empty
            Return value.ToString()
        End Function

        ''' <summary>
        ''' Removes the row from the bound list, where the list allows removing.
        ''' </summary>
        Public Sub DeleteRow(ByVal rowHandle As Integer)
            Dim rows As CurrencyManager = CType(GridControl.BindingContext(GridControl.DataSource, GridControl.DataMember), CurrencyManager)
            Dim list As IBindingList = TryCast(rows.List, IBindingList)
            If list IsNot Nothing AndAlso list.AllowRemove Then rows.RemoveAt(rowHandle)
        End Sub

        Public Function CalcHitInfo(ByVal pt As Point) As ViewInfo.GridHitInfo
            Dim hit As DataGridView.HitTestInfo = GridControl.HitTest(pt.X, pt.Y)
            Return New ViewInfo.GridHitInfo(hit.RowIndex >= 0)
        End Function
    End Class

End Namespace
