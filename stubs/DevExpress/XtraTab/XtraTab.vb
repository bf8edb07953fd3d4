' Stand-in for DevExpress WinForms (XtraTab), which can't be had here.
' Built on the WinForms TabControl and TabPage; the page captions are their Text.

Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Private ReadOnly _header As New AppearanceObject

        Public ReadOnly Property Header As AppearanceObject
            Get
                Return _header
            End Get
        End Property
    End Class

    ''' <summary>A WinForms TabPage.</summary>
    Public Class XtraTabPage
        Inherits TabPage
    End Class

    ''' <summary>
    ''' A WinForms TabControl. SelectedTabPage may be set before the page is added (the designer does so): it is
    ''' applied when the page arrives.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _appearancePage As New PageAppearance
        Private _pending As XtraTabPage

        Public ReadOnly Property AppearancePage As PageAppearance
            Get
                Return _appearancePage
            End Get
        End Property

        Public Property HeaderAutoFill As DefaultBoolean

        Public Property SelectedTabPage As XtraTabPage
            Get
                If _pending IsNot Nothing Then Return _pending
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then
                    _pending = value
                Else
                    _pending = Nothing
                    SelectedTab = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _pending IsNot Nothing AndAlso e.Control Is _pending Then
                Dim p As XtraTabPage = _pending
                _pending = Nothing
                SelectedTab = p
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _pending IsNot Nothing Then SelectedTabPage = _pending
        End Sub
    End Class

End Namespace
