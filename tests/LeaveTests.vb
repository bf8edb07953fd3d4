''' <summary>
''' Leave, salary and work-time records (PED04, PED06, PED07, PED08, PED12_EDIT, PED19).
''' PED12_EDIT's link is shown on the menu and is clicked; the other items are hidden by the designer,
''' so their screens are opened by calling the MainMenu's own LinkClicked handler of the item. Data codes
''' start with "L6".
''' </summary>
Public Class LeaveTests
    Private Const Saved As String = "บันทึกข้อมูลเรียบร้อยแล้ว"
    Private Const NotFound As String = "ไม่พบรายการที่กำหนด"

    ''' <summary>Types the text in the box and leaves it (UI thread).</summary>
    Private Shared Sub TypeAndLeave(box As Control, text As String)
        ' Setting Text moves no focus, so Leave is raised by hand; the screens load the matching
        ' record on leave.
        box.Text = text
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub PED04_LatestYear_OtherYearOnLeave_HoursAndTotalSavedAndReadBack()
        Scalar("DELETE FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0", "L6A01")
        ' Two years for the code; 2023 is the latest and should be shown first.
        Scalar("INSERT INTO CS_YEARLY_DAYOFF (PCODE, YEAR, NW_HOUR1, NW_TOTAL) VALUES (@p0, 2022, 8, 8), (@p0, 2023, 16, 16)", "L6A01")
        Dim f = OpenHidden(Of PED04)(Function(m) m.NavPR_PED04)
        Try
            ' SaidDuring gives "" when nothing was said, so a known code loads without any
            ' message.
            Assert.Equal("", SaidDuring(Sub() EnterCode(f.TbxPCODE, "L6A01")))
            Assert.Equal({"2023", "16.00", "16.00", "UPDATE"}, Run(Function() {f.TbxYEAR.Text, f.TbxNW_HOUR1.Text, f.TbxNW_TOTAL.Text, f.BtnSave.Text}))
            ' Leaving the year box on 2022 loads that year's row.
            Run(Sub() TypeAndLeave(f.TbxYEAR, "2022"))
            Assert.Equal({"8.00", "8.00"}, Run(Function() {f.TbxNW_HOUR1.Text, f.TbxNW_TOTAL.Text}))
            Dim msg = SaidDuring(Sub()
                               f.TbxNW_HOUR2.Text = "4"
                               f.TbxNW_TOTAL.Text = "12"
                               f.BtnSave.PerformClick()
                           End Sub)
            Assert.Equal(Saved, msg)
            ' Only the 2022 row is checked here: the save went to the year in the box.
            Assert.Equal(12D, CDec(App.Scalar("SELECT NW_TOTAL FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0 AND YEAR = 2022", "L6A01")))
            Assert.Equal({"2022", "4.00", "12.00", App.User}, Run(Function() {f.TbxYEAR.Text, f.TbxNW_HOUR2.Text, f.TbxNW_TOTAL.Text, f.TbxUpdateUser.Text}))
            ' Refusals: no year, then no code.
            Run(Sub() f.TbxYEAR.Text = "")
            Assert.Equal("กรุณากรอกปี ก่อนสั่งบันทึก", SaidDuring(Sub() f.BtnSave.PerformClick()))
            Run(Sub() f.BtnClear.PerformClick())
            Assert.Equal("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก", SaidDuring(Sub() f.BtnSave.PerformClick()))
        Finally
            ' The form closes even when an assertion fails, so no screen stays open for the next
            ' test.
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED06_LatestDay_OtherDayOnLeave_UnknownDaySaysNotFound()
        Scalar("DELETE FROM CS_DAILY_DAYOFF WHERE PCODE = @p0", "L6B01")
        ' 4 March is leave type "2" for 8 hours with no OT or mark; 5 March has OT 2.5 and
        ' MARK_TYPE '1'.
        Scalar("INSERT INTO CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_MONTH, VACATION_YEAR, VACATION_TYPE1, VACATION_HOUR1, OT1, MARK_TYPE, REM) " &
            "VALUES (@p0, '2024-03-04', 3, 2024, '2', 8, NULL, NULL, 'sick'), (@p0, '2024-03-05', 3, 2024, NULL, NULL, 2.5, '1', 'ot')", "L6B01")
        Dim f = OpenHidden(Of PED06)(Function(m) m.NavPR_PED06)
        Try
            Assert.Equal("", SaidDuring(Sub() EnterCode(f.TbxPCODE, "L6B01")))
            ' The latest day, 5 March, is loaded first, and MARK_TYPE '1' shows as ticked.
            Assert.Equal({"05/03/2024", "2.50", "ot", "True"}, Run(Function() {f.TbxVACATION_DATE.Text, f.TbxOT1.Text, f.TbxREM.Text, f.ChkMARK_TYPE.Checked.ToString}))
            Run(Sub() TypeAndLeave(f.TbxVACATION_DATE, "04/03/2024"))
            ' NULL OT1 shows as an empty box, and NULL MARK_TYPE as unticked.
            Assert.Equal({"2", "8.00", "", "sick", "False"}, Run(Function() {f.TbxVACATION_TYPE1.Text, f.TbxVACATION_HOUR1.Text, f.TbxOT1.Text, f.TbxREM.Text, f.ChkMARK_TYPE.Checked.ToString}))
            ' A day without a row says not found and empties the fields, REM included.
            Assert.Equal(NotFound, SaidDuring(Sub() TypeAndLeave(f.TbxVACATION_DATE, "06/03/2024")))
            Assert.Equal("", Run(Function() f.TbxREM.Text))
            Assert.Equal(NotFound, SaidDuring(Sub() EnterCode(f.TbxPCODE, "L6B99")))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED07_LatestPeriod_OtherPeriod_HoursEditedTotalFollows_Saved()
        Scalar("DELETE FROM CS_ROUND_DAYOFF WHERE PCODE = @p0", "L6C01")
        ' Two periods, January (NW_HOUR1 8, NW_HOUR5 1) and February (NW_HOUR1 4, NW_HOUR5 2).
        Scalar("INSERT INTO CS_ROUND_DAYOFF (PCODE, BEGIN_DATE, END_DATE, PERIOD, NW_HOUR1, NW_HOUR5, NW_TOTAL) " &
            "VALUES (@p0, '2024-01-01', '2024-01-31', 1, 8, 1, 8), (@p0, '2024-02-01', '2024-02-29', 2, 4, 2, 4)", "L6C01")
        Dim f = OpenHidden(Of PED07)(Function(m) m.NavPR_PED07)
        Try
            Assert.Equal("", SaidDuring(Sub() EnterCode(f.TbxPCODE, "L6C01")))
            Assert.Equal({"01/02/2024", "29/02/2024", "2", "4.00"}, Run(Function() {f.TbxBEGIN_DATE.Text, f.TbxEND_DATE.Text, f.TbxPERIOD.Text, f.TbxNW_HOUR1.Text}))
            Run(Sub()
                    f.TbxBEGIN_DATE.Text = "01/01/2024"
                    ' The begin date is set without leaving; leaving the end date looks up the
                    ' period by both dates.
                    TypeAndLeave(f.TbxEND_DATE, "31/01/2024")
                End Sub)
            Assert.Equal({"1", "8.00", "8.00"}, Run(Function() {f.TbxPERIOD.Text, f.TbxNW_HOUR1.Text, f.TbxNW_TOTAL.Text}))
            ' The total follows the leave hours (NW_HOUR5, a count of lates, stays out of it).
            Run(Sub()
                    f.TbxNW_HOUR2.Text = "4"
                    f.TbxNW_OTHER1.Text = "1.5"
                    f.TbxNW_HOUR5.Text = "3"
                End Sub)
            ' 8 + 4 + 1.5 = 13.5, with NW_HOUR5's 3 left out. It shows unformatted until reload
            ' shows "13.50".
            Assert.Equal("13.5", Run(Function() f.TbxNW_TOTAL.Text))
            Assert.Equal(Saved, SaidDuring(Sub() f.BtnSave.PerformClick()))
            Assert.Equal(13.5D, CDec(App.Scalar("SELECT NW_TOTAL FROM CS_ROUND_DAYOFF WHERE PCODE = @p0 AND PERIOD = 1", "L6C01")))
            Assert.Equal(3D, CDec(App.Scalar("SELECT NW_HOUR5 FROM CS_ROUND_DAYOFF WHERE PCODE = @p0 AND PERIOD = 1", "L6C01")))
            Assert.Equal(4D, CDec(App.Scalar("SELECT NW_HOUR1 FROM CS_ROUND_DAYOFF WHERE PCODE = @p0 AND PERIOD = 2", "L6C01")))
            Assert.Equal({"01/01/2024", "13.50", App.User}, Run(Function() {f.TbxBEGIN_DATE.Text, f.TbxNW_TOTAL.Text, f.TbxUpdateUser.Text}))
            ' An unknown period is not found and can't be saved; an empty date is refused.
            Assert.Equal(NotFound, SaidDuring(Sub() TypeAndLeave(f.TbxEND_DATE, "30/01/2024")))
            Assert.False(Run(Function() f.BtnSave.Enabled))
            ' Back on period 1 the save is possible again, and an emptied begin date is refused.
            Run(Sub() TypeAndLeave(f.TbxEND_DATE, "31/01/2024"))
            Run(Sub() f.TbxBEGIN_DATE.Text = "")
            Assert.Equal("กรุณากรอก วันที่เริ่ม ก่อนสั่งบันทึก", SaidDuring(Sub() f.BtnSave.PerformClick()))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED08_LatestChange_OtherChange_EducationFromLookup_SavedAndReadBack()
        Scalar("DELETE FROM CS_SALARY WHERE PCODE = @p0", "L6D01")
        Scalar("DELETE FROM CS_EDUCATION WHERE ED_CODE = @p0", "L6E1")
        Scalar("INSERT INTO CS_EDUCATION (ED_CODE, ED_NAME) VALUES (@p0, @p1)", "L6E1", "ปริญญาตรี L6")
        ' Two salary changes; 2024 is the latest and should be shown first.
        Scalar("INSERT INTO CS_SALARY (PCODE, YEAR, POS_DATE, GCODE, NEW_SALARY) " &
            "VALUES (@p0, 2023, '2023-04-01', 'L6G1', 12000), (@p0, 2024, '2024-04-01', 'L6G2', 13000)", "L6D01")
        Dim f = OpenHidden(Of PED08)(Function(m) m.NavPR_PED08)
        Try
            Assert.Equal("", SaidDuring(Sub() EnterCode(f.TbxPCODE, "L6D01")))
            Assert.Equal({"2024", "01/04/2024", "L6G2", "13000.00"}, Run(Function() {f.TbxYEAR.Text, f.TbxPOS_DATE.Text, f.TbxGCODE.Text, f.TbxNEW_SALARY.Text}))
            Run(Sub()
                    f.TbxYEAR.Text = "2023"
                    ' Year and date together pick the row, looked up on leaving the date.
                    TypeAndLeave(f.TbxPOS_DATE, "01/04/2023")
                End Sub)
            Assert.Equal({"L6G1", "12000.00"}, Run(Function() {f.TbxGCODE.Text, f.TbxNEW_SALARY.Text}))
            ' Leaving the education lookup fills TbxED_NAME from CS_EDUCATION.
            Run(Sub() TypeAndLeave(f.LueED_CODE, "L6E1"))
            Assert.Equal("ปริญญาตรี L6", Run(Function() f.TbxED_NAME.Text))
            Dim msg = SaidDuring(Sub()
                               f.TbxNEW_SALARY.Text = "12,500.00"
                               f.ChkFUND_FLAG.Checked = True
                               f.BtnSave.PerformClick()
                           End Sub)
            Assert.Equal(Saved, msg)
            Assert.Equal(12500D, CDec(App.Scalar("SELECT NEW_SALARY FROM CS_SALARY WHERE PCODE = @p0 AND YEAR = 2023", "L6D01")))
            ' The education name is copied into CS_SALARY, not only the code.
            Assert.Equal("ปริญญาตรี L6", App.Scalar("SELECT ED_NAME FROM CS_SALARY WHERE PCODE = @p0 AND YEAR = 2023", "L6D01"))
            ' The 2024 row is untouched by the save of 2023.
            Assert.Equal(13000D, CDec(App.Scalar("SELECT NEW_SALARY FROM CS_SALARY WHERE PCODE = @p0 AND YEAR = 2024", "L6D01")))
            Assert.Equal({"01/04/2023", "L6E1", "12500.00", "True", App.User},
                         Run(Function() {f.TbxPOS_DATE.Text, f.LueED_CODE.Text, f.TbxNEW_SALARY.Text, f.ChkFUND_FLAG.Checked.ToString, f.TbxUpdateUser.Text}))
            ' Education taken off: leaving the emptied lookup empties the name, and both are saved empty.
            Run(Sub() TypeAndLeave(f.LueED_CODE, ""))
            Assert.Equal("", Run(Function() f.TbxED_NAME.Text))
            Assert.Equal(Saved, SaidDuring(Sub() f.BtnSave.PerformClick()))
            Assert.Equal(DBNull.Value, App.Scalar("SELECT ED_NAME FROM CS_SALARY WHERE PCODE = @p0 AND YEAR = 2023", "L6D01"))
            ' An empty position date is refused.
            Run(Sub() f.TbxPOS_DATE.Text = "")
            Assert.Equal("กรุณากรอกวันที่ ก่อนสั่งบันทึก", SaidDuring(Sub() f.BtnSave.PerformClick()))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    ''' <summary>Opens PED12_EDIT on the employee's days from 04/03/2024 to 05/03/2024 (three days are on file).</summary>
    Private Shared Function OpenDays(pcode As String) As PED12_EDIT
        Scalar("DELETE FROM CS_DAILY_DAYOFF WHERE PCODE = @p0", pcode)
        Scalar("DELETE FROM CS_EMPLOYEE WHERE PCODE = @p0", pcode)
        Scalar("INSERT INTO CS_EMPLOYEE (PCODE, PNAME) VALUES (@p0, @p1)", pcode, "พนักงาน " & pcode)
        Scalar("INSERT INTO CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_TYPE1, VACATION_HOUR1, OT1) " &
            "VALUES (@p0, '2024-03-04', '1', 4, NULL), (@p0, '2024-03-05', NULL, NULL, 2), (@p0, '2024-03-06', '2', 8, NULL)", pcode)
        Dim f = Open(Of PED12_EDIT)(Function(m) m.NavPR_PED12_EDIT)
        Assert.Equal("", SaidDuring(Sub()
                                  EnterCode(f.TbxPCODE, pcode)
                                  ' BDATE is set without leaving; leaving EDATE is what lists the
                                  ' days.
                                  f.TbxBDATE.Text = "04/03/2024"
                                  TypeAndLeave(f.TbxEDATE, "05/03/2024")
                              End Sub))
        Return f
    End Function

    Private Shared Function DayValue(pcode As String, column As String, day As String) As Object
        ' The column name is spliced into the SQL; only the date and code go as parameters.
        Return App.Scalar("SELECT " & column & " FROM CS_DAILY_DAYOFF WHERE PCODE = @p0 AND VACATION_DATE = @p1", pcode, day)
    End Function

    <Fact>
    Public Sub PED12_EDIT_DaysOfRangeListed_CellsEditedAndSaved()
        Dim f = OpenDays("L6F01")
        Try
            Assert.Equal({"04/03/2024", "05/03/2024"}, Run(Function() f.DataTable1.Rows.Cast(Of DataRow)().Select(Function(r) r("VACATION_DATE").ToString).ToArray()))
            Assert.True(Run(Function() f.BtnSave.Enabled))
            Dim msg = SaidDuring(Sub()
                               EditCell(f.GridControl1, 0, "VACATION_HOUR1", "6")
                               EditCell(f.GridControl1, 1, "OT1", "3.5")
                               ' The text typed into the type cell is stored as the code "2".
                               EditCell(f.GridControl1, 1, "VACATION_TYPE1", "ลาป่วย")
                               f.BtnSave.PerformClick()
                           End Sub)
            Assert.Equal(Saved, msg)
            Assert.Equal(6D, CDec(DayValue("L6F01", "VACATION_HOUR1", "2024-03-04")))
            Assert.Equal(3.5D, CDec(DayValue("L6F01", "OT1", "2024-03-05")))
            Assert.Equal("2", DayValue("L6F01", "VACATION_TYPE1", "2024-03-05"))
            ' USER_ID is set on the saved days only; 6 March, outside the range, stays NULL.
            Assert.Equal(App.User, DayValue("L6F01", "USER_ID", "2024-03-05"))
            Assert.Equal(DBNull.Value, DayValue("L6F01", "USER_ID", "2024-03-06"))
            ' The days are listed again after the save, still two.
            Assert.Equal(2, Run(Function() f.DataTable1.Rows.Count))
            ' A number cell typed and then emptied again is stored as NULL, and the days are listed again.
            Assert.Equal(Saved, SaidDuring(Sub()
                                               EditCell(f.GridControl1, 0, "OT_PLUS", "1.25")
                                               f.BtnSave.PerformClick()
                                           End Sub))
            Assert.Equal(1.25D, CDec(DayValue("L6F01", "OT_PLUS", "2024-03-04")))
            Assert.Equal(Saved, SaidDuring(Sub()
                                               ' Emptying a number cell stores NULL rather than 0,
                                               ' and the grid shows it empty.
                                               EditCell(f.GridControl1, 0, "OT_PLUS", "")
                                               f.BtnSave.PerformClick()
                                           End Sub))
            Assert.Equal(DBNull.Value, DayValue("L6F01", "OT_PLUS", "2024-03-04"))
            ' The grid is read through its inner DataGridView, and OT_PLUS is formatted empty on
            ' both rows.
            Assert.Equal({"04/03/2024|", "05/03/2024|"}, Run(Function() AllControls(f.GridControl1).OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)().
                Select(Function(r) r.Cells(0).FormattedValue.ToString & "|" & r.Cells("colOT_PLUS").FormattedValue.ToString).ToArray()))
            ' An empty end date is refused.
            Run(Sub() f.TbxEDATE.Text = "")
            Assert.Equal("กรุณากรอก วันที่สิ้นสุด ก่อนสั่งบันทึก", SaidDuring(Sub() f.BtnSave.PerformClick()))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED19_LatestWorkDate_OtherDateOnLeave_UnknownDateSaysNotFound()
        Scalar("DELETE FROM CS_WORK_TIME WHERE GCODE = @p0", "L6W1")
        Scalar("INSERT INTO CS_WORK_TIME (GCODE, WORK_DATE, LINE_NO, HEAD_MAN, DAY_HOUR, HOLIDAY_FLAG, YEAR, MONTH) " &
            "VALUES (@p0, '2024-03-04', 'A1', 10, 80, NULL, 2024, 3), (@p0, '2024-03-09', 'A2', 3, 24, '*', 2024, 3)", "L6W1")
        Dim f = OpenHidden(Of PED19)(Function(m) m.NavPR_PED19)
        Try
            Assert.Equal("", SaidDuring(Sub() EnterCode(f.TbxGCODE, "L6W1")))
            Assert.Equal({"09/03/2024", "A2", "3", "24.00", "True"}, Run(Function() {f.TbxWORK_DATE.Text, f.TbxLINE_NO.Text, f.TbxHEAD_MAN.Text, f.TbxDAY_HOUR.Text, f.ChkHOLIDAY_FLAG.Checked.ToString}))
            Run(Sub() TypeAndLeave(f.TbxWORK_DATE, "04/03/2024"))
            Assert.Equal({"A1", "10", "80.00", "False", "2024"}, Run(Function() {f.TbxLINE_NO.Text, f.TbxHEAD_MAN.Text, f.TbxDAY_HOUR.Text, f.ChkHOLIDAY_FLAG.Checked.ToString, f.TbxYEAR.Text}))
            Assert.Equal(NotFound, SaidDuring(Sub() TypeAndLeave(f.TbxWORK_DATE, "05/03/2024")))
            Assert.Equal("", Run(Function() f.TbxLINE_NO.Text))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    ' ---- The rules these jobs rest on ----

    <Fact>
    Public Sub PED12_EDIT_RowThatFails_KeepsNoRowOfTheSave()
        Dim f = OpenDays("L6F02")
        Try
            Dim msg = SaidDuring(Sub()
                               EditCell(f.GridControl1, 0, "VACATION_HOUR1", "7")
                               ' 31/02/2024 isn't a real date. The row 0 edit isn't kept either:
                               ' VACATION_HOUR1 stays 4 and USER_ID NULL, so the save is all or
                               ' nothing.
                               EditCell(f.GridControl1, 1, "VACATION_DATE", "31/02/2024")
                               f.BtnSave.PerformClick()
                           End Sub)
            Assert.Contains("31/02/2024", msg)
            Assert.Equal(4D, CDec(DayValue("L6F02", "VACATION_HOUR1", "2024-03-04")))
            Assert.Equal(DBNull.Value, DayValue("L6F02", "USER_ID", "2024-03-04"))
            ' The grid keeps what the user typed, so the date can be corrected.
            Assert.Equal({"7", "31/02/2024"}, Run(Function() {f.DataTable1.Rows(0)("VACATION_HOUR1").ToString, f.DataTable1.Rows(1)("VACATION_DATE").ToString}))
            ' The same connection then saves normally: nothing of the failed batch is left over.
            msg = SaidDuring(Sub()
                           EditCell(f.GridControl1, 1, "VACATION_DATE", "05/03/2024")
                           ' After the date is corrected, row 0 saves with its new value 5.
                           EditCell(f.GridControl1, 0, "VACATION_HOUR1", "5")
                           f.BtnSave.PerformClick()
                       End Sub)
            Assert.Equal(Saved, msg)
            Assert.Equal(5D, CDec(DayValue("L6F02", "VACATION_HOUR1", "2024-03-04")))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED04_SaveOfANewYearForAKnownEmployee_AddsTheYear_AndLatestYearFollows()
        Scalar("DELETE FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0", "L6A02")
        Scalar("INSERT INTO CS_YEARLY_DAYOFF (PCODE, YEAR, NW_HOUR1, NW_TOTAL) VALUES (@p0, 2023, 8, 8)", "L6A02")
        Dim f = OpenHidden(Of PED04)(Function(m) m.NavPR_PED04)
        Try
            ' The employee has a row, so the screen sends 'U' for a year that has none.
            Run(Sub() EnterCode(f.TbxPCODE, "L6A02"))
            ' 2024 has no row, so the screen shows "ADD" with empty hours.
            Run(Sub() TypeAndLeave(f.TbxYEAR, "2024"))
            Assert.Equal({"ADD", ""}, Run(Function() {f.BtnSave.Text, f.TbxNW_HOUR1.Text}))
            Dim msg = SaidDuring(Sub()
                               f.TbxNW_HOUR3.Text = "1,200.50"
                               f.TbxNW_TOTAL.Text = "1,200.50"
                               f.BtnSave.PerformClick()
                           End Sub)
            Assert.Equal(Saved, msg)
            ' Two rows now, and 2023's hours are unchanged.
            Assert.Equal(2L, Convert.ToInt64(App.Scalar("SELECT COUNT(*) FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0", "L6A02")))
            Assert.Equal(8D, CDec(App.Scalar("SELECT NW_HOUR1 FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0 AND YEAR = 2023", "L6A02")))
            ' Re-entering the code shows the new latest year, 2024, with "UPDATE".
            Run(Sub() EnterCode(f.TbxPCODE, "L6A02"))
            Assert.Equal({"2024", "1200.50", "1200.50", "UPDATE"}, Run(Function() {f.TbxYEAR.Text, f.TbxNW_HOUR3.Text, f.TbxNW_TOTAL.Text, f.BtnSave.Text}))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub
End Class
