' Stands in for the DevExpress XtraGrid (DevExpress.XtraGrid.GridControl), built on a WinForms DataGridView.
' The GridControl hosts a DataGridView (bound through a BindingSource to a DataView of the live DataTable), a footer
' label with the column sums, and the embedded navigator (Append/Remove). Its MainView gives the columns and options.
' A test reaches the parts through Controls: the DataGridView (edit with CurrentCell, BeginEdit, EditingControl, EndEdit)
' and the ControlNavigator's Buttons named "Append", "Remove", ... (PerformClick).

Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports NPOI.HSSF.UserModel

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The row handle that means "no row".</summary>
        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Private ReadOnly _grid As New DataGridView
        Private ReadOnly _footer As New Label
        Private ReadOnly _navigator As New ControlNavigator
        Private ReadOnly _bs As New BindingSource
        Private ReadOnly _repositoryItems As New RepositoryItemCollection
        Private ReadOnly _viewCollection As New ViewRepositoryCollection
        Private ReadOnly _hookedEditors As New List(Of Control)
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _initializing As Boolean
        Private _table As DataTable
        Private _view As DataView
        Private _waitingFor As ISupportInitializeNotification
        Private _rebuilding As Boolean
        Private _lastRow As Integer = InvalidRowHandle
        Private _lastRowView As DataRowView

        Public Sub New()
            _grid.Name = "GridDataGridView"
            _grid.Dock = DockStyle.Fill
            _grid.AutoGenerateColumns = False
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.AllowUserToResizeRows = False
            _grid.MultiSelect = False
            _grid.BackgroundColor = SystemColors.Window
            _grid.DataSource = _bs
            _footer.Name = "FooterPanel"
            _footer.Dock = DockStyle.Bottom
            _footer.AutoSize = False
            _footer.Height = 20
            _footer.TextAlign = ContentAlignment.MiddleRight
            _footer.BorderStyle = BorderStyle.FixedSingle
            _footer.Visible = False
            _navigator.Name = "EmbeddedNavigator"
            _navigator.Dock = DockStyle.Bottom
            _navigator.Visible = False
            _navigator.Owner = Me
            ' The last one added is docked first: the navigator at the bottom, the footer above it, the grid fills the rest.
            Controls.Add(_grid)
            Controls.Add(_footer)
            Controls.Add(_navigator)
            AddHandler _grid.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler _grid.CurrentCellChanged, AddressOf GridCurrentCellChanged
            AddHandler _grid.CellClick, AddressOf GridCellClick
            AddHandler _grid.KeyDown, AddressOf GridKeyDown
            AddHandler _grid.CellFormatting, AddressOf GridCellFormatting
            AddHandler _grid.EditingControlShowing, AddressOf GridEditingControlShowing
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.Leave, Sub(s, e) CommitEdit()
            AddHandler _grid.Validating, Sub(s, e) CommitEdit()
            AddHandler _grid.ControlRemoved, AddressOf GridControlRemoved
        End Sub

        ''' <summary>Mono gives the focus to the form's next control when the focused cell editor is removed at the end of
        ''' a cell edit (raising Enter and Leave on that control); the grid takes the focus back first.</summary>
        Private Sub GridControlRemoved(sender As Object, e As ControlEventArgs)
            Dim form As Form = FindForm()
            If form IsNot Nothing AndAlso form.ActiveControl Is e.Control AndAlso _grid.CanFocus Then _grid.Focus()
        End Sub

