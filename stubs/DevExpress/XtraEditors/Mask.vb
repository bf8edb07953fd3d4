' Stand-in for DevExpress WinForms (XtraEditors: DevExpress.XtraEditors.Mask), which can't be had here.
' A mask only limits what the user can type into a WinForms TextBox; it never changes the text (no separators, no placeholders).

Imports System.Text.RegularExpressions

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>
    ''' Only None, Numeric and RegEx are offered here, while DevExpress's MaskType also has further
    ''' kinds such as DateTime and Simple, which this stub cannot express.
    ''' </summary>
    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

    Public Class MaskProperties
        Private _type As MaskType = MaskType.None
        Private _mask As String = ""
        Private _regex As RegexPrefix

        Public Property MaskType As MaskType
            Get
                Return _type
            End Get
            Set(value As MaskType)
                _type = value
                _regex = Nothing
            End Set
        End Property

        Public Property EditMask As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = If(value, "")
                _regex = Nothing
            End Set
        End Property

        ''' <summary>
        ''' The flag is stored but never read, so no placeholders appear whatever its value, unlike
        ''' DevExpress, which displays placeholders for a RegEx mask when this is True.
        ''' </summary>
        Public Property ShowPlaceHolders As Boolean = True

        ''' <summary>True when text is empty, complete or can still be completed by typing more.</summary>
        Friend Function IsViable(text As String) As Boolean
            If text = "" Then Return True
            Select Case _type
                Case MaskType.Numeric
                    Return Regex.IsMatch(text, NumericPattern())
                Case MaskType.RegEx
                    If _mask = "" Then Return True
                    Return Engine().Viable(text)
                Case Else
                    Return True
            End Select
        End Function

        ''' <summary>
        ''' Keyboard filter for any TextBox (editors, grid cells): call it from KeyPress. Refuses a key that would make the
        ''' text impossible; for a RegEx mask it inserts a forced literal (the "/" of a date) when that makes the key fit.
        ''' </summary>
        Friend Sub FilterKeyPress(tb As TextBoxBase, e As KeyPressEventArgs)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse tb.ReadOnly Then Return
            If _type <> MaskType.Numeric AndAlso _type <> MaskType.RegEx Then Return
            Dim text As String = tb.Text
            Dim start As Integer = Math.Min(tb.SelectionStart, text.Length)
            Dim len As Integer = Math.Min(tb.SelectionLength, text.Length - start)
            Dim candidate As String = text.Remove(start, len).Insert(start, e.KeyChar.ToString())
            If IsViable(candidate) Then Return
            e.Handled = True
            If _type = MaskType.Numeric OrElse start + len <> text.Length OrElse _mask = "" Then Return
            Dim head As String = text.Substring(0, start)
            For i As Integer = 1 To 4
                Dim forced As Char? = Engine().ForcedNext(head)
                If Not forced.HasValue Then Return
                head &= forced.Value
                If Engine().Viable(head & e.KeyChar) Then
                    tb.Text = head & e.KeyChar
                    tb.SelectionStart = tb.Text.Length
                    Return
                End If
            Next
        End Sub

        ''' <summary>
        ''' Each format letter other than "d" becomes an optional minus, digits and up to N fraction
        ''' digits after a "." (N defaults to 2). For example, "n2" and "c2" both accept "-1234.5".
        ''' DevExpress instead formats the text for the numeric format string, adding group
        ''' separators, a currency symbol for "c" and the culture's decimal separator.
        ''' </summary>
        Private Function NumericPattern() As String
            Dim m As String = _mask.Trim().ToLowerInvariant()
            Dim digits As Integer = 2
            If m.StartsWith("d") Then digits = 0
            If m.Length > 1 Then
                Dim n As Integer
                If Integer.TryParse(m.Substring(1).Split("."c)(0), n) Then digits = n
            End If
            If digits = 0 Then Return "^-?\d*$"
            Return "^-?\d*(\.\d{0," & digits & "})?$"
        End Function

        Private Function Engine() As RegexPrefix
            If _regex Is Nothing Then _regex = New RegexPrefix(_mask)
            Return _regex
        End Function
    End Class

    ''' <summary>
    ''' A small regular expression automaton (groups, |, [classes], \d \w \s, ., ?, *, +, {n,m}) that can tell whether a
    ''' text is a prefix of some match, which .NET's Regex can't.
    ''' </summary>
    Friend Class RegexPrefix

        Private Class Node
            Public ReadOnly Eps As New List(Of Node)
            Public Test As Func(Of Char, Boolean)
            Public Literal As Char?
            Public [Next] As Node
        End Class

        Private Structure Frag
            Public Start As Node
            Public [End] As Node
        End Structure

        Private ReadOnly _p As String
        Private _i As Integer
        Private ReadOnly _start As Node
        Private ReadOnly _accept As Node

        Public Sub New(pattern As String)
            _p = pattern
            Dim f As Frag
            Try
                f = ParseAlt()
            Catch ex As Exception
                f = Empty()
                f.Start.Test = Function(c) True
                f.Start.Next = f.Start
            End Try
            _start = f.Start
            _accept = f.End
        End Sub

        Public Function Viable(text As String) As Boolean
            Return Run(text).Count > 0
        End Function

        ''' <summary>The one character that must come next after text, if there is exactly one and text is not complete.</summary>
        Public Function ForcedNext(text As String) As Char?
            Dim states As HashSet(Of Node) = Run(text)
            If states.Count = 0 OrElse states.Contains(_accept) Then Return Nothing
            Dim result As Char? = Nothing
            For Each n As Node In states
                If n.Test Is Nothing Then Continue For
                If Not n.Literal.HasValue Then Return Nothing
                If result.HasValue AndAlso result.Value <> n.Literal.Value Then Return Nothing
                result = n.Literal
            Next
            Return result
        End Function

        Private Function Run(text As String) As HashSet(Of Node)
            Dim cur As New HashSet(Of Node)
            Close(_start, cur)
            For Each c As Char In text
                Dim nxt As New HashSet(Of Node)
                For Each n As Node In cur
                    If n.Test IsNot Nothing AndAlso n.Test(c) Then Close(n.Next, nxt)
                Next
                cur = nxt
                If cur.Count = 0 Then Exit For
            Next
            Return cur
        End Function

        Private Shared Sub Close(n As Node, into As HashSet(Of Node))
            If n Is Nothing OrElse Not into.Add(n) Then Return
            For Each e As Node In n.Eps
                Close(e, into)
            Next
        End Sub

        Private Shared Function Empty() As Frag
            Dim s As New Node, e As New Node
            s.Eps.Add(e)
            Return New Frag With {.Start = s, .End = e}
        End Function

        Private Function More() As Boolean
            Return _i < _p.Length
        End Function

        Private Function ParseAlt() As Frag
            Dim f As Frag = ParseSeq()
            While More() AndAlso _p(_i) = "|"c
                _i += 1
                Dim g As Frag = ParseSeq()
                Dim s As New Node, e As New Node
                s.Eps.Add(f.Start) : s.Eps.Add(g.Start)
                f.End.Eps.Add(e) : g.End.Eps.Add(e)
                f = New Frag With {.Start = s, .End = e}
            End While
            Return f
        End Function

        Private Function ParseSeq() As Frag
            Dim f As Frag = Empty()
            While More() AndAlso _p(_i) <> "|"c AndAlso _p(_i) <> ")"c
                Dim g As Frag = ParseRepeat()
                f.End.Eps.Add(g.Start)
                f.End = g.End
            End While
            Return f
        End Function

        Private Function ParseRepeat() As Frag
            Dim atomAt As Integer = _i
            Dim f As Frag = ParseAtom()
            If Not More() Then Return f
            Dim min As Integer, max As Integer
            Select Case _p(_i)
                Case "*"c : min = 0 : max = -1 : _i += 1
                Case "+"c : min = 1 : max = -1 : _i += 1
                Case "?"c : min = 0 : max = 1 : _i += 1
                Case "{"c
                    Dim close As Integer = _p.IndexOf("}"c, _i)
                    Dim parts As String() = _p.Substring(_i + 1, close - _i - 1).Split(","c)
                    min = Integer.Parse(parts(0))
                    max = If(parts.Length = 1, min, If(parts(1).Trim() = "", -1, Integer.Parse(parts(1))))
                    _i = close + 1
                Case Else
                    Return f
            End Select
            If More() AndAlso _p(_i) = "?"c Then _i += 1
            Dim after As Integer = _i
            Dim copies As New List(Of Frag) From {f}
            Dim needed As Integer = If(max < 0, Math.Max(min, 1), max)
            While copies.Count < needed
                _i = atomAt
                copies.Add(ParseAtom())
            End While
            _i = after
            Dim result As Frag = Empty()
            For k As Integer = 0 To copies.Count - 1
                Dim c As Frag = copies(k)
                result.End.Eps.Add(c.Start)
                If k >= min Then result.End.Eps.Add(c.End)
                If max < 0 AndAlso k = copies.Count - 1 Then c.End.Eps.Add(c.Start)
                result.End = c.End
            Next
            Return result
        End Function

        Private Function ParseAtom() As Frag
            Dim c As Char = _p(_i)
            _i += 1
            Select Case c
                Case "("c
                    If More() AndAlso _p(_i) = "?"c Then _i += 2
                    Dim f As Frag = ParseAlt()
                    If More() AndAlso _p(_i) = ")"c Then _i += 1
                    Return f
                Case "["c
                    Return CharFrag(ParseClass(), Nothing)
                Case "."c
                    Return CharFrag(Function(x) True, Nothing)
                Case "^"c, "$"c
                    Return Empty()
                Case "\"c
                    Dim e As Char = _p(_i)
                    _i += 1
                    Dim t As Func(Of Char, Boolean) = EscapeClass(e)
                    If t IsNot Nothing Then Return CharFrag(t, Nothing)
                    Return CharFrag(Function(x) x = e, e)
                Case Else
                    Return CharFrag(Function(x) x = c, c)
            End Select
        End Function

        Private Shared Function EscapeClass(e As Char) As Func(Of Char, Boolean)
            Select Case e
                Case "d"c : Return Function(x) Char.IsDigit(x)
                Case "D"c : Return Function(x) Not Char.IsDigit(x)
                Case "w"c : Return Function(x) Char.IsLetterOrDigit(x) OrElse x = "_"c
                Case "W"c : Return Function(x) Not (Char.IsLetterOrDigit(x) OrElse x = "_"c)
                Case "s"c : Return Function(x) Char.IsWhiteSpace(x)
                Case "S"c : Return Function(x) Not Char.IsWhiteSpace(x)
                Case Else : Return Nothing
            End Select
        End Function

        Private Function ParseClass() As Func(Of Char, Boolean)
            Dim negate As Boolean = More() AndAlso _p(_i) = "^"c
            If negate Then _i += 1
            Dim tests As New List(Of Func(Of Char, Boolean))
            Dim first As Boolean = True
            While More() AndAlso (_p(_i) <> "]"c OrElse first)
                first = False
                Dim c As Char = _p(_i)
                _i += 1
                If c = "\"c Then
                    Dim e As Char = _p(_i)
                    _i += 1
                    Dim t As Func(Of Char, Boolean) = EscapeClass(e)
                    If t IsNot Nothing Then tests.Add(t) : Continue While
                    c = e
                End If
                If _i + 1 < _p.Length AndAlso _p(_i) = "-"c AndAlso _p(_i + 1) <> "]"c Then
                    Dim hi As Char = _p(_i + 1)
                    _i += 2
                    Dim lo As Char = c
                    tests.Add(Function(x) x >= lo AndAlso x <= hi)
                Else
                    Dim one As Char = c
                    tests.Add(Function(x) x = one)
                End If
            End While
            _i += 1
            Return Function(x)
                       Dim hit As Boolean = False
                       For Each t As Func(Of Char, Boolean) In tests
                           If t(x) Then hit = True : Exit For
                       Next
                       Return hit Xor negate
                   End Function
        End Function

        Private Shared Function CharFrag(test As Func(Of Char, Boolean), literal As Char?) As Frag
            Dim s As New Node, e As New Node
            s.Test = test
            s.Literal = literal
            s.Next = e
            Return New Frag With {.Start = s, .End = e}
        End Function
    End Class

End Namespace
