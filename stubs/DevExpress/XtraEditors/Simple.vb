' Stand-in for DevExpress WinForms (XtraEditors: labels, buttons, panels, list box), which can't be had here.
' Built directly on WinForms Label, Button, Panel and ListBox; GroupControl draws its Text as a caption.

Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    ''' <summary>A WinForms Label that sizes itself to its text.</summary>
    Public Class LabelControl
        Inherits Label

        Private ReadOnly _appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
            AddHandler _appearance.Changed,
                Sub(s, e)
                    _appearance.ApplyTo(Me)
                    TextAlign = _appearance.ContentAlignment(TextAlign)
                End Sub
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>A WinForms Button.</summary>
    Public Class SimpleButton
        Inherits Button

        Private ReadOnly _appearance As New AppearanceObject

        Public Sub New()
            AddHandler _appearance.Changed, Sub(s, e) _appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>
        ''' Mono's Button draws no text whose line is taller than its text area (Thai text in a 23-pixel
        ''' button), so such text is drawn here, unclipped.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If TextRenderer.MeasureText(e.Graphics, Text, Font).Height > ClientSize.Height - 8 Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoClipping)
            End If
        End Sub
    End Class

    ''' <summary>A WinForms Panel with a border.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel showing Text as a caption bar at its top (docked children start below it).</summary>
    Public Class GroupControl
        Inherits PanelControl

        Private ReadOnly _caption As New AppearanceObject
        Private _boldFont As Font

        Public Sub New()
            BorderStyle = BorderStyle.None
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            AddHandler _caption.Changed, Sub(s, e) UpdateCaption()
            UpdateCaption()
        End Sub

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return _caption
            End Get
        End Property

        Private Function CaptionFont() As Font
            If _caption.Font IsNot Nothing Then Return _caption.Font
            If _boldFont Is Nothing Then _boldFont = New Font(Font, FontStyle.Bold)
            Return _boldFont
        End Function

        Private Function CaptionHeight() As Integer
            Return CaptionFont().Height + 6
        End Function

        Private Sub UpdateCaption()
            Padding = New Padding(2, CaptionHeight() + 1, 2, 2)
            Invalidate()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _boldFont = Nothing
            UpdateCaption()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim h As Integer = CaptionHeight()
            Dim band As New Rectangle(0, 0, Width - 1, h)
            Using b As New SolidBrush(SystemColors.ControlDark)
                e.Graphics.FillRectangle(b, band)
            End Using
            Dim fore As Color = If(_caption.ForeColor.IsEmpty, SystemColors.ControlLightLight, _caption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont(), New Rectangle(6, 0, Width - 12, h), fore,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A WinForms ListBox.</summary>
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
