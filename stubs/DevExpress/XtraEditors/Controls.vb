' Stand-in for DevExpress WinForms (XtraEditors: DevExpress.XtraEditors.Controls), which can't be had here.
' The enums, editor buttons, item collections and event arguments the editors (built on WinForms controls) use.

Imports System.Collections.ObjectModel

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>
    ''' Each enum in this stub declares only a few of the members that the DevExpress enum of the
    ''' same name has, so code naming any other member does not compile against it.
    ''' </summary>
    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Ellipsis
        Combo
    End Enum

    Public Enum SearchMode
        AutoComplete
    End Enum

    Public Enum StyleIndeterminate
        Unchecked
    End Enum

    Public Enum PictureSizeMode
        Clip
        Zoom
    End Enum

    ''' <summary>A button of a ButtonEdit (or of a lookup/combo): the same instance is passed to ButtonClick.</summary>
    Public Class EditorButton
        ''' <summary>
        ''' Only the kind is kept. The DevExpress button also carries caption, width, enabled and
        ''' visible settings, which have no counterpart in this stub.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines

        Friend Function DisplayText() As String
            Return If(Kind = ButtonPredefines.Combo, "▼", "...")
        End Function
    End Class

    ''' <summary>Buttons of a ButtonEdit. Holds one default button until buttons are added (the first add replaces it).</summary>
    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        Friend HoldsDefault As Boolean
        Friend Event Changed As EventHandler

        Public Sub AddRange(buttons As EditorButton())
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            If HoldsDefault Then
                HoldsDefault = False
                MyBase.ClearItems()
                index = 0
            End If
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            HoldsDefault = False
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            HoldsDefault = False
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Private ReadOnly _button As EditorButton

        Public Sub New(button As EditorButton)
            _button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
            Get
                Return _button
            End Get
        End Property
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>Arguments of a grid's ValidatingEditor: the value may be replaced, or refused with Valid = False.</summary>
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

    ''' <summary>A column of a lookup's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As DevExpress.Utils.FormatType,
                       formatString As String, visible As Boolean, alignment As DevExpress.Utils.HorzAlignment,
                       sortOrder As DevExpress.Data.ColumnSortOrder)
            ' The format type, format string, alignment and sort order are accepted and then
            ' dropped. DevExpress keeps them on the column, while this stub keeps only the field
            ' name, caption, width and visibility.
            Me.New(fieldName, caption, width)
            Me.Visible = visible
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)

        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c As LookUpColumnInfo In columns
                Add(c)
            Next
        End Sub
    End Class

    ''' <summary>An item of a RadioGroup: the value it stands for and the text shown.</summary>
    Public Class RadioGroupItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String = ""
    End Class

    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As RadioGroupItem())
            For Each i As RadioGroupItem In items
                MyBase.InsertItem(Count, i)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Items of a ComboBoxEdit's drop-down list.</summary>
    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)

        Public Sub AddRange(items As Object())
            For Each i As Object In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
