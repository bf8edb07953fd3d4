' Stand-in for DevExpress WinForms (XtraEditors: DevExpress.XtraEditors.Repository), which can't be had here.
' Editor settings, used as an editor's .Properties and as a grid cell editor (GridColumn.ColumnEdit); the editors are WinForms controls.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Base of all editor settings. Changed tells the owning editor to apply them again.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceObject
        Private _readOnly As Boolean
        Private _borderStyle As BorderStyles = BorderStyles.Default

        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler _appearance.Changed, Sub(s, e) OnChanged()
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnChanged()
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                OnChanged()
            End Set
        End Property

        Protected Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' BeginInit does nothing in this stub, so each property set between BeginInit and EndInit
        ''' raises Changed at once, unlike DevExpress, which holds change notifications until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private ReadOnly _mask As New MaskProperties

        ''' <summary>Limits what the user can type (see MaskProperties.FilterKeyPress); never changes the text.</summary>
        Public ReadOnly Property Mask As MaskProperties
            Get
                Return _mask
            End Get
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private ReadOnly _buttons As New EditorButtonCollection

        ''' <summary>One default button until the first Add/AddRange replaces it.</summary>
        Public Sub New()
            _buttons.Add(New EditorButton(DefaultButtonKind))
            _buttons.HoldsDefault = True
            AddHandler _buttons.Changed, Sub(s, e) OnChanged()
        End Sub

        Protected Overridable ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Ellipsis
            End Get
        End Property

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return _buttons
            End Get
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Private ReadOnly _items As New ComboBoxItemCollection

        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Combo
            End Get
        End Property

        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A lookup bound to DataSource (a DataTable, DataView or list): values come from ValueMember, texts from DisplayMember.
    ''' Rows are numbered as the list gives them (ItemIndex, GetDataSourceValue).
    ''' </summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit

        Private _dataSource As Object
        Private _valueMember As String = ""
        Private _displayMember As String = ""
        Private ReadOnly _columns As New LookUpColumnInfoCollection

        Protected Overrides ReadOnly Property DefaultButtonKind As ButtonPredefines
            Get
                Return ButtonPredefines.Combo
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property Columns As LookUpColumnInfoCollection
            Get
                Return _columns
            End Get
        End Property

        Public Property NullText As String = ""
        Public Property PopupWidth As Integer = 0
        Public Property SearchMode As SearchMode

        ''' <summary>The cell of row rowIndex in column fieldName, or Nothing when there is no such row or column.</summary>
        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim list As IList = Rows()
            If list Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= list.Count Then Return Nothing
            Return Field(list(rowIndex), fieldName)
        End Function

        ' Helpers shared by LookUpEdit and the grid's cell editor.

        Friend Function Rows() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, ""), IList)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend Shared Function Field(row As Object, fieldName As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(fieldName) Then Return row
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If Not drv.Row.Table.Columns.Contains(fieldName) Then Return Nothing
                Return drv(fieldName)
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        Friend Function RowCount() As Integer
            Dim list As IList = Rows()
            Return If(list Is Nothing, 0, list.Count)
        End Function

        Friend Function GetValue(rowIndex As Integer) As Object
            Return GetDataSourceValue(_valueMember, rowIndex)
        End Function

        Friend Function GetDisplayText(rowIndex As Integer) As String
            Dim member As String = If(_displayMember <> "", _displayMember, _valueMember)
            Dim v As Object = GetDataSourceValue(member, rowIndex)
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return v.ToString()
        End Function

        ''' <summary>Index of the row whose ValueMember equals value (-1 for none, Nothing or DBNull).</summary>
        Friend Function FindIndexByValue(value As Object) As Integer
            If value Is Nothing OrElse value Is DBNull.Value Then Return -1
            Dim n As Integer = RowCount()
            For i As Integer = 0 To n - 1
                Dim v As Object = GetValue(i)
                If v Is Nothing OrElse v Is DBNull.Value Then Continue For
                If v.Equals(value) OrElse v.ToString() = value.ToString() Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Index of the first row whose display text equals text (-1 for none).</summary>
        Friend Function FindIndexByDisplayText(text As String) As Integer
            Dim n As Integer = RowCount()
            For i As Integer = 0 To n - 1
                If GetDisplayText(i) = text Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Index of the first row whose display text starts with text, ignoring case (-1 for none).</summary>
        Friend Function FindIndexByPrefix(text As String) As Integer
            If text = "" Then Return -1
            Dim n As Integer = RowCount()
            For i As Integer = 0 To n - 1
                If GetDisplayText(i).StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The display text for a value, "" when no row has it.</summary>
        Friend Function GetDisplayTextByValue(value As Object) As String
            Dim i As Integer = FindIndexByValue(value)
            Return If(i < 0, "", GetDisplayText(i))
        End Function

        ''' <summary>What a drop-down line shows for a row: the Columns' fields, or the display text.</summary>
        Friend Function GetPopupLine(rowIndex As Integer) As String
            Dim parts As New List(Of String)
            For Each c As LookUpColumnInfo In _columns
                If Not c.Visible Then Continue For
                Dim v As Object = GetDataSourceValue(c.FieldName, rowIndex)
                parts.Add(If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString()))
            Next
            If parts.Count = 0 Then Return GetDisplayText(rowIndex)
            Return String.Join("   ", parts)
        End Function
    End Class

    ''' <summary>A check box: the value stored is ValueChecked or ValueUnchecked (Nothing/DBNull reads as NullStyle).</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property NullStyle As StyleIndeterminate

        ''' <summary>Whether a stored value means checked.</summary>
        Friend Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse value Is DBNull.Value Then
                Return (ValueChecked Is Nothing OrElse ValueChecked Is DBNull.Value)
            End If
            If ValueChecked Is Nothing OrElse ValueChecked Is DBNull.Value Then Return False
            Return value.Equals(ValueChecked) OrElse value.ToString() = ValueChecked.ToString()
        End Function

        ''' <summary>The value to store for a check state.</summary>
        Friend Function ValueOf(isChecked As Boolean) As Object
            Return If(isChecked, ValueChecked, ValueUnchecked)
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private ReadOnly _items As New RadioGroupItemCollection

        Public Sub New()
            AddHandler _items.Changed, Sub(s, e) OnChanged()
        End Sub

        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return _items
            End Get
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As PictureSizeMode = PictureSizeMode.Clip

        Public Property SizeMode As PictureSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As PictureSizeMode)
                _sizeMode = value
                OnChanged()
            End Set
        End Property

        Public Property AllowFocused As Boolean = True
    End Class

    ''' <summary>The editors a grid holds (GridControl.RepositoryItems).</summary>
    Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)

        Public Sub AddRange(items As RepositoryItem())
            For Each i As RepositoryItem In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
