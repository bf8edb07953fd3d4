' Stand-in for DevExpress WinForms (DevExpress.Utils and DevExpress.LookAndFeel), which can't be had here.
' Appearance settings are kept and applied to the WinForms controls the editors are built on; skins are ignored.

Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum FormatType
        None
    End Enum

    Public Enum DefaultBoolean
        [True]
    End Enum

    ''' <summary>Display format of a value (grid columns): FormatString is a .NET format string.</summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private _h As HorzAlignment = HorzAlignment.Default
        Friend Owner As AppearanceObject

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value
                If Owner IsNot Nothing Then Owner.RaiseChanged()
            End Set
        End Property
    End Class

    ''' <summary>Font and colours of a part of a control. The owner applies them when they change.</summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _fore As Color = Color.Empty
        Private _back As Color = Color.Empty
        Private ReadOnly _options As New AppearanceOptions
        Private ReadOnly _text As New TextOptions

        Friend Event Changed As EventHandler

        Public Sub New()
            _text.Owner = Me
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                RaiseChanged()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                RaiseChanged()
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _text
            End Get
        End Property

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Puts the font and colours that were set on a WinForms control (a colour the control can't take is skipped).</summary>
        Friend Sub ApplyTo(ctl As Control)
            If ctl Is Nothing Then Return
            If _font IsNot Nothing Then ctl.Font = _font
            If Not _fore.IsEmpty Then ctl.ForeColor = _fore
            If Not _back.IsEmpty Then
                Try
                    ctl.BackColor = _back
                Catch ex As ArgumentException
                End Try
            End If
        End Sub

        Friend Function ContentAlignment(defaultValue As System.Drawing.ContentAlignment) As System.Drawing.ContentAlignment
            Select Case _text.HAlignment
                Case HorzAlignment.Near : Return System.Drawing.ContentAlignment.MiddleLeft
                Case HorzAlignment.Center : Return System.Drawing.ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return System.Drawing.ContentAlignment.MiddleRight
                Case Else : Return defaultValue
            End Select
        End Function
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
    End Class

    ''' <summary>Application-wide look and feel: kept, not drawn.</summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Private ReadOnly _lookAndFeel As New UserLookAndFeel

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property
    End Class

End Namespace
