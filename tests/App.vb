Imports System.Reflection
Imports DevExpress.XtraNavBar

''' <summary>
''' Starts the program once, as a user does (MainMenu and its login dialog), and opens its screens
''' through the menu's links. The login first tries an empty user name and a wrong password, and
''' keeps what the dialog said, so the start test can check the refusals.
''' </summary>
Public Module App
    Public Const User As String = "hr"
    Public Const Password As String = "hr1234"
    Public EmptyUserSaid, WrongPasswordSaid As String
    Public LoginStayedOpen As Boolean
    Private started As MainMenu

    Public Function Menu() As MainMenu
        If started IsNot Nothing Then Return started
        WhenShown(Of LoginForm)(
            Sub(f)
                f.BtnOK.PerformClick()
                EmptyUserSaid = LastSaid()
                f.TbxUserName.Text = User
                f.TbxPassword.Text = "not-" & Password
                f.BtnOK.PerformClick()
                WrongPasswordSaid = LastSaid()
                LoginStayedOpen = f.Visible
                f.TbxPassword.Text = Password
                f.BtnOK.PerformClick()
            End Sub)
        started = Run(Function()
                          BrimeLia.My.MyProject.Forms.MainMenu.Show()
                          Return BrimeLia.My.MyProject.Forms.MainMenu
                      End Function)
        Return started
    End Function

    ''' <summary>Clicks the menu link of the item, as a user does, and returns the form it opened.</summary>
    Public Function Open(Of T As Form)(item As Func(Of MainMenu, NavBarItem)) As T
        Dim m = Menu()
        Run(Sub()
                Dim target = item(m)
                Dim label = AllControls(m).OfType(Of LinkLabel)().First(
                    Function(l) TypeOf l.Tag Is NavBarItemLink AndAlso CType(l.Tag, NavBarItemLink).Item Is target)
                GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).
                    Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0))})
            End Sub)
        Return Find(Of T)()
    End Function

    ''' <summary>Runs MainMenu's own link handler of the item (a hidden item has no link to click) and returns the form it opened.</summary>
    Public Function OpenHidden(Of T As Form)(item As Func(Of MainMenu, NavBarItem)) As T
        Dim m = Menu()
        Run(Sub()
                Dim nav = item(m)
                GetType(MainMenu).GetMethod(nav.Name & "_LinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).
                    Invoke(m, {nav, Nothing})
            End Sub)
        Return Find(Of T)()
    End Function

    ''' <summary>Calls a control's protected On... method (Leave, KeyDown), as the user's action raises it.</summary>
    Public Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>Types the code in a search box and presses Enter, as a user looks a code up.</summary>
    Public Sub EnterCode(box As TextBoxSearchPFRF, code As String)
        box.Text = code
        Raise(box.PopUpTextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Types text into a cell of the grid as a user does (a lookup cell takes the shown name) and commits it.</summary>
    Public Sub EditCell(grid As DevExpress.XtraGrid.GridControl, row As Integer, field As String, text As String)
        Run(Sub()
                Dim dgv = AllControls(grid).OfType(Of DataGridView)().First()
                Dim col = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = field)
                dgv.CurrentCell = dgv.Rows(row).Cells(col.Index)
                dgv.BeginEdit(True)
                dgv.EditingControl.Text = text
                dgv.EndEdit()
            End Sub)
    End Sub

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Runs a query through the program's connection (after the login); the first value of the first row.</summary>
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Menu()
        Using conn As New SqlConnection(BrimeLia.Configuration.GetSqlConnString())
            conn.Open()
            Dim cmd = conn.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
