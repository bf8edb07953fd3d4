' Stands in for the DevExpress XtraGrid (DevExpress.XtraGrid.Columns), built on a WinForms DataGridView.
' A GridColumn names a field of the bound table; the GridControl shows one DataGridView column per visible GridColumn.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>One column of a view: FieldName is the DataTable column it shows, ColumnEdit its cell editor.</summary>
    Public Class GridColumn
        Inherits Component

        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _columnEdit As RepositoryItem
        Private ReadOnly _optionsColumn As OptionsColumn
        Private ReadOnly _summaryItem As New GridSummaryItem
        Private ReadOnly _displayFormat As New FormatInfo
        Private ReadOnly _appearanceCell As New AppearanceObject

        ''' <summary>The view whose Columns hold this column.</summary>
        Friend View As ColumnView

        Public Sub New()
            _optionsColumn = New OptionsColumn(Me)
        End Sub

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then _visibleIndex = -1
                Changed()
            End Set
        End Property

        ''' <summary>Position among the visible columns; -1 hides the column.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                _visible = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        ''' <summary>The cell editor (text with mask, lookup, check box); Nothing shows the plain value as text.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return _optionsColumn
            End Get
        End Property

        ''' <summary>Footer summary of this column (Sum is shown under the grid when the view's OptionsView.ShowFooter is on).</summary>
        Public ReadOnly Property SummaryItem As GridSummaryItem
            Get
                Return _summaryItem
            End Get
        End Property

        ''' <summary>FormatString (a .NET format such as "dd/MM/yyyy HH:mm:ss") formats the cell values for display.</summary>
        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _displayFormat
            End Get
        End Property

        ''' <summary>BackColor, ForeColor and Font (with their Options.UseXxx) colour the column's cells.</summary>
        Public ReadOnly Property AppearanceCell As AppearanceObject
            Get
                Return _appearanceCell
            End Get
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnLayoutChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function
    End Class

    ''' <summary>Per-column behaviour: AllowEdit = False makes the column read-only. AllowFocus is kept only.</summary>
    Public Class OptionsColumn
        Private ReadOnly _owner As GridColumn
        Private _allowEdit As Boolean = True

        Friend Sub New(owner As GridColumn)
            _owner = owner
        End Sub

        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value
                _owner.Changed()
            End Set
        End Property

        Public Property AllowFocus As Boolean = True
    End Class

    ''' <summary>The columns of a view. Item(name) finds a column by FieldName; the same object every time.</summary>
    Public Class GridColumnCollection
        Implements IEnumerable(Of GridColumn)

        Private ReadOnly _list As New List(Of GridColumn)
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>The column whose FieldName is fieldName; Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Find(fieldName)
            End Get
        End Property

        Friend Function Find(fieldName As String) As GridColumn
            Return _list.Find(Function(c) c.FieldName = fieldName)
        End Function

        Public Sub Add(column As GridColumn)
            If column Is Nothing OrElse _list.Contains(column) Then Return
            column.View = _view
            _list.Add(column)
            _view.OnLayoutChanged()
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Public Function Contains(column As GridColumn) As Boolean
            Return _list.Contains(column)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

End Namespace