#Region "Designer members"

        ''' <summary>A DataTable, or a DataSet with DataMember naming its table. Bound live (edits go into the DataRows).</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Rebind()
            End Set
        End Property

        ''' <summary>The view shown: its Columns and options make the grid's columns.</summary>
        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Rebind()
            End Set
        End Property

        ''' <summary>The navigator under the grid (shown when UseEmbeddedNavigator is True).</summary>
        Public ReadOnly Property EmbeddedNavigator As ControlNavigator
            Get
                Return _navigator
            End Get
        End Property

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return _navigator.Visible
            End Get
            Set(value As Boolean)
                _navigator.Visible = value
            End Set
        End Property

        ''' <summary>The cell editors of this grid (kept; a column's ColumnEdit is what takes effect).</summary>
        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return _repositoryItems
            End Get
        End Property

        ''' <summary>All views of this grid (kept; only MainView is shown).</summary>
        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return _viewCollection
            End Get
        End Property

        ''' <summary>True when the grid or its cell editor has the keyboard focus.</summary>
        Public ReadOnly Property IsFocused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebind()
        End Sub

#End Region

#Region "Binding and columns"

        ''' <summary>Resolves the bound table and rebuilds the columns (not while the grid or its view is initializing).</summary>
        Friend Sub Rebind()
            If _initializing Then Return
            Dim table As DataTable = ResolveTable()
            If table IsNot _table Then
                CommitEdit()
                If _table IsNot Nothing Then RemoveHandler _table.Columns.CollectionChanged, AddressOf TableColumnsChanged
                If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf ViewListChanged
                _table = table
                _view = If(table Is Nothing, Nothing, New GridDataView(table))
                _lastRowView = Nothing
                If _table IsNot Nothing Then AddHandler _table.Columns.CollectionChanged, AddressOf TableColumnsChanged
                If _view IsNot Nothing Then AddHandler _view.ListChanged, AddressOf ViewListChanged
                _bs.DataSource = _view
            End If
            RebuildColumns()
        End Sub

        Private Function ResolveTable() As DataTable
            If _waitingFor IsNot Nothing Then
                RemoveHandler _waitingFor.Initialized, AddressOf SourceInitialized
                _waitingFor = Nothing
            End If
            Dim pending As ISupportInitializeNotification = TryCast(_dataSource, ISupportInitializeNotification)
            If pending IsNot Nothing AndAlso Not pending.IsInitialized Then
                ' A DataSet still in its designer BeginInit has not added its tables yet: bind when it is initialized.
                _waitingFor = pending
                AddHandler pending.Initialized, AddressOf SourceInitialized
                Return Nothing
            End If
            ' Any source other than a DataTable, DataView or DataSet, such as a list or a
            ' BindingSource, leaves the grid without a table in this stub, unlike DevExpress,
            ' which binds any IList or IListSource.
            If TypeOf _dataSource Is DataTable Then Return DirectCast(_dataSource, DataTable)
            ' A DataView is replaced by its Table, and Rebind wraps that table in a new
            ' GridDataView, so the given view's RowFilter and Sort are dropped, unlike DevExpress,
            ' which shows the rows of the bound DataView.
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView).Table
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                If _dataMember <> "" Then
                    If ds.Tables.Contains(_dataMember) Then Return ds.Tables(_dataMember)
                ElseIf ds.Tables.Count > 0 Then
                    Return ds.Tables(0)
                End If
            End If
            Return Nothing
        End Function

        Private Sub SourceInitialized(sender As Object, e As EventArgs)
            Rebind()
        End Sub

        Private Sub TableColumnsChanged(sender As Object, e As CollectionChangeEventArgs)
            RebuildColumns()
        End Sub

        Private Sub ViewListChanged(sender As Object, e As ListChangedEventArgs)
            UpdateFooter()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _table Is Nothing Then Rebind()
        End Sub

        Private ReadOnly Property ShownView As ColumnView
            Get
                Return TryCast(_mainView, ColumnView)
            End Get
        End Property

        ''' <summary>One DataGridView column per visible GridColumn of the MainView, in display order.</summary>
        Friend Sub RebuildColumns()
            If _initializing OrElse _rebuilding Then Return
            Dim view As ColumnView = ShownView
            If view IsNot Nothing AndAlso view.IsInitializing Then Return
            _rebuilding = True
            Try
                If _grid.IsCurrentCellInEditMode Then _grid.EndEdit(DataGridViewDataErrorContexts.LeaveControl)
                Dim row As Integer = If(_grid.CurrentCell Is Nothing, -1, _grid.CurrentCell.RowIndex)
                Dim colIndex As Integer = If(_grid.CurrentCell Is Nothing, 0, _grid.CurrentCell.ColumnIndex)
                Dim gv As GridView = TryCast(view, GridView)
                Dim autoWidth As Boolean = gv Is Nothing OrElse gv.OptionsView.ColumnAutoWidth
                _grid.DataSource = Nothing
                _grid.Columns.Clear()
                _grid.ReadOnly = gv IsNot Nothing AndAlso Not gv.OptionsBehavior.Editable
                _grid.RowHeadersVisible = gv Is Nothing OrElse gv.OptionsView.ShowIndicator
                If gv IsNot Nothing Then
                    Dim hp As Global.DevExpress.Utils.AppearanceObject = gv.Appearance.HeaderPanel
                    If hp.Font IsNot Nothing AndAlso hp.Options.UseFont Then _grid.ColumnHeadersDefaultCellStyle.Font = hp.Font
                    If hp.Options.UseTextOptions Then
                        _grid.ColumnHeadersDefaultCellStyle.Alignment = CellAlignment(hp.TextOptions.HAlignment)
                    End If
                End If
                If view IsNot Nothing Then
                    For Each gc As GridColumn In view.DisplayedColumns()
                        _grid.Columns.Add(CreateColumn(gc, gv, autoWidth))
                    Next
                End If
                _grid.DataSource = _bs
                If row >= 0 AndAlso row < _grid.Rows.Count AndAlso _grid.Columns.Count > 0 Then
                    _grid.CurrentCell = _grid.Rows(row).Cells(Math.Min(colIndex, _grid.Columns.Count - 1))
                End If
            Finally
                _rebuilding = False
            End Try
            UpdateFooter()
        End Sub

        Private Function CreateColumn(gc As GridColumn, gv As GridView, autoWidth As Boolean) As DataGridViewColumn
            Dim col As DataGridViewColumn
            If TypeOf gc.ColumnEdit Is RepositoryItemCheckEdit Then
                col = New DataGridViewColumn(New GridCheckCell)
            ElseIf TypeOf gc.ColumnEdit Is RepositoryItemLookUpEdit Then
                col = New DataGridViewColumn(New GridLookupCell)
            Else
                col = New DataGridViewTextBoxColumn With {.CellTemplate = New GridTextCell}
            End If
            col.Tag = gc
            col.Name = If(gc.Name <> "", gc.Name, gc.FieldName)
            col.DataPropertyName = gc.FieldName
            col.HeaderText = If(gc.Caption <> "", gc.Caption, gc.FieldName)
            col.Width = Math.Max(10, gc.Width)
            col.ReadOnly = Not gc.OptionsColumn.AllowEdit OrElse (gc.ColumnEdit IsNot Nothing AndAlso gc.ColumnEdit.ReadOnly)
            col.SortMode = If(gv Is Nothing OrElse gv.OptionsCustomization.AllowSort,
                              DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            If autoWidth Then
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col.FillWeight = Math.Max(1, gc.Width)
            End If
            Dim ap As Global.DevExpress.Utils.AppearanceObject = gc.AppearanceCell
            If ap.Options.UseBackColor AndAlso Not ap.BackColor.IsEmpty Then col.DefaultCellStyle.BackColor = ap.BackColor
            If ap.Options.UseForeColor AndAlso Not ap.ForeColor.IsEmpty Then col.DefaultCellStyle.ForeColor = ap.ForeColor
            If ap.Options.UseFont AndAlso ap.Font IsNot Nothing Then col.DefaultCellStyle.Font = ap.Font
            If ap.Options.UseTextOptions Then col.DefaultCellStyle.Alignment = CellAlignment(ap.TextOptions.HAlignment)
            Return col
        End Function

        Private Shared Function CellAlignment(h As Global.DevExpress.Utils.HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case Global.DevExpress.Utils.HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case Global.DevExpress.Utils.HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Global.DevExpress.Utils.HorzAlignment.Near : Return DataGridViewContentAlignment.MiddleLeft
                Case Else : Return DataGridViewContentAlignment.NotSet
            End Select
        End Function

        Private Function ColumnAt(index As Integer) As GridColumn
            If index < 0 OrElse index >= _grid.Columns.Count Then Return Nothing
            Return TryCast(_grid.Columns(index).Tag, GridColumn)
        End Function

        Private Function RowView(rowHandle As Integer) As DataRowView
            If _view Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _bs.Count Then Return Nothing
            Return TryCast(_bs(rowHandle), DataRowView)
        End Function

#End Region

#Region "Rows and cells (the view's API)"

        Friend Property FocusedRowHandle As Integer
            Get
                If _view Is Nothing OrElse _bs.Count = 0 Then Return InvalidRowHandle
                If _grid.CurrentCell IsNot Nothing AndAlso _grid.CurrentCell.RowIndex >= 0 Then Return _grid.CurrentCell.RowIndex
                Return If(_bs.Position >= 0, _bs.Position, InvalidRowHandle)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= _bs.Count Then
                    If value = InvalidRowHandle Then _grid.CurrentCell = Nothing
                    Return
                End If
                _bs.Position = value
                If value < _grid.Rows.Count AndAlso _grid.Columns.Count > 0 Then
                    Dim c As Integer = If(_grid.CurrentCell Is Nothing, 0, _grid.CurrentCell.ColumnIndex)
                    _grid.CurrentCell = _grid.Rows(value).Cells(c)
                End If
            End Set
        End Property

        Friend ReadOnly Property FocusedColumn As GridColumn
            Get
                If _grid.CurrentCell Is Nothing Then Return Nothing
                Return ColumnAt(_grid.CurrentCell.ColumnIndex)
            End Get
        End Property

        Friend Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing Then Return -1
            Return _table.Rows.IndexOf(drv.Row)
        End Function

        Friend Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing Then Return Nothing
            If Not _table.Columns.Contains(fieldName) Then Return DBNull.Value
            Return drv(fieldName)
        End Function

        Friend Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing OrElse Not _table.Columns.Contains(fieldName) Then Return
            drv(fieldName) = If(value, DBNull.Value)
            EndRowEdit(drv)
            If rowHandle < _grid.Rows.Count Then _grid.InvalidateRow(rowHandle)
            Dim view As ColumnView = ShownView
            If view IsNot Nothing Then view.RaiseCellValueChanged(New CellValueChangedEventArgs(view.Columns(fieldName)))
            UpdateFooter()
        End Sub

        ''' <summary>Puts a pending cell edit into its DataRow and ends the row's edit (RowState becomes Modified/Added).</summary>
        Friend Sub CommitEdit()
            If _rebuilding Then Return
            If _grid.IsCurrentCellInEditMode Then _grid.EndEdit(DataGridViewDataErrorContexts.LeaveControl)
            EndRowEdit(RowView(FocusedRowHandle))
            EndRowEdit(_lastRowView)
        End Sub

        ''' <summary>Ends a DataRowView's edit; a row that breaks a constraint (an appended row still missing a required
        ''' value) stays pending until it is completed.</summary>
        Private Shared Sub EndRowEdit(drv As DataRowView)
            If drv Is Nothing OrElse Not (drv.IsEdit OrElse drv.IsNew) Then Return
            Try
                drv.EndEdit()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub GridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _rebuilding OrElse e.RowIndex < 0 Then Return
            Dim gc As GridColumn = ColumnAt(e.ColumnIndex)
            Dim drv As DataRowView = RowView(e.RowIndex)
            If gc Is Nothing OrElse drv Is Nothing Then Return
            EndRowEdit(drv)
            Dim view As ColumnView = ShownView
            If view IsNot Nothing Then view.RaiseCellValueChanged(New CellValueChangedEventArgs(gc))
            UpdateFooter()
        End Sub

        Private Sub GridCurrentCellChanged(sender As Object, e As EventArgs)
            If _rebuilding Then Return
            Dim row As Integer = FocusedRowHandle
            If row = _lastRow Then Return
            EndRowEdit(_lastRowView)
            _lastRow = row
            _lastRowView = RowView(row)
            Dim view As ColumnView = ShownView
            If view IsNot Nothing Then view.RaiseFocusedRowChanged(New FocusedRowChangedEventArgs())
        End Sub

        Private Sub GridCellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If TypeOf _grid.Columns(e.ColumnIndex).CellTemplate Is GridCheckCell Then ToggleCheck(e.RowIndex, e.ColumnIndex)
            If _mainView IsNot Nothing Then _mainView.RaiseClick()
        End Sub

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Space OrElse _grid.CurrentCell Is Nothing Then Return
            If TypeOf _grid.CurrentCell Is GridCheckCell Then
                ToggleCheck(_grid.CurrentCell.RowIndex, _grid.CurrentCell.ColumnIndex)
                e.Handled = True
            End If
        End Sub

        ''' <summary>A click (or Space) on a check-box cell stores the other of ValueChecked/ValueUnchecked.</summary>
        Private Sub ToggleCheck(row As Integer, column As Integer)
            Dim gc As GridColumn = ColumnAt(column)
            Dim item As RepositoryItemCheckEdit = TryCast(If(gc Is Nothing, Nothing, gc.ColumnEdit), RepositoryItemCheckEdit)
            If item Is Nothing OrElse _grid.ReadOnly OrElse _grid.Columns(column).ReadOnly Then Return
            If Not _table.Columns.Contains(gc.FieldName) OrElse _table.Columns(gc.FieldName).ReadOnly Then Return
            Dim drv As DataRowView = RowView(row)
            If drv Is Nothing Then Return
            SetRowCellValue(row, gc.FieldName, item.ValueOf(Not item.IsChecked(drv(gc.FieldName))))
        End Sub

        Private Sub GridCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim gc As GridColumn = ColumnAt(e.ColumnIndex)
            Dim text As String = If(gc Is Nothing, Nothing, Formatted(gc, e.Value))
            If text Is Nothing Then Return
            e.Value = text
            e.FormattingApplied = True
        End Sub

        ''' <summary>A value as the column's DisplayFormat.FormatString shows it; Nothing when no format applies to it.</summary>
        Private Shared Function Formatted(gc As GridColumn, v As Object) As String
            Dim fmt As String = gc.DisplayFormat.FormatString
            ' FormatString is applied whenever it is set and the value is IFormattable, with no
            ' check of a FormatType, unlike DevExpress, which ignores DisplayFormat.FormatString
            ' while FormatType is None.
            If String.IsNullOrEmpty(fmt) OrElse Not TypeOf v Is IFormattable Then Return Nothing
            If fmt.Contains("{0") Then Return String.Format(CultureInfo.CurrentCulture, fmt, v)
            Return DirectCast(v, IFormattable).ToString(fmt, CultureInfo.CurrentCulture)
        End Function

        Private Sub GridEditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim tb As TextBoxBase = TryCast(e.Control, TextBoxBase)
            If tb IsNot Nothing AndAlso Not _hookedEditors.Contains(tb) Then
                _hookedEditors.Add(tb)
                AddHandler tb.KeyPress, AddressOf EditorKeyPress
            End If
        End Sub

        ''' <summary>A RepositoryItemTextEdit's mask limits what can be typed into the cell.</summary>
        Private Sub EditorKeyPress(sender As Object, e As KeyPressEventArgs)
            If _grid.CurrentCell Is Nothing Then Return
            Dim gc As GridColumn = ColumnAt(_grid.CurrentCell.ColumnIndex)
            Dim item As RepositoryItemTextEdit = TryCast(If(gc Is Nothing, Nothing, gc.ColumnEdit), RepositoryItemTextEdit)
            If item IsNot Nothing Then item.Mask.FilterKeyPress(DirectCast(sender, TextBoxBase), e)
        End Sub

#End Region

#Region "Navigator, footer, export"

        Friend Sub NavigatorClick(kind As String)
            If _view Is Nothing Then Return
            Select Case kind
                Case "Append" : AppendRow()
                Case "Remove" : RemoveFocusedRow()
            End Select
        End Sub

        ''' <summary>Adds a new row to the bound table and focuses it. A row missing a required value is added to the table
        ''' once that value is entered.</summary>
        Private Sub AppendRow()
            If _grid.ReadOnly Then Return
            CommitEdit()
            Dim drv As DataRowView
            Try
                drv = DirectCast(_bs.AddNew(), DataRowView)
            Catch ex As Exception
                Return
            End Try
            EndRowEdit(drv)
            Dim row As Integer = _bs.IndexOf(drv)
            If row >= 0 Then
                FocusedRowHandle = row
                _lastRow = row
                _lastRowView = drv
            End If
            _grid.Focus()
            UpdateFooter()
        End Sub

        ''' <summary>Deletes the focused row (DataRow.Delete: a loaded row becomes Deleted, a new one goes away).</summary>
        Private Sub RemoveFocusedRow()
            If _grid.ReadOnly Then Return
            Dim drv As DataRowView = RowView(FocusedRowHandle)
            If drv Is Nothing Then Return
            If _grid.IsCurrentCellInEditMode Then _grid.CancelEdit()
            If drv.IsNew Then
                drv.CancelEdit()
            Else
                EndRowEdit(drv)
                If drv.IsEdit Then drv.CancelEdit()
                drv.Delete()
            End If
            _lastRowView = Nothing
            UpdateFooter()
        End Sub

        ''' <summary>The footer shows "Caption: sum" for each shown column whose SummaryItem.SummaryType is Sum.</summary>
        Private Sub UpdateFooter()
            Dim gv As GridView = TryCast(_mainView, GridView)
            Dim show As Boolean = gv IsNot Nothing AndAlso gv.OptionsView.ShowFooter
            If _footer.Visible <> show Then _footer.Visible = show
            If Not show Then Return
            Dim parts As New List(Of String)
            For i As Integer = 0 To _grid.Columns.Count - 1
                Dim gc As GridColumn = ColumnAt(i)
                If gc Is Nothing OrElse gc.SummaryItem.SummaryType <> Global.DevExpress.Data.SummaryItemType.Sum Then Continue For
                ' Each sum is always written with the fixed pattern "#,##0.##"; the stub's
                ' GridSummaryItem has no DisplayFormat, which DevExpress's GridSummaryItem has and
                ' uses for the footer text.
                parts.Add(_grid.Columns(i).HeaderText & ": " & Sum(gc.FieldName).ToString("#,##0.##", CultureInfo.CurrentCulture))
            Next
            ' All sums go into one right-aligned label, joined by five spaces, unlike DevExpress,
            ' whose footer shows each summary in its own cell under its column.
            _footer.Text = String.Join("     ", parts)
        End Sub

        Private Function Sum(fieldName As String) As Decimal
            Dim total As Decimal = 0D
            If _view Is Nothing OrElse Not _table.Columns.Contains(fieldName) Then Return total
            For i As Integer = 0 To _bs.Count - 1
                Dim drv As DataRowView = RowView(i)
                If drv Is Nothing Then Continue For
                Dim v As Object = drv(fieldName)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Dim d As Decimal
                If Decimal.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then
                    total += d
                End If
            Next
            Return total
        End Function

        ''' <summary>Writes the shown columns (captions, then one line per row in display order) to an .xls file (NPOI).</summary>
        Friend Sub ExportToXls(filePath As String)
            CommitEdit()
            Dim book As New HSSFWorkbook
            Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet("Sheet1")
            Dim header As NPOI.SS.UserModel.IRow = sheet.CreateRow(0)
            For c As Integer = 0 To _grid.Columns.Count - 1
                header.CreateCell(c).SetCellValue(_grid.Columns(c).HeaderText)
                sheet.SetColumnWidth(c, Math.Min(255, Math.Max(4, _grid.Columns(c).Width \ 7)) * 256)
            Next
            For r As Integer = 0 To _bs.Count - 1
                Dim drv As DataRowView = RowView(r)
                If drv Is Nothing Then Continue For
                Dim line As NPOI.SS.UserModel.IRow = sheet.CreateRow(r + 1)
                For c As Integer = 0 To _grid.Columns.Count - 1
                    Dim gc As GridColumn = ColumnAt(c)
                    If gc Is Nothing OrElse Not _table.Columns.Contains(gc.FieldName) Then Continue For
                    Dim v As Object = drv(gc.FieldName)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    Dim cell As NPOI.SS.UserModel.ICell = line.CreateCell(c)
                    Dim lookup As RepositoryItemLookUpEdit = TryCast(gc.ColumnEdit, RepositoryItemLookUpEdit)
                    If lookup IsNot Nothing Then
                        Dim text As String = lookup.GetDisplayTextByValue(v)
                        cell.SetCellValue(If(text <> "", text, v.ToString()))
                    ElseIf TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                           TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                        cell.SetCellValue(Convert.ToDouble(v, CultureInfo.InvariantCulture))
                    Else
                        cell.SetCellValue(If(Formatted(gc, v), Convert.ToString(v, CultureInfo.CurrentCulture)))
                    End If
                Next
            Next
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub

#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If _waitingFor IsNot Nothing Then RemoveHandler _waitingFor.Initialized, AddressOf SourceInitialized
                If _table IsNot Nothing Then RemoveHandler _table.Columns.CollectionChanged, AddressOf TableColumnsChanged
                If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf ViewListChanged
                _bs.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' The DataView the grid is bound to. When a row made by AddNew is committed, Mono's DataView announces it a second
    ''' time (ItemAdded without the count growing); that is passed on as ItemChanged so the grid keeps one row per item.
    ''' </summary>
    Friend Class GridDataView
        Inherits DataView

        Private _announced As Integer

        Public Sub New(table As DataTable)
            MyBase.New(table)
            _announced = Count
        End Sub

        Protected Overrides Sub OnListChanged(e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemAdded
                    If Count <= _announced Then
                        MyBase.OnListChanged(New ListChangedEventArgs(ListChangedType.ItemChanged, e.NewIndex))
                        Return
                    End If
                Case ListChangedType.ItemDeleted
                    If Count >= _announced Then
                        MyBase.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
                        _announced = Count
                        Return
                    End If
            End Select
            _announced = Count
            MyBase.OnListChanged(e)
        End Sub
    End Class

    ''' <summary>Footer summary settings of a column.</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As Global.DevExpress.Data.SummaryItemType
    End Class

    ''' <summary>The views of a grid (GridControl.ViewCollection).</summary>
    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            For Each v As BaseView In views
                Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A text cell: text the user empties is stored as DBNull, whatever the column's type (Mono's DataGridView
    ''' does not turn empty text into the null value of a number column).</summary>
    Friend Class GridTextCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            If TypeOf formattedValue Is String AndAlso CStr(formattedValue) = "" Then Return DBNull.Value
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

    ''' <summary>A check-box cell for a RepositoryItemCheckEdit column: the DataRow holds ValueChecked or ValueUnchecked;
    ''' the grid toggles it on a click or Space (no text editor).</summary>
    Friend Class GridCheckCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return Nothing
            End Get
        End Property

        Private Function Item() As RepositoryItemCheckEdit
            Dim gc As GridColumn = If(OwningColumn Is Nothing, Nothing, TryCast(OwningColumn.Tag, GridColumn))
            Return TryCast(If(gc Is Nothing, Nothing, gc.ColumnEdit), RepositoryItemCheckEdit)
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            Return ""
        End Function

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                      cellState As DataGridViewElementStates, value As Object, formattedValue As Object,
                                      errorText As String, cellStyle As DataGridViewCellStyle,
                                      advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, "", errorText, cellStyle, advancedBorderStyle,
                         paintParts And Not DataGridViewPaintParts.ContentForeground)
            If (paintParts And DataGridViewPaintParts.ContentForeground) = 0 Then Return
            Dim it As RepositoryItemCheckEdit = Item()
            Dim isChecked As Boolean = it IsNot Nothing AndAlso it.IsChecked(value)
            Dim p As New Point(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2)
            CheckBoxRenderer.DrawCheckBox(graphics, p, If(isChecked, VisualStyles.CheckBoxState.CheckedNormal,
                                                                    VisualStyles.CheckBoxState.UncheckedNormal))
        End Sub
    End Class

    ''' <summary>A lookup cell for a RepositoryItemLookUpEdit column: shows the DisplayMember of the row whose ValueMember
    ''' equals the cell value, edits with a drop-down list and stores the chosen ValueMember.</summary>
    Friend Class GridLookupCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(LookupEditingControl)
            End Get
        End Property

        Private Function Item() As RepositoryItemLookUpEdit
            Dim gc As GridColumn = If(OwningColumn Is Nothing, Nothing, TryCast(OwningColumn.Tag, GridColumn))
            Return TryCast(If(gc Is Nothing, Nothing, gc.ColumnEdit), RepositoryItemLookUpEdit)
        End Function

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter,
                                                       context As DataGridViewDataErrorContexts) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim it As RepositoryItemLookUpEdit = Item()
            Dim i As Integer = If(it Is Nothing, -1, it.FindIndexByValue(value))
            Return If(i < 0, value.ToString(), it.GetDisplayText(i))
        End Function

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            ' The base (text box) setup is not called: the editing control here is a ComboBox.
            Dim ctl As LookupEditingControl = TryCast(DataGridView.EditingControl, LookupEditingControl)
            If ctl Is Nothing Then Return
            ctl.Fill(Item(), GetValue(rowIndex))
        End Sub

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle,
                                                      formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim ctl As LookupEditingControl = If(DataGridView Is Nothing, Nothing, TryCast(DataGridView.EditingControl, LookupEditingControl))
            If ctl IsNot Nothing Then Return ctl.SelectedEntryValue()
            Dim it As RepositoryItemLookUpEdit = Item()
            Dim i As Integer = If(it Is Nothing, -1, it.FindIndexByDisplayText(Convert.ToString(formattedValue)))
            If i < 0 Then Return DBNull.Value
            Return If(it.GetValue(i), DBNull.Value)
        End Function
    End Class

    ''' <summary>The drop-down list a lookup cell edits with; each item is one row of the lookup's DataSource.</summary>
    Friend Class LookupEditingControl
        Inherits ComboBox
        Implements IDataGridViewEditingControl

        Private Class Entry
            Public Value As Object
            Public Text As String
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Friend Sub Fill(item As RepositoryItemLookUpEdit, value As Object)
            Items.Clear()
            Dim selected As Integer = -1
            If item IsNot Nothing Then
                For i As Integer = 0 To item.RowCount() - 1
                    Items.Add(New Entry With {.Value = item.GetValue(i), .Text = item.GetDisplayText(i)})
                Next
                selected = item.FindIndexByValue(value)
            End If
            SelectedIndex = selected
            EditingControlValueChanged = False
        End Sub

        Friend Function SelectedEntryValue() As Object
            Dim en As Entry = TryCast(SelectedItem, Entry)
            If en Is Nothing OrElse en.Value Is Nothing Then Return DBNull.Value
            Return en.Value
        End Function

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(value As Object)
                Dim s As String = Convert.ToString(value)
                For i As Integer = 0 To Items.Count - 1
                    If Items(i).ToString() = s Then
                        If SelectedIndex <> i Then SelectedIndex = i
                        Return
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            If dataGridViewCellStyle.Font IsNot Nothing Then Font = dataGridViewCellStyle.Font
        End Sub

        Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.F4
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            EditingControlValueChanged = True
            If EditingControlDataGridView IsNot Nothing Then EditingControlDataGridView.NotifyCurrentCellDirty(True)
        End Sub
    End Class

End Namespace
