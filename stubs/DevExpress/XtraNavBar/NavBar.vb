' Stand-in for DevExpress WinForms (XtraNavBar), which can't be had here.
' A NavBarControl is a scrolling WinForms panel: for each group a header Label, then one LinkLabel per item link.
' A click on an enabled, visible item's LinkLabel raises the item's LinkClicked.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar

    Public Enum NavBarDragDrop
        [Default] = 0
    End Enum

    ''' <summary>
    ''' Only the Font of GroupHeader and Item is read, when labels are built; ItemHotTracked,
    ''' ItemPressed and NavigationPaneHeader are kept but never applied, whereas DevExpress paints
    ''' with all of its appearances.
    ''' </summary>
    Public Class NavBarAppearances
        Public ReadOnly Property GroupHeader As New AppearanceObject
        Public ReadOnly Property Item As New AppearanceObject
        Public ReadOnly Property ItemHotTracked As New AppearanceObject
        Public ReadOnly Property ItemPressed As New AppearanceObject
        Public ReadOnly Property NavigationPaneHeader As New AppearanceObject
    End Class

    ''' <summary>
    ''' Carries no data here, unlike DevExpress, whose link event arguments expose the clicked link.
    ''' </summary>
    Public Class NavBarLinkEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    ''' <summary>A menu entry. Its links (in groups) follow Caption, Enabled and Visible at once.</summary>
    Public Class NavBarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private ReadOnly _appearance As New AppearanceObject
        Friend ReadOnly Links As New List(Of NavBarItemLink)

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Refresh()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Refresh()
            End Set
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Private Sub Refresh()
            For Each l As NavBarItemLink In Links
                l.UpdateLabel()
            Next
        End Sub

        Friend Sub RaiseLinkClicked()
            If Not _enabled OrElse Not _visible Then Return
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs())
        End Sub
    End Class

    ''' <summary>An item placed in a group; shown as a WinForms LinkLabel (Tag = this link).</summary>
    Public Class NavBarItemLink
        Private ReadOnly _item As NavBarItem
        Friend Label As LinkLabel

        Public Sub New(item As NavBarItem)
            _item = item
            If item IsNot Nothing Then item.Links.Add(Me)
        End Sub

        Public ReadOnly Property Item As NavBarItem
            Get
                Return _item
            End Get
        End Property

        Friend Function CreateLabel(font As Font) As LinkLabel
            Label = New LinkLabel With {.AutoSize = True, .Tag = Me, .Margin = New Padding(14, 2, 3, 2),
                                        .LinkBehavior = LinkBehavior.HoverUnderline}
            If _item IsNot Nothing AndAlso _item.Appearance.Font IsNot Nothing Then
                Label.Font = _item.Appearance.Font
            ElseIf font IsNot Nothing Then
                Label.Font = font
            End If
            AddHandler Label.LinkClicked, Sub(s, e) If _item IsNot Nothing Then _item.RaiseLinkClicked()
            UpdateLabel()
            Return Label
        End Function

        Friend Sub UpdateLabel()
            If Label Is Nothing OrElse _item Is Nothing Then Return
            Label.Text = _item.Caption
            Label.Enabled = _item.Enabled
            Label.Visible = _item.Visible
        End Sub
    End Class

    Public Class NavLinkCollection
        Inherits Collection(Of NavBarItemLink)

        Friend Owner As NavBarGroup

        Public Sub AddRange(links As NavBarItemLink())
            For Each l As NavBarItemLink In links
                MyBase.InsertItem(Count, l)
            Next
            Owner.Changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            Owner.Changed()
        End Sub
    End Class

    ''' <summary>A group: a caption and its item links in order.</summary>
    Public Class NavBarGroup
        Inherits Component

        Private _caption As String = ""
        Private ReadOnly _links As New NavLinkCollection
        Friend NavBar As NavBarControl
        Friend Header As Label

        Public Sub New()
            _links.Owner = Me
        End Sub

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If Header IsNot Nothing Then Header.Text = _caption
            End Set
        End Property

        ''' <summary>
        ''' Only stored here: a group set to False still shows all its links, whereas a collapsed
        ''' DevExpress group hides them.
        ''' </summary>
        Public Property Expanded As Boolean = True

        Public ReadOnly Property ItemLinks As NavLinkCollection
            Get
                Return _links
            End Get
        End Property

        Friend Sub Changed()
            If NavBar IsNot Nothing Then NavBar.Rebuild()
        End Sub
    End Class

    Public Class NavGroupCollection
        Inherits Collection(Of NavBarGroup)

        Friend Owner As NavBarControl

        Public Sub AddRange(groups As NavBarGroup())
            For Each g As NavBarGroup In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.NavBar = Owner
            Owner.Rebuild()
        End Sub
    End Class

    Public Class NavItemCollection
        Inherits Collection(Of NavBarItem)

        Public Sub AddRange(items As NavBarItem())
            For Each i As NavBarItem In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The menu: a WinForms panel listing, top to bottom, each group's header (a Label) and its links (LinkLabels,
    ''' Tag = the NavBarItemLink). Hidden items are not shown; disabled ones are shown greyed and ignore clicks.
    ''' </summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _groups As New NavGroupCollection
        Private ReadOnly _items As New NavItemCollection
        Private ReadOnly _appearance As New NavBarAppearances
        Private ReadOnly _flow As FlowLayoutPanel
        Private _initializing As Boolean

        Public Sub New()
            _groups.Owner = Me
            BorderStyle = BorderStyle.FixedSingle
            BackColor = SystemColors.Window
            AutoScroll = True
            _flow = New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False,
                                              .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                              .Location = New Point(0, 0), .Margin = Padding.Empty}
            Controls.Add(_flow)
        End Sub

        Public ReadOnly Property Groups As NavGroupCollection
            Get
                Return _groups
            End Get
        End Property

        Public ReadOnly Property Items As NavItemCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property Appearance As NavBarAppearances
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>
        ''' ActiveGroup and DragDropFlags are only stored and change nothing on screen here, unlike
        ''' DevExpress, which acts on both.
        ''' </summary>
        Public Property ActiveGroup As NavBarGroup
        Public Property DragDropFlags As NavBarDragDrop

        ''' <summary>Builds the headers and link labels again from Groups and their ItemLinks.</summary>
        Friend Sub Rebuild()
            If _initializing Then Return
            _flow.SuspendLayout()
            Dim old As New List(Of Control)
            For Each c As Control In _flow.Controls
                old.Add(c)
            Next
            _flow.Controls.Clear()
            For Each c As Control In old
                c.Dispose()
            Next
            For Each g As NavBarGroup In _groups
                g.Header = New Label With {.Text = g.Caption, .AutoSize = False, .Height = 22, .Margin = New Padding(0, 0, 0, 2),
                                           .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ControlDark,
                                           .ForeColor = SystemColors.ControlLightLight, .Tag = g}
                g.Header.Font = If(_appearance.GroupHeader.Font, New Font(Font, FontStyle.Bold))
                g.Header.Width = Math.Max(ClientSize.Width - 2, 50)
                _flow.Controls.Add(g.Header)
                For Each l As NavBarItemLink In g.ItemLinks
                    _flow.Controls.Add(l.CreateLabel(_appearance.Item.Font))
                Next
            Next
            _flow.ResumeLayout()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _flow Is Nothing Then Return
            For Each g As NavBarGroup In _groups
                If g.Header IsNot Nothing Then g.Header.Width = Math.Max(ClientSize.Width - 2, 50)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

End Namespace
