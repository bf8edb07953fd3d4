Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one UI thread for the tests, and answers the message boxes and
''' dialogs they show, keeping the text of each message box so a test can read what the program said.
''' </summary>
Public Module Ui
    Private host As Control
    Private culture As Globalization.CultureInfo
    Private ReadOnly ready As New ManualResetEvent(False)
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Said As New List(Of String)
    ''' <summary>The answer to the next message box that offers a choice; Nothing answers Yes or OK.</summary>
    Public Answer As DialogResult? = Nothing

    Private Sub Start()
        If host IsNot Nothing Then Return
        Dim t As New Thread(
            Sub()
                host = New Control()
                host.CreateControl()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf Answer_Tick
                timer.Start()
                ready.Set()
                Application.Run()
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fields = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
                Said.Add(CStr(fields.First(Function(x) x.Name = "msgbox_text").GetValue(f)))
                Dim buttons = CType(fields.First(Function(x) x.FieldType Is GetType(MessageBoxButtons)).GetValue(f), MessageBoxButtons)
                If buttons = MessageBoxButtons.OK Then
                    f.DialogResult = DialogResult.OK
                Else
                    f.DialogResult = If(Answer, If(buttons >= MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK))
                    Answer = Nothing
                End If
                Return
            End If
            Dim i = handlers.FindIndex(Function(h) h.Key.IsInstanceOfType(f))
            If i >= 0 Then
                Dim handler = handlers(i).Value
                handlers.RemoveAt(i)
                ' The action runs after this tick, so it may show message boxes of its own.
                f.BeginInvoke(New MethodInvoker(Sub() handler(f)))
                Return
            End If
        Next
    End Sub

    ''' <summary>Runs the action on the UI thread and waits for it; message boxes are answered meanwhile.</summary>
    Public Sub Run(action As Action)
        Start()
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(
            Sub()
                ' Invoke runs each action with the caller's culture and restores it afterwards, so
                ' the culture the program sets (MainMenu.Load: en-US) is carried from one action
                ' to the next, as it stays on the program's own UI thread.
                If culture IsNot Nothing Then Thread.CurrentThread.CurrentCulture = culture
                Try
                    action()
                    culture = Thread.CurrentThread.CurrentCulture
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>The next form of type T that shows (a modal dialog too) is handed to the action.</summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Run(Sub() handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) action(CType(f, T)))))
    End Sub

    ''' <summary>The open form of type T that was shown last, or Nothing.</summary>
    Public Function Find(Of T As Form)() As T
        Return Run(Function() Application.OpenForms.OfType(Of T)().LastOrDefault())
    End Function

    ''' <summary>The last message box text.</summary>
    Public Function LastSaid() As String
        Return Run(Function() If(Said.Count = 0, Nothing, Said(Said.Count - 1)))
    End Function

    ''' <summary>Runs the action and returns the texts of the message boxes it showed, joined with " | ".</summary>
    Public Function SaidDuring(action As Action) As String
        Dim before = Run(Function() Said.Count)
        Run(action)
        Return Run(Function() String.Join(" | ", Said.Skip(before)))
    End Function
End Module
