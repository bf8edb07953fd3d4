Imports EnterpriseDT.Net.Ftp

''' <summary>
''' TA05: the branch exchange of daily leave. The own branch is CS_BRANCH's row marked in
''' use ('0'); the files go through the FTP folder /httpdocs/CS_XML/PAYROLL. Codes X10*, dates 2061-2069.
''' </summary>
Public Class ExchangeTests
    ''' <summary>
    ''' Folder that Ftp moves into before each action; the export is expected to land here and
    ''' imports are read from here.
    ''' </summary>
    Private Const Folder As String = "/httpdocs/CS_XML/PAYROLL"

    ''' <summary>An employee of the branch with one daily leave row per date (OT1 = hours).</summary>
    Private Shared Sub Leave(pcode As String, branch As String, hours As Decimal, ParamArray dates() As String)
        App.Menu()
        ' Old rows for the code are removed first, leave rows before the employee, so a test can
        ' run again with the same code.
        Scalar("delete from CS_DAILY_DAYOFF where PCODE = @p0", pcode)
        Scalar("delete from CS_EMPLOYEE where PCODE = @p0", pcode)
        ' The name is set to the code. EMPLOYEE_BRANCH decides whose export picks the rows up:
        ' X10E2 of branch "1" is left out of branch "0"'s list.
        Scalar("insert into CS_EMPLOYEE (PCODE, PNAME, EMPLOYEE_BRANCH) values (@p0, @p0, @p1)", pcode, branch)
        For Each d In dates
            ' VACATION_MONTH and VACATION_YEAR are always 3 and 2061 whatever the date, yet
            ' exports of other periods still find their rows, so the screen selects by
            ' VACATION_DATE.
            Scalar("insert into CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_MONTH, VACATION_YEAR, GCODE, VACATION_TYPE1, " &
                   "VACATION_HOUR1, OT1, REM) values (@p0, @p1, 3, 2061, 'G1', 'A', 8, @p2, 'X10')", pcode, d, hours)
        Next
    End Sub

    Private Shared Function OT1(pcode As String, day As String) As String
        Dim v = Scalar("select OT1 from CS_DAILY_DAYOFF where PCODE = @p0 and VACATION_DATE = @p1", pcode, day)
        ' Returns the stored text, such as "3.00", or Nothing when that code has no row for that
        ' day.
        Return If(v Is Nothing, Nothing, CStr(v))
    End Function

    ''' <summary>
    ''' Each call opens its own connection and closes it in Finally, even when the action throws.
    ''' </summary>
    Private Shared Sub Ftp(action As Action(Of FTPConnection))
        Dim f = GlobalFunction.GetFTPConnection()
        f.Connect()
        Try
            f.ServerDirectory = Folder
            action(f)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>Exports the own branch's period of month/year, as a user does; returns the file name.</summary>
    Private Shared Function Export(f As TA05, month As String, year As String) As String
        Run(Sub()
                ' Tab first, then year, then month; the period's begin and end dates follow the
                ' month and year.
                f.XtraTabControl1.SelectedTabPage = f.XtraTabPage1
                f.TbxExYear.Text = year
                f.TbxExMonth.Text = month
                ' List fills DataTable1 and enables Export only when the period has rows.
                f.BtnList.PerformClick()
                f.BtnExport.PerformClick()
            End Sub)
        ' The file name is the period's begin date as yyyy-MM-dd plus "_0". Month 3 of 2061 gives
        ' begin 21/03/2061, hence CS_DAILY_DAYOFF_2061-03-21_0.XML.
        Return "CS_DAILY_DAYOFF_" & DateFunction.ThDate2DBDate(Run(Function() f.TbxExBDATE.Text)) & "_0.XML"
    End Function

    ''' <summary>Checks, then syncs, another branch's file of month/year.</summary>
    Private Shared Sub Import(f As TA05, branch As String, month As String, year As String)
        Run(Sub()
                f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
                f.CboBranch.Text = branch
                f.TbxImYear.Text = year
                f.TbxImMonth.Text = month
                ' Check looks for the chosen branch's file and enables Sync only if it is found;
                ' Sync then applies it.
                f.BtnCheck.PerformClick()
                f.BtnSync.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_ListsOwnBranchPeriod_AndUploadsTheFile()
        ' The period of month 3 runs 21/03 to 20/04, so X10E1's 2061-04-21 falls outside it and
        ' only two rows are listed.
        Leave("X10E1", "0", 2, "2061-03-21", "2061-04-20", "2061-04-21")
        Leave("X10E2", "1", 2, "2061-03-25")
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        Dim name = Export(f, "3", "2061")
        Assert.Equal({"X10E1 2061-03-21", "X10E1 2061-04-20"}, Run(Function() f.DataTable1.Rows.Cast(Of DataRow)().
            Select(Function(r) CStr(r("PCODE")) & " " & CDate(r("VACATION_DATE")).ToString("yyyy-MM-dd")).ToArray()))
        ' Export stays enabled after the export.
        Assert.True(Run(Function() f.BtnExport.Enabled))
        Assert.Equal("ส่งออกข้อมูลเรียบร้อยแล้ว", LastSaid())
        Assert.Equal("CS_DAILY_DAYOFF_2061-03-21_0.XML", name)
        Dim files As String() = Nothing
        ' The server's own listing must contain the uploaded name.
        Ftp(Sub(c) files = c.GetFiles())
        Assert.Contains(name, files)
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub Import_FindsAnotherBranchFile_AndSyncReplacesItsDays()
        ' All three days fall in month 5's period, 21/05 to 20/06/2062.
        Leave("X10I1", "0", 3, "2062-05-21", "2062-05-22", "2062-06-20")
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        Dim name = Export(f, "5", "2062")
        ' The own branch's file goes up again as branch 1's, and the local rows change meanwhile.
        Dim local = IO.Path.GetTempFileName()
        Ftp(Sub(c)
                c.DownloadFile(local, name)
                c.UploadFile(local, name.Replace("_0.XML", "_1.XML"))
            End Sub)
        ' After the copy, the local OT1 changes to 9 and one day is deleted. Only the import can
        ' bring back 3.00 and the missing day.
        Scalar("update CS_DAILY_DAYOFF set OT1 = 9 where PCODE = 'X10I1'")
        Scalar("delete from CS_DAILY_DAYOFF where PCODE = 'X10I1' and VACATION_DATE = '2062-05-22'")
        ' Cleared so that only Check's and Sync's messages are compared.
        Said.Clear()
        Import(f, "1", "5", "2062")
        Assert.Equal({"ตรวจสอบข้อมูลเรียบร้อย กด SYNC เพื่อดำเนินการขั้นต่อไป", "ดำเนินการเรียบร้อยแล้ว"}, Said.ToArray())
        ' Every day, the deleted one too, is back at 3.00: the sync replaced the rows with the
        ' file's.
        For Each d In {"2062-05-21", "2062-05-22", "2062-06-20"}
            Assert.Equal("3.00", OT1("X10I1", d))
        Next
        Assert.Equal(100, Run(Function() f.ProgressBarControl1.Position))
        Dim log = Run(Function() f.LbxLog.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToArray())
        ' Log lines carry text before the message, so only their endings are compared.
        Assert.Contains(log, Function(l) l.EndsWith("Downloaded Data file -> CS_DAILY_DAYOFF_2062-05-21_1.XML"))
        Assert.Contains(log, Function(l) l.EndsWith("All Sync Data Processes Completed."))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub GetData_FetchesTheBranchDaysFromPayroll_AndReplacesThem()
        ' Local branch "1" rows for 22 and 23 July with OT1 = 1, which the fetch should overwrite.
        Leave("X10G1", "1", 1, "2063-07-22", "2063-07-23")
        Scalar("delete from CS_PAYROLL_EVDANO.PR_DAILY_DAYOFF where PCODE like 'X10G%'")
        ' Payroll rows: three for branch "1", of which 24 July lies outside the chosen range, and
        ' one for branch "2".
        For Each row In {({"1", "X10G1", "2063-07-22", 4.5D}), ({"1", "X10G1", "2063-07-23", 5.5D}), ({"1", "X10G1", "2063-07-24", 7.5D}),
                         ({"2", "X10G2", "2063-07-22", 6.5D})}
            Scalar("insert into CS_PAYROLL_EVDANO.PR_DAILY_DAYOFF (BRANCH, PCODE, VACATION_DATE, VACATION_MONTH, VACATION_YEAR, OT1) " &
                   "values (@p0, @p1, @p2, 7, 2063, @p3)", row)
        Next
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        Run(Sub()
                f.XtraTabControl1.SelectedTabPage = f.XtraTabPage3
                f.CboGetBranch.Text = "1"
                f.TbxGetYear.Text = "2063"
                f.TbxGetMonth.Text = "7"
                ' The begin and end dates are typed after the month, so they override the
                ' 21st-to-20th period the month would give.
                f.TbxGetBDATE.Text = "22/07/2063"
                f.TbxGetEDATE.Text = "23/07/2063"
                f.BtnGetData.PerformClick()
            End Sub)
        Assert.Equal("ดำเนินการเรียบร้อยแล้ว", LastSaid())
        ' Only branch "1" days inside 22 to 23 July are taken: 4.50 and 5.50 replace 1. 24 July
        ' and branch "2"'s X10G2 are not created.
        Assert.Equal("4.50", OT1("X10G1", "2063-07-22"))
        Assert.Equal("5.50", OT1("X10G1", "2063-07-23"))
        Assert.Null(OT1("X10G1", "2063-07-24"))
        Assert.Null(OT1("X10G2", "2063-07-22"))
        Assert.Equal(100, Run(Function() f.ProgressBarControl2.Position))
        ' Another branch goes to the other procedure and takes that branch's rows only.
        Run(Sub()
                ' Same range, branch "2": X10G2's 6.50 comes in and X10G1's row is left as it was.
                f.CboGetBranch.Text = "2"
                f.BtnGetData.PerformClick()
            End Sub)
        Assert.Equal("6.50", OT1("X10G2", "2063-07-22"))
        Assert.Equal("4.50", OT1("X10G1", "2063-07-22"))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub PayPeriod_Runs21stTo20th_OnEachTab_AcrossTheYearEnd()
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        Dim periods = Run(Function()
                              ' Each tab sets begin to the 21st of the month and end to the 20th
                              ' of the next month. December 2064 crosses the year end to
                              ' 20/01/2065; January 2065 runs to 20/02/2065.
                              f.TbxExMonth.Text = "12" : f.TbxExYear.Text = "2064"
                              f.TbxImMonth.Text = "12" : f.TbxImYear.Text = "2064"
                              f.TbxGetMonth.Text = "1" : f.TbxGetYear.Text = "2065"
                              Return {f.TbxExBDATE.Text, f.TbxExEDATE.Text, f.TbxImBDATE.Text, f.TbxImEDATE.Text,
                                      f.TbxGetBDATE.Text, f.TbxGetEDATE.Text}
                          End Function)
        Assert.Equal({"21/12/2064", "20/01/2065", "21/12/2064", "20/01/2065", "21/01/2065", "20/02/2065"}, periods)
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub Refusals_OwnBranch_MissingFile_NoRowsToExport()
        Leave("X10R1", "0", 1, "2066-02-21")
        ' GetTempFileName creates an empty file. It is uploaded under the names of branches "0"
        ' and "1", so branch "2" has no file.
        Dim local = IO.Path.GetTempFileName()
        Ftp(Sub(c)
                c.UploadFile(local, "CS_DAILY_DAYOFF_2066-02-21_0.XML")
                c.UploadFile(local, "CS_DAILY_DAYOFF_2066-02-21_1.XML")
            End Sub)
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        ' Returns the last message and whether Sync is enabled, joined by "|".
        Dim check = Function(branch As String) As String
                        Run(Sub()
                                f.CboBranch.Text = branch
                                f.BtnCheck.PerformClick()
                            End Sub)
                        Return LastSaid() & "|" & Run(Function() f.BtnSync.Enabled).ToString()
                    End Function
        Run(Sub()
                f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
                f.TbxImYear.Text = "2066" : f.TbxImMonth.Text = "2"
            End Sub)
        Assert.Equal("ตรวจสอบข้อมูลเรียบร้อย กด SYNC เพื่อดำเนินการขั้นต่อไป|True", check("1"))
        ' The own branch's file is there too, yet refused.
        Assert.Equal("ไม่สามารถนำเข้าข้อมูลของสาขาเดียวกันได้|False", check("0"))
        ' Enables Sync again, so that branch "2"'s refusal is seen to turn it off.
        check("1")
        Assert.Equal("หาไฟล์ไม่พบ|False", check("2"))
        ' The missing file is also written as the last log line.
        Assert.EndsWith("NOT FOUND CS_DAILY_DAYOFF Data from Branch 2 !!!", Run(Function() f.LbxLog.Items(f.LbxLog.Items.Count - 1).ToString()))
        ' Export follows List: enabled for a period with rows, disabled again for one without.
        Dim list = Function(month As String) Run(Function()
                                                     f.TbxExMonth.Text = month
                                                     f.BtnList.PerformClick()
                                                     Return f.BtnExport.Enabled
                                                 End Function)
        Run(Sub()
                f.XtraTabControl1.SelectedTabPage = f.XtraTabPage1
                f.TbxExYear.Text = "2066"
            End Sub)
        ' Month 2 has X10R1's row on 21/02/2066, so Export is enabled; month 3 has none, so it is
        ' disabled again.
        Assert.True(list("2"))
        Assert.False(list("3"))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub Sync_IsAllOrNothing_WhenARowFails()
        Leave("X10S1", "0", 7, "2067-08-21")
        ' Branch 2's file: a good row for X10S1, then a row without PCODE, which the table refuses.
        Dim t As New DataTable("CS_DAILY_DAYOFF")
        For Each c In {"PCODE", "VACATION_DATE", "VACATION_MONTH", "VACATION_YEAR", "NUMBER", "GCODE", "VACATION_TYPE1",
                       "VACATION_HOUR1", "VACATION_TYPE2", "VACATION_HOUR2", "VACATION_TYPE3", "VACATION_HOUR3", "OT0", "OT1",
                       "OT2", "OT3", "OT_SEC", "MARK_TYPE", "HOLIDAY_FLAG", "SECOND_FLAG", "OT_PLUS", "SUB_GCODE", "SEC_GCODE",
                       "DEP_GCODE", "REM"}
            t.Columns.Add(c, If(c = "VACATION_DATE", GetType(Date), GetType(String)))
        Next
        ' Rows.Add fills the first four columns in order; OT1 is then set to "1" on the good row
        ' only.
        t.Rows.Add("X10S1", #8/21/2067#, "8", "2067") : t.Rows(0)("OT1") = "1"
        t.Rows.Add(Nothing, #8/22/2067#, "8", "2067")
        Dim name = "CS_DAILY_DAYOFF_2067-08-21_2.XML", local = IO.Path.GetTempFileName()
        ' WriteSchema puts the table name and column types into the file along with the rows.
        t.WriteXml(local, XmlWriteMode.WriteSchema)
        Ftp(Sub(c) c.UploadFile(local, name))
        Dim f = OpenHidden(Of TA05)(Function(m) m.NavTA05)
        Said.Clear()
        Import(f, "2", "8", "2067")
        ' Two messages, Check's and then Sync's error naming PCODE. X10S1 keeping 7.00 shows that
        ' the good row wasn't applied either.
        Assert.Equal(2, Said.Count)
        Assert.Contains("PCODE", LastSaid())
        Assert.Equal("7.00", OT1("X10S1", "2067-08-21"))
        Run(Sub() f.Close())
    End Sub
End Class
