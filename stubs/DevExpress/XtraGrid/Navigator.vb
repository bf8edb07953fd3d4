' Stands in for the DevExpress XtraGrid's embedded navigator (DevExpress.XtraEditors.ControlNavigator), built on WinForms
' buttons under the grid's DataGridView. Each NavigatorButton is a WinForms Button named after it ("Append", "Remove", ...)
' inside the ControlNavigator, shown when its Visible is True.

Namespace DevExpress.XtraEditors

    ''' <summary>A bar of buttons under a grid; Append and Remove add and delete its rows, the others are only shown.</summary>
    Public Class ControlNavigator
        Inherits Control

        Private ReadOnly _buttons As NavigatorButtons

        ''' <summary>The grid whose rows the buttons act on (the GridControl that embeds this navigator).</summary>
        Friend Owner As Global.DevExpress.XtraGrid.GridControl

        Public Sub New()
            _buttons = New NavigatorButtons(Me)
            Height = 24
        End Sub

        Public ReadOnly Property Buttons As NavigatorButtons
            Get
                Return _buttons
            End Get
        End Property

        Friend Sub OnButtonClick(button As NavigatorButton)
            If Owner IsNot Nothing Then Owner.NavigatorClick(button.Kind)
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _buttons Is Nothing Then Return
            Dim x As Integer = 1
            For Each b As NavigatorButton In _buttons.All
                If b.Visible Then
                    b.Button.SetBounds(x, 1, b.Button.Width, Math.Max(10, Height - 2))
                    x += b.Button.Width + 1
                End If
            Next
        End Sub
    End Class

    ''' <summary>One button of a navigator. Visible = False hides it.</summary>
    Public Class NavigatorButton
        Private ReadOnly _navigator As ControlNavigator
        Private _visible As Boolean = True

        Friend ReadOnly Kind As String
        Friend ReadOnly Button As Button

        Friend Sub New(navigator As ControlNavigator, kind As String, glyph As String)
            _navigator = navigator
            Me.Kind = kind
            Button = New Button With {.Name = kind, .Text = glyph, .TabStop = False, .Width = 26,
                                      .FlatStyle = FlatStyle.System, .AccessibleName = kind}
            AddHandler Button.Click, Sub(s, e) _navigator.OnButtonClick(Me)
            navigator.Controls.Add(Button)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Button.Visible = value
                _navigator.PerformLayout()
            End Set
        End Property
    End Class

    ''' <summary>The buttons of a navigator, in the order they are shown.</summary>
    Public Class NavigatorButtons
        Private ReadOnly _all As New List(Of NavigatorButton)

        Friend Sub New(navigator As ControlNavigator)
            First = Make(navigator, "First", "|<")
            PrevPage = Make(navigator, "PrevPage", "<<")
            Prev = Make(navigator, "Prev", "<")
            [Next] = Make(navigator, "Next", ">")
            NextPage = Make(navigator, "NextPage", ">>")
            Last = Make(navigator, "Last", ">|")
            Append = Make(navigator, "Append", "+")
            Remove = Make(navigator, "Remove", "-")
            Edit = Make(navigator, "Edit", "E")
            EndEdit = Make(navigator, "EndEdit", "OK")
            CancelEdit = Make(navigator, "CancelEdit", "X")
        End Sub

        Private Function Make(navigator As ControlNavigator, kind As String, glyph As String) As NavigatorButton
            Dim b As New NavigatorButton(navigator, kind, glyph)
            _all.Add(b)
            Return b
        End Function

        Friend ReadOnly Property All As List(Of NavigatorButton)
            Get
                Return _all
            End Get
        End Property

        Public ReadOnly Property First As NavigatorButton
        Public ReadOnly Property PrevPage As NavigatorButton
        Public ReadOnly Property Prev As NavigatorButton
        Public ReadOnly Property [Next] As NavigatorButton
        Public ReadOnly Property NextPage As NavigatorButton
        Public ReadOnly Property Last As NavigatorButton
        ''' <summary>Adds a new row to the bound table and focuses it.</summary>
        Public ReadOnly Property Append As NavigatorButton
        ''' <summary>Deletes the focused row (DataRow.Delete).</summary>
        Public ReadOnly Property Remove As NavigatorButton
        Public ReadOnly Property Edit As NavigatorButton
        Public ReadOnly Property EndEdit As NavigatorButton
        Public ReadOnly Property CancelEdit As NavigatorButton
    End Class

End Namespace
