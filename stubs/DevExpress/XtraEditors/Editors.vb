' Stand-in for DevExpress WinForms (XtraEditors: the editors), which can't be had here.
' Each editor is a Control hosting a WinForms control (TextBox, CheckBox, radio buttons, PictureBox, ProgressBar);
' EditValue/Text/EditValueChanged, masks, ReadOnly and EnterMoveNextControl work as the program expects.

Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Base of the editors: holds Properties (created here, never Nothing), EditValue and EditValueChanged (raised only
    ''' when the value really changes), EnterMoveNextControl. The WinForms control doing the work fills the editor.
    ''' </summary>
    Public MustInherit Class BaseEdit
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _properties As RepositoryItem
        Private _inner As Control
        Protected EditValueField As Object

        Public Event EditValueChanged As EventHandler

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, False)
            _properties = CreateProperties()
            AddHandler _properties.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Protected MustOverride Function CreateProperties() As RepositoryItem

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Overridable Property EditValue As Object
            Get
                Return EditValueField
            End Get
            Set(value As Object)
                If SameValue(EditValueField, value) Then Return
                EditValueField = value
                ShowEditValue()
                OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Shows EditValueField in the hosted control.</summary>
        Protected Overridable Sub ShowEditValue()
        End Sub

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Protected Overridable Sub OnPropertiesChanged()
            ' Font and colours are applied whatever the Options.Use flags say, unlike DevExpress,
            ' which applies an appearance value only where its matching Use flag is on.
            If _inner IsNot Nothing Then _properties.Appearance.ApplyTo(_inner)
        End Sub

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            Return a.GetType() Is b.GetType() AndAlso a.Equals(b)
        End Function

        Protected Sub AttachInner(ctl As Control)
            _inner = ctl
            ctl.Dock = DockStyle.Fill
            Controls.Add(ctl)
        End Sub

        Protected Overridable Function FocusTarget() As Control
            Return _inner
        End Function

        Public Shadows Function Focus() As Boolean
            Dim t As Control = FocusTarget()
            If t Is Nothing Then Return MyBase.Focus()
            Return t.Focus()
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Dim t As Control = FocusTarget()
            If t IsNot Nothing AndAlso t.CanFocus Then t.Focus()
        End Sub

        ''' <summary>True when the Enter key belongs to the editor (a memo), so it never moves on.</summary>
        Protected Overridable ReadOnly Property KeepsEnter As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso EnterMoveNextControl AndAlso Not KeepsEnter Then
                Dim top As Control = If(FindForm(), TopLevelControl)
                Dim from As Control = If(FocusTarget(), Me)
                If top IsNot Nothing Then top.SelectNextControl(from, True, True, True, True)
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub
    End Class

    ''' <summary>A one-line text editor on a TextBox. Text and EditValue are what was set or typed, unchanged.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private ReadOnly _box As TextBox
        Private _updating As Integer

        Public Sub New()
            _box = New TextBox()
            AttachInner(_box)
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.KeyPress, Sub(s, e) Properties.Mask.FilterKeyPress(_box, e)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected ReadOnly Property Box As TextBox
            Get
                Return _box
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If _box Is Nothing Then Return ""
                Return _box.Text
            End Get
            Set(value As String)
                If _box Is Nothing Then Return
                value = If(value, "")
                If value = _box.Text Then Return
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowEditValue()
            Dim v As Object = EditValueField
            SetBoxText(If(v Is Nothing OrElse v Is DBNull.Value, "", Convert.ToString(v)))
        End Sub

        ''' <summary>Puts text in the TextBox as code (not as typing).</summary>
        Protected Sub SetBoxText(text As String)
            If _box.Text = text Then Return
            _updating += 1
            Try
                _box.Text = text
            Finally
                _updating -= 1
            End Try
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            OnTextChanged(e)
            If _updating = 0 Then OnUserTextChanged()
        End Sub

        ''' <summary>The user changed the text: it becomes the value.</summary>
        Protected Overridable Sub OnUserTextChanged()
            If SameValue(EditValueField, _box.Text) Then Return
            EditValueField = _box.Text
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If _box Is Nothing Then Return
            _box.ReadOnly = Properties.ReadOnly
            _box.BackColor = If(Properties.Appearance.BackColor.IsEmpty, SystemColors.Window, Properties.Appearance.BackColor)
            Select Case Properties.Appearance.TextOptions.HAlignment
                Case DevExpress.Utils.HorzAlignment.Center : _box.TextAlign = HorizontalAlignment.Center
                Case DevExpress.Utils.HorzAlignment.Far : _box.TextAlign = HorizontalAlignment.Right
                Case Else : _box.TextAlign = HorizontalAlignment.Left
            End Select
        End Sub
    End Class

    ''' <summary>A multi-line TextEdit.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.WordWrap = True
            Box.ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property KeepsEnter As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>A TextEdit with buttons (WinForms Buttons at its right). ButtonClick passes the EditorButton itself.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _shown As New List(Of EditorButton)
        Private ReadOnly _buttonCtls As New List(Of Button)

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            RebuildButtons()
            AddHandler Box.KeyDown, AddressOf BoxKeyDown
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Box IsNot Nothing Then RebuildButtons()
        End Sub

        Private Sub RebuildButtons()
            Dim buttons As EditorButtonCollection = Properties.Buttons
            If _shown.Count = buttons.Count Then
                Dim same As Boolean = True
                For i As Integer = 0 To buttons.Count - 1
                    If _shown(i) IsNot buttons(i) Then same = False
                Next
                If same Then Return
            End If
            For Each b As Button In _buttonCtls
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttonCtls.Clear()
            _shown.Clear()
            For i As Integer = buttons.Count - 1 To 0 Step -1
                Dim eb As EditorButton = buttons(i)
                ' Each button is a plain 20-pixel WinForms Button labelled with the text from
                ' DisplayText. DevExpress instead paints the glyph for the button's kind and
                ' honours the button's own width, caption and visibility.
                Dim b As New Button With {.Dock = DockStyle.Right, .Width = 20, .TabStop = False, .Text = eb.DisplayText(), .Tag = eb}
                AddHandler b.Click, Sub(s, e) OnButtonPressed(DirectCast(DirectCast(s, Button).Tag, EditorButton))
                _buttonCtls.Add(b)
                Controls.Add(b)
            Next
            _shown.AddRange(buttons)
        End Sub

        Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
            If Properties.Buttons.Count > 0 AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then
                e.Handled = True
                OnButtonPressed(Properties.Buttons(0))
            End If
        End Sub

        ''' <summary>A button was clicked: raises ButtonClick (drop-down editors open their list instead).</summary>
        Protected Overridable Sub OnButtonPressed(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub

        ''' <summary>Shows a drop-down list under the editor; pick gets the chosen line's index.</summary>
        Protected Sub ShowPopup(lines As IList(Of String), selected As Integer, width As Integer, pick As Action(Of Integer))
            PopupList.Show(Me, lines, selected, width, pick)
        End Sub
    End Class

    ''' <summary>A ButtonEdit whose button lists Properties.Items; the text stays free to type.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overrides Sub OnButtonPressed(button As EditorButton)
            If Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            Dim lines As New List(Of String)
            For Each i As Object In Properties.Items
                lines.Add(Convert.ToString(i))
            Next
            ShowPopup(lines, lines.IndexOf(Text), 0, Sub(i) EditValue = Properties.Items(i))
        End Sub
    End Class

    ''' <summary>
    ''' A lookup: EditValue is the ValueMember of the chosen row of Properties.DataSource (kept as set when no row has
    ''' it, so Nothing reads back Nothing), Text its DisplayMember ("" when none). The button drops the rows down.
    ''' </summary>
    Public Class LookUpEdit
        Inherits ButtonEdit

        Private _itemIndex As Integer = -1

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        ''' <summary>Position of the chosen row in the data source, -1 for none.</summary>
        Public Property ItemIndex As Integer
            Get
                Return _itemIndex
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.RowCount() Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.GetValue(value)
                End If
                ShowEditValue()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If Box Is Nothing Then Return
                Dim i As Integer = Properties.FindIndexByDisplayText(If(value, ""))
                EditValue = If(i < 0, Nothing, Properties.GetValue(i))
                ShowEditValue()
            End Set
        End Property

        Protected Overrides Sub ShowEditValue()
            _itemIndex = Properties.FindIndexByValue(EditValueField)
            SetBoxText(If(_itemIndex < 0, "", Properties.GetDisplayText(_itemIndex)))
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Box IsNot Nothing Then ShowEditValue()
        End Sub

        ''' <summary>Typing chooses the row whose text is typed (none while it matches no row).</summary>
        Protected Overrides Sub OnUserTextChanged()
            ' While typing, only an exact display-text match chooses a row. The DevExpress
            ' AutoComplete search mode fills in the rest of the matching text as the user types;
            ' this stub leaves any completion until the editor is left.
            Choose(Properties.FindIndexByDisplayText(Box.Text), False)
        End Sub

        Private Sub Choose(index As Integer, showText As Boolean)
            _itemIndex = index
            Dim v As Object = If(index < 0, Nothing, Properties.GetValue(index))
            If showText Then SetBoxText(If(index < 0, "", Properties.GetDisplayText(index)))
            If SameValue(EditValueField, v) Then Return
            EditValueField = v
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>On leaving, a partly typed text completes to the first row it starts, or is cleared.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            If Box.Text <> "" AndAlso _itemIndex < 0 Then
                Choose(Properties.FindIndexByPrefix(Box.Text), True)
            ElseIf _itemIndex >= 0 Then
                SetBoxText(Properties.GetDisplayText(_itemIndex))
            End If
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnButtonPressed(button As EditorButton)
            If Properties.ReadOnly Then Return
            Dim lines As New List(Of String)
            For i As Integer = 0 To Properties.RowCount() - 1
                lines.Add(Properties.GetPopupLine(i))
            Next
            If lines.Count = 0 Then Return
            ' Each row drops down as one text line in a ListBox. The DevExpress lookup instead
            ' shows a grid with a column for each LookUpColumnInfo, under column headers.
            ShowPopup(lines, _itemIndex, Properties.PopupWidth, Sub(i) Choose(i, True))
        End Sub
    End Class

    ''' <summary>A check box on a WinForms CheckBox; EditValue is Properties.ValueChecked or ValueUnchecked.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly _check As CheckBox
        Private _showing As Boolean

        Public Sub New()
            _check = New CheckBox With {.AutoSize = False}
            AttachInner(_check)
            EditValueField = False
            AddHandler _check.CheckedChanged, AddressOf CheckChanged
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return _check.Checked
            End Get
            Set(value As Boolean)
                _check.Checked = value
            End Set
        End Property

        Private Sub CheckChanged(sender As Object, e As EventArgs)
            If _showing Then Return
            EditValueField = Properties.ValueOf(_check.Checked)
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowEditValue()
            _showing = True
            Try
                _check.Checked = Properties.IsChecked(EditValueField)
            Finally
                _showing = False
            End Try
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If _check Is Nothing Then Return
            _check.Text = Properties.Caption
            _check.AutoCheck = Not Properties.ReadOnly
        End Sub
    End Class

    ''' <summary>Radio buttons, one per Properties.Items entry, side by side. EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly _panel As Panel
        Private ReadOnly _radios As New List(Of RadioButton)
        Private _index As Integer = -1
        Private _syncing As Boolean

        Public Sub New()
            _panel = New Panel()
            AttachInner(_panel)
            AddHandler _panel.Resize, Sub(s, e) LayoutRadios()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                SelectIndex(value)
            End Set
        End Property

        Private Sub SelectIndex(i As Integer)
            If i = _index Then Return
            _index = i
            SyncRadios()
            EditValueField = If(i < 0, Nothing, Properties.Items(i).Value)
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowEditValue()
            Dim found As Integer = -1
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim v As Object = Properties.Items(i).Value
                If SameValue(v, EditValueField) OrElse (v IsNot Nothing AndAlso EditValueField IsNot Nothing AndAlso v.ToString() = EditValueField.ToString()) Then
                    found = i
                    Exit For
                End If
            Next
            If found <> _index Then
                _index = found
                SyncRadios()
            End If
        End Sub

        Private Sub SyncRadios()
            _syncing = True
            Try
                For i As Integer = 0 To _radios.Count - 1
                    _radios(i).Checked = (i = _index)
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Function FocusTarget() As Control
            If _radios.Count = 0 Then Return Nothing
            Return _radios(Math.Max(_index, 0))
        End Function

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If _panel Is Nothing Then Return
            Dim items As RadioGroupItemCollection = Properties.Items
            If _radios.Count <> items.Count Then
                For Each r As RadioButton In _radios
                    _panel.Controls.Remove(r)
                    r.Dispose()
                Next
                _radios.Clear()
                For i As Integer = 0 To items.Count - 1
                    Dim r As New RadioButton With {.AutoSize = False, .Tag = i}
                    AddHandler r.CheckedChanged, AddressOf RadioChanged
                    _radios.Add(r)
                    _panel.Controls.Add(r)
                Next
                If _index >= items.Count Then _index = -1
                SyncRadios()
            End If
            For i As Integer = 0 To _radios.Count - 1
                _radios(i).Text = items(i).Description
                _radios(i).AutoCheck = Not Properties.ReadOnly
            Next
            LayoutRadios()
        End Sub

        Private Sub RadioChanged(sender As Object, e As EventArgs)
            Dim r As RadioButton = DirectCast(sender, RadioButton)
            If _syncing OrElse Not r.Checked Then Return
            SelectIndex(CInt(r.Tag))
        End Sub

        Private Sub LayoutRadios()
            If _radios.Count = 0 Then Return
            Dim w As Integer = Math.Max(1, _panel.ClientSize.Width \ _radios.Count)
            For i As Integer = 0 To _radios.Count - 1
                _radios(i).SetBounds(i * w, 0, w, _panel.ClientSize.Height)
            Next
        End Sub
    End Class

    ''' <summary>Shows EditValue (an Image, or the bytes of an image file) in a WinForms PictureBox.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _picture As PictureBox

        Public Sub New()
            _picture = New PictureBox()
            AttachInner(_picture)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Protected Overrides Sub ShowEditValue()
            Dim img As Image = TryCast(EditValueField, Image)
            Dim bytes As Byte() = TryCast(EditValueField, Byte())
            If img Is Nothing AndAlso bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                Try
                    img = Image.FromStream(New MemoryStream(bytes))
                Catch ex As ArgumentException
                    img = Nothing
                End Try
            End If
            _picture.Image = img
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If _picture Is Nothing Then Return
            _picture.SizeMode = If(Properties.SizeMode = PictureSizeMode.Zoom, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.Normal)
            _picture.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, BorderStyle.None, BorderStyle.FixedSingle)
        End Sub
    End Class

    ''' <summary>A WinForms ProgressBar; Position is kept within 0..100.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit

        Private ReadOnly _bar As ProgressBar

        Public Sub New()
            ' The bounds are fixed at 0 and 100 because this stub's properties object is a plain
            ' RepositoryItem. The DevExpress progress bar takes its Minimum and Maximum from its
            ' own properties.
            _bar = New ProgressBar With {.Minimum = 0, .Maximum = 100}
            AttachInner(_bar)
            EditValueField = 0
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItem()
        End Function

        Public Property Position As Integer
            Get
                Return Clamp(EditValueField)
            End Get
            Set(value As Integer)
                EditValue = Clamp(value)
            End Set
        End Property

        Public Sub Increment(value As Integer)
            Position = Position + value
        End Sub

        Private Function Clamp(v As Object) As Integer
            Dim n As Integer = 0
            If v IsNot Nothing AndAlso v IsNot DBNull.Value Then n = CInt(v)
            Return Math.Max(0, Math.Min(100, n))
        End Function

        Protected Overrides Sub ShowEditValue()
            _bar.Value = Clamp(EditValueField)
        End Sub
    End Class

    ''' <summary>The drop-down list of ComboBoxEdit and LookUpEdit: a ListBox in a ToolStripDropDown.</summary>
    Friend NotInheritable Class PopupList
        Private Sub New()
        End Sub

        Public Shared Sub Show(owner As Control, lines As IList(Of String), selected As Integer, width As Integer, pick As Action(Of Integer))
            Dim list As New ListBox With {.IntegralHeight = False, .BorderStyle = BorderStyle.FixedSingle}
            For Each l As String In lines
                list.Items.Add(l)
            Next
            list.Width = Math.Max(owner.Width, width)
            list.Height = Math.Min(Math.Max(lines.Count, 1), 12) * list.ItemHeight + 6
            If selected >= 0 AndAlso selected < lines.Count Then list.SelectedIndex = selected
            Dim host As New ToolStripControlHost(list) With {.AutoSize = False, .Size = list.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim drop As New ToolStripDropDown With {.Padding = Padding.Empty, .AutoClose = True}
            drop.Items.Add(host)
            Dim done As Boolean = False
            Dim choose As Action =
                Sub()
                    If done OrElse list.SelectedIndex < 0 Then Return
                    done = True
                    Dim i As Integer = list.SelectedIndex
                    drop.Close()
                    pick(i)
                End Sub
            AddHandler list.MouseClick, Sub(s, e) choose()
            AddHandler list.KeyDown,
                Sub(s, e)
                    If e.KeyCode = Keys.Enter Then choose() : e.Handled = True
                    If e.KeyCode = Keys.Escape Then drop.Close() : e.Handled = True
                End Sub
            drop.Show(owner, New Point(0, owner.Height))
            list.Focus()
        End Sub
    End Class

End Namespace
