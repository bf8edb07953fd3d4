<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub Start_ShowsLogin_RefusesEmptyUserAndWrongPassword_ThenMenuShowsUser()
        ' The refusal messages and login state come from values App recorded; afterwards the menu
        ' must be visible and label App.User.
        Dim m = App.Menu()
        Assert.Equal("กรุณากรอกชื่อผู้ใช้ ก่อนเข้าสู่ระบบ", App.EmptyUserSaid)
        Assert.Contains("Login failed for user 'hr'", App.WrongPasswordSaid)
        Assert.True(App.LoginStayedOpen)
        Assert.True(Run(Function() m.Visible))
        Assert.Equal(App.User, Run(Function() m.LblLoginUser.Text))
    End Sub
End Class
