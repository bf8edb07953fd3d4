' Stands in for the DevExpress XtraGrid views (DevExpress.XtraGrid.Views.Base, .Grid, .BandedGrid), built on a WinForms
' DataGridView. A view holds the columns and options; the GridControl whose MainView it is shows it and answers its
' row calls (FocusedRowHandle, GetFocusedRowCellValue, SetRowCellValue, ExportToXls, ...).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Base of the views. Click is raised when the user clicks a cell.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _gridControl As Global.DevExpress.XtraGrid.GridControl
        Private _initCount As Integer

        Public Property Name As String = ""

        Public Event Click As EventHandler

        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl
            Get
                Return _gridControl
            End Get
            Set(value As Global.DevExpress.XtraGrid.GridControl)
                _gridControl = value
            End Set
        End Property

        ''' <summary>The grid that shows this view (it is that grid's MainView), or Nothing.</summary>
        Friend ReadOnly Property ShownBy As Global.DevExpress.XtraGrid.GridControl
            Get
                If _gridControl IsNot Nothing AndAlso _gridControl.MainView Is Me Then Return _gridControl
                Return Nothing
            End Get
        End Property

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnLayoutChanged()
        End Sub

        ''' <summary>Columns, bands or options changed: the showing grid rebuilds its columns (not while initializing).</summary>
        Friend Sub OnLayoutChanged()
            If _initCount > 0 Then Return
            Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
            If g IsNot Nothing Then g.Rebind()
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The visible columns in display order (none for a view without columns).</summary>
        Friend Overridable Function DisplayedColumns() As List(Of GridColumn)
            Return New List(Of GridColumn)
        End Function

        ''' <summary>Writes the shown columns and rows to an Excel 97-2003 (.xls) file.</summary>
        Public Sub ExportToXls(filePath As String)
            Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
            If g Is Nothing Then Throw New InvalidOperationException("The view is not shown by a GridControl.")
            g.ExportToXls(filePath)
        End Sub
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    ''' <summary>A view with columns over rows of the bound table. Row handles are row positions in the grid.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private ReadOnly _columns As GridColumnCollection

        ''' <summary>Raised after a cell's new value is in the DataRow (user edit or SetRowCellValue).</summary>
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        ''' <summary>Declared for handlers' signatures; this stand-in never raises it.</summary>
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler

        Public Sub New()
            _columns = CreateColumnCollection()
        End Sub

        Protected Overridable Function CreateColumnCollection() As GridColumnCollection
            Return New GridColumnCollection(Me)
        End Function

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        ''' <summary>The focused row, or GridControl.InvalidRowHandle when no row is focused.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
                If g Is Nothing Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Return g.FocusedRowHandle
            End Get
            Set(value As Integer)
                Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
                If g IsNot Nothing Then g.FocusedRowHandle = value
            End Set
        End Property

        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
                If g Is Nothing Then Return Nothing
                Return g.FocusedColumn
            End Get
        End Property

        ''' <summary>Index in the bound DataTable's Rows of the row shown at rowHandle (-1 when there is none).</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
            If g Is Nothing Then Return -1
            Return g.GetDataSourceRowIndex(rowHandle)
        End Function

        ''' <summary>The value of a field in the focused row (DBNull for an empty cell), or Nothing when no row is focused.</summary>
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
            If g Is Nothing Then Return Nothing
            Return g.GetRowCellValue(g.FocusedRowHandle, fieldName)
        End Function

        ''' <summary>Writes value (Nothing as DBNull) into the row's DataRow and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim g As Global.DevExpress.XtraGrid.GridControl = ShownBy
            If g IsNot Nothing Then g.SetRowCellValue(rowHandle, fieldName, value)
        End Sub

        Friend Sub RaiseCellValueChanged(e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub

        Friend Sub RaiseFocusedRowChanged(e As FocusedRowChangedEventArgs)
            RaiseEvent FocusedRowChanged(Me, e)
        End Sub

        ''' <summary>Visible columns ordered by VisibleIndex (those without an index last, in the order they were added).</summary>
        Friend Overrides Function DisplayedColumns() As List(Of GridColumn)
            Return _columns.Where(Function(c) c.Visible).
                OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn)
            Me.Column = column
        End Sub

        ''' <summary>The view's own GridColumn object (compare with view.Columns("X") using Is).</summary>
        Public ReadOnly Property Column As GridColumn
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A plain grid view: columns side by side, with its options.</summary>
    Public Class GridView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Private ReadOnly _appearance As GridViewAppearances
        Private ReadOnly _optionsBehavior As New GridOptionsBehavior
        Private ReadOnly _optionsCustomization As GridOptionsCustomization
        Private ReadOnly _optionsNavigation As New GridOptionsNavigation
        Private ReadOnly _optionsView As GridOptionsView

        Public Sub New()
            _appearance = CreateAppearance()
            _optionsCustomization = CreateOptionsCustomization()
            _optionsView = CreateOptionsView()
        End Sub

        Protected Overridable Function CreateAppearance() As GridViewAppearances
            Return New GridViewAppearances
        End Function

        Protected Overridable Function CreateOptionsCustomization() As GridOptionsCustomization
            Return New GridOptionsCustomization
        End Function

        Protected Overridable Function CreateOptionsView() As GridOptionsView
            Return New GridOptionsView
        End Function

        Public ReadOnly Property Appearance As GridViewAppearances
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>Editable = False makes every cell read-only.</summary>
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return _optionsBehavior
            End Get
        End Property

        ''' <summary>AllowSort lets a header click sort the rows; the other settings are kept only.</summary>
        Public ReadOnly Property OptionsCustomization As GridOptionsCustomization
            Get
                Return _optionsCustomization
            End Get
        End Property

        Public ReadOnly Property OptionsNavigation As GridOptionsNavigation
            Get
                Return _optionsNavigation
            End Get
        End Property

        ''' <summary>ShowFooter shows the column sums under the grid; ShowIndicator the row headers; ColumnAutoWidth fits the columns to the width.</summary>
        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return _optionsView
            End Get
        End Property
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
    End Class

    ''' <summary>HeaderPanel's Font and TextOptions.HAlignment are applied to the column headers.</summary>
    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>A grid view whose columns are grouped under bands. Band captions are layout only; the shown columns are
    ''' the visible ones of Columns, band by band, then those in no band.</summary>
    Public Class BandedGridView
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridView

        Private ReadOnly _bands As GridBandCollection

        Public Sub New()
            _bands = New GridBandCollection(Me)
        End Sub

        Protected Overrides Function CreateColumnCollection() As GridColumnCollection
            Return New BandedGridColumnCollection(Me)
        End Function

        Protected Overrides Function CreateAppearance() As Global.DevExpress.XtraGrid.Views.Grid.GridViewAppearances
            Return New BandedGridViewAppearances
        End Function

        Protected Overrides Function CreateOptionsCustomization() As Global.DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization
            Return New BandedGridOptionsCustomization
        End Function

        Protected Overrides Function CreateOptionsView() As Global.DevExpress.XtraGrid.Views.Grid.GridOptionsView
            Return New BandedGridOptionsView
        End Function

        Public Shadows ReadOnly Property Columns As BandedGridColumnCollection
            Get
                Return DirectCast(MyBase.Columns, BandedGridColumnCollection)
            End Get
        End Property

        Public ReadOnly Property Bands As GridBandCollection
            Get
                Return _bands
            End Get
        End Property

        Public Shadows ReadOnly Property Appearance As BandedGridViewAppearances
            Get
                Return DirectCast(MyBase.Appearance, BandedGridViewAppearances)
            End Get
        End Property

        Public Shadows ReadOnly Property OptionsCustomization As BandedGridOptionsCustomization
            Get
                Return DirectCast(MyBase.OptionsCustomization, BandedGridOptionsCustomization)
            End Get
        End Property

        Public Shadows ReadOnly Property OptionsView As BandedGridOptionsView
            Get
                Return DirectCast(MyBase.OptionsView, BandedGridOptionsView)
            End Get
        End Property

        Friend Overrides Function DisplayedColumns() As List(Of GridColumn)
            Dim visible As List(Of GridColumn) = MyBase.DisplayedColumns()
            Dim result As New List(Of GridColumn)
            For Each band As GridBand In _bands
                For Each c As BandedGridColumn In band.Columns
                    If visible.Contains(c) AndAlso Not result.Contains(c) Then result.Add(c)
                Next
            Next
            For Each c As GridColumn In visible
                If Not result.Contains(c) Then result.Add(c)
            Next
            Return result
        End Function
    End Class

    ''' <summary>A banded view whose columns may span rows inside a band (shown here as a plain banded view).</summary>
    Public Class AdvBandedGridView
        Inherits BandedGridView
    End Class

    Public Class BandedGridColumn
        Inherits GridColumn
    End Class

    Public Class BandedGridColumnCollection
        Inherits GridColumnCollection

        Friend Sub New(view As BandedGridView)
            MyBase.New(view)
        End Sub

        Default Public Shadows ReadOnly Property Item(index As Integer) As BandedGridColumn
            Get
                Return TryCast(MyBase.Item(index), BandedGridColumn)
            End Get
        End Property

        ''' <summary>The column whose FieldName is fieldName; Nothing when there is none.</summary>
        Default Public Shadows ReadOnly Property Item(fieldName As String) As BandedGridColumn
            Get
                Return TryCast(Find(fieldName), BandedGridColumn)
            End Get
        End Property
    End Class

    ''' <summary>A band: a caption over a group of columns (layout only).</summary>
    Public Class GridBand
        Inherits Component

        Private ReadOnly _columns As GridBandColumnCollection

        Friend View As BandedGridView

        Public Sub New()
            _columns = New GridBandColumnCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75

        Public ReadOnly Property Columns As GridBandColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GridBandCollection
        Implements IEnumerable(Of GridBand)

        Private ReadOnly _list As New List(Of GridBand)
        Private ReadOnly _view As BandedGridView

        Friend Sub New(view As BandedGridView)
            _view = view
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridBand
            Get
                Return _list(index)
            End Get
        End Property

        Public Function Add(band As GridBand) As GridBand
            If band IsNot Nothing AndAlso Not _list.Contains(band) Then
                band.View = _view
                _list.Add(band)
                _view.OnLayoutChanged()
            End If
            Return band
        End Function

        Public Sub AddRange(bands As GridBand())
            For Each b As GridBand In bands
                Add(b)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridBand) Implements IEnumerable(Of GridBand).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class GridBandColumnCollection
        Implements IEnumerable(Of BandedGridColumn)

        Private ReadOnly _list As New List(Of BandedGridColumn)
        Private ReadOnly _band As GridBand

        Friend Sub New(band As GridBand)
            _band = band
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As BandedGridColumn
            Get
                Return _list(index)
            End Get
        End Property

        Public Sub Add(column As BandedGridColumn)
            If column Is Nothing OrElse _list.Contains(column) Then Return
            _list.Add(column)
            If _band.View IsNot Nothing Then _band.View.OnLayoutChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of BandedGridColumn) Implements IEnumerable(Of BandedGridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class BandedGridOptionsCustomization
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization

        Public Property ShowBandsInCustomizationForm As Boolean = True
    End Class

    Public Class BandedGridOptionsView
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridOptionsView

        Public Property ShowBands As Boolean = True
    End Class

    ''' <summary>BandPanel (band captions) is kept only.</summary>
    Public Class BandedGridViewAppearances
        Inherits Global.DevExpress.XtraGrid.Views.Grid.GridViewAppearances

        Public ReadOnly Property BandPanel As New AppearanceObject
    End Class

End Namespace
