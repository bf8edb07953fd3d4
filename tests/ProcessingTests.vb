Imports DevExpress.XtraNavBar

''' <summary>
''' The yearly personnel record (PEP02), the period runs (PEP05, PEP06, PEP09), the diligence
''' flag (PEP11) and the moves of PED08's rows into the employee (PEP14, PEP15). Codes start with P8,
''' dates lie in 2081-2087.
''' </summary>
Public Class ProcessingTests
    ''' <summary>
    ''' Final message of a completed run; RunScreen's result is expected to be the confirmation
    ''' question and this, joined by " | ".
    ''' </summary>
    Private Const Done As String = "ดำเนินการเรียบร้อยแล้ว"
    ''' <summary>
    ''' Expected LastSaid after a successful save on PEP02 and PEP11.
    ''' </summary>
    Private Const Saved As String = "บันทึกข้อมูลเรียบร้อยแล้ว"

    ''' <summary>
    ''' Looks a control up by Name among AllControls(f). First throws when no control matches, so a
    ''' renamed box fails the test here rather than leaving the box unfilled.
    ''' </summary>
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return AllControls(f).First(Function(c) c.Name = name)
    End Function

    ''' <summary>A fresh employee (earlier rows of the code in the tables used here are removed).</summary>
    Private Shared Sub Employee(code As String, Optional gcode As String = "P8X", Optional flag As Object = Nothing)
        App.Menu()
        ' Rows left under the same code in any of these six tables would add to the sums and
        ' counts checked later, such as the five detail rows PEP02 expects.
        For Each t In {"CS_EMPLOYEE", "CS_EMPLOYEE_DETAIL", "CS_DAILY_DAYOFF", "CS_ROUND_DAYOFF", "CS_YEARLY_DAYOFF", "CS_SALARY"}
            Scalar("DELETE FROM " & t & " WHERE PCODE = @p0", code)
        Next
        ' Baseline every test compares against: salary 10000, POS_AMT 500, department P8X "Old
        ' dept", position "Old pos". With flag left as Nothing, MB_FLAG is stored as NULL, which
        ' PEP09's check reads back as '-'.
        Scalar("INSERT INTO CS_EMPLOYEE (PCODE, NUMBER, PNAME, GCODE, GNAME, GPOSITION, SALARY, POS_AMT, MB_FLAG) " &
               "VALUES (@p0, @p1, @p2, @p3, 'Old dept', 'Old pos', 10000, 500, @p4)",
               code, "N" & code, "Name " & code, gcode, If(flag, DBNull.Value))
    End Sub

    ''' <summary>
    ''' One leave row with its type and hours in the first slot. A blank type with 0 hours and a
    ''' nonzero ot1 gives a day that carries only overtime.
    ''' </summary>
    Private Shared Sub Daily(code As String, day As String, type As String, hour As Decimal, Optional ot1 As Decimal = 0)
        Scalar("INSERT INTO CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_TYPE1, VACATION_HOUR1, OT1) VALUES (@p0, @p1, @p2, @p3, @p4)",
               code, day, type, hour, ot1)
    End Sub

    ''' <summary>Fills a date screen's two boxes (PEP05/06/09: begin/end; PEP14/15: year/date), clicks it, returns what it said.</summary>
    Private Shared Function RunScreen(f As Form, box1 As String, value1 As String, box2 As String, value2 As String,
                                      Optional answer As DialogResult? = Nothing) As String
        ' Answer is set before the click, so the screen's confirmation question receives it. With
        ' Nothing, as RunPeriod passes, the run goes ahead; with Cancel it stops after the
        ' question.
        Return SaidDuring(Sub()
                              Ctl(f, box1).Text = value1
                              Ctl(f, box2).Text = value2
                              Ui.Answer = answer
                              CType(Ctl(f, "BtnSave"), Button).PerformClick()
                          End Sub)
    End Function

    ''' <summary>Runs PEP05/06/09 for the period, confirmed; the button is then disabled.</summary>
    Private Shared Sub RunPeriod(item As Func(Of MainMenu, NavBarItem), b As String, e As String)
        ' Opened as a plain Form, so boxes are reached by name through Ctl and one helper serves
        ' PEP05, PEP06 and PEP09.
        Dim f = OpenHidden(Of Form)(item)
        Assert.Equal("ต้องการดำเนินการใช่หรือไม่? | " & Done, RunScreen(f, "TbxBEGIN_DATE", b, "TbxEND_DATE", e))
        ' A finished run leaves the button disabled; the last test checks that a declined run
        ' leaves it enabled.
        Assert.False(Run(Function() Ctl(f, "BtnSave").Enabled))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub PEP02_NewYearStartsFromEmployee_HeaderHoursItemsSaved_ReadBack()
        Employee("P8A01")
        ' Leaving the year box with a year not yet on file puts the screen in ADD mode. Name and
        ' department are copied from the employee row, and items 1 to 5 are laid out.
        Dim f = OpenHidden(Of PEP02)(Function(m) m.NavPEP02)
        Run(Sub()
                EnterCode(f.TbxPCODE, "P8A01")
                f.TbxYEAR.Text = "2081"
                Raise(f.TbxYEAR, "OnLeave", EventArgs.Empty)
                Assert.Equal("ADD", f.BtnSave.Text)
                Assert.Equal("Name P8A01", f.TbxPNAME.Text)
                Assert.Equal("P8X", f.TbxGCODE.Text)
                Assert.Equal({"1", "2", "3", "4", "5"}, f.DataTable1.Rows.Cast(Of DataRow).Select(Function(r) r("ITEM").ToString))
                f.TbxPOS_DATE.Text = "01/04/2081"
                f.TbxGPOSITION.Text = "Clerk"
                f.TbxPOS_SALARY.Text = "15,000.00"
                f.TbxNW_HOUR1.Text = "8"
                f.TbxNW_HOUR2.Text = "4.5"
                f.TbxNW_HOUR5.Text = "2"
                ' NW_HOUR5 stays out of the total: 8 + 4.5 = 12.5, not 14.5.
                Assert.Equal("12.5", f.TbxNW_TOTAL.Text)
                f.ChkOVER_LIMIT.Checked = True
                f.AdvBandedGridView1.SetRowCellValue(0, "XD_BEGIN", "01/02/2081")
                f.AdvBandedGridView1.SetRowCellValue(0, "XD_DETAIL", "Warned")
                f.AdvBandedGridView3.SetRowCellValue(1, "GD_DATE", "15/05/2081")
                f.AdvBandedGridView7.SetRowCellValue(1, "SP_MONTH", "3")
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal(Saved, LastSaid())
        ' Header values are repeated on every item row, so all five rows must match. The checked
        ' box is stored as '*' in OVER_LIMIT.
        Assert.Equal(5L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CS_EMPLOYEE_DETAIL WHERE PCODE = 'P8A01' AND YEAR = 2081 AND GCODE = 'P8X' AND OVER_LIMIT = '*' AND NW_TOTAL = 12.5 AND POS_SALARY = 15000 AND NW_HOUR5 = 2")))
        ' Grid row 0 is item 1 and row 1 is item 2. The dd/MM/yyyy text is stored as a date, read
        ' back here in yyyy-MM-dd form.
        Assert.Equal("2081-02-01 Warned", Scalar("SELECT CONCAT(CONVERT(XD_BEGIN, DATE), ' ', XD_DETAIL) FROM CS_EMPLOYEE_DETAIL WHERE PCODE = 'P8A01' AND ITEM = 1"))
        Assert.Equal("2081-05-15 3", Scalar("SELECT CONCAT(CONVERT(GD_DATE, DATE), ' ', SP_MONTH) FROM CS_EMPLOYEE_DETAIL WHERE PCODE = 'P8A01' AND ITEM = 2"))
        Run(Sub() f.Close())

        ' Opened again with no year: the latest year on file comes back, as a record to update.
        f = OpenHidden(Of PEP02)(Function(m) m.NavPEP02)
        Run(Sub()
                EnterCode(f.TbxPCODE, "P8A01")
                ' With only the code entered, the screen fills in the latest year on file and
                ' switches to UPDATE. TbxUpdateUser shows the user who saved, "hr".
                Assert.Equal("2081", f.TbxYEAR.Text)
                Assert.Equal("UPDATE", f.BtnSave.Text)
                Assert.Equal("01/04/2081", f.TbxPOS_DATE.Text)
                Assert.Equal("Clerk", f.TbxGPOSITION.Text)
                Assert.Equal("hr", f.TbxUpdateUser.Text)
                Assert.Equal("15/05/2081", f.DataTable1.Rows(1)("GD_DATE"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PEP02_ItemsSaveInOneTransaction_AndRefusesEmptyCodeOrYear()
        Employee("P8A02")
        Dim f = OpenHidden(Of PEP02)(Function(m) m.NavPEP02)
        Run(Sub()
                EnterCode(f.TbxPCODE, "P8A02")
                f.TbxYEAR.Text = "2081"
                Raise(f.TbxYEAR, "OnLeave", EventArgs.Empty)
                ' Saves a blank record first, so the next save is an update of five existing rows.
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal(Saved, LastSaid())
        Run(Sub()
                f.AdvBandedGridView1.SetRowCellValue(0, "XD_DETAIL", "First")
                ' Blanking the fourth row's ITEM makes the save fail at that row, after item 1
                ' already carries "First".
                f.AdvBandedGridView1.SetRowCellValue(3, "ITEM", DBNull.Value)
                f.BtnSave.PerformClick()
            End Sub)
        ' The fourth call fails: the first item's change is rolled back with it.
        Assert.Contains("ITEM are required", LastSaid())
        ' No XD_DETAIL survives, so item 1's write was undone together with the failed one.
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CS_EMPLOYEE_DETAIL WHERE PCODE = 'P8A02' AND XD_DETAIL IS NOT NULL")))
        ' All five rows are still there; the failed save neither removed nor added any.
        Assert.Equal(5L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CS_EMPLOYEE_DETAIL WHERE PCODE = 'P8A02'")))

        Run(Sub()
                ' Only the year is blank here, so the year message is expected, not the code
                ' message.
                f.TbxYEAR.Text = ""
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal("กรุณากรอกปี ก่อนสั่งบันทึก", LastSaid())
        Run(Sub()
                ' After Clear the code box is empty, and the save is refused with the code
                ' message.
                f.BtnClear.PerformClick()
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก", LastSaid())
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub PEP05_SumsDailyLeaveAndOtIntoPeriodRows()
        Employee("P8B01") : Employee("P8B02")
        ' Defines period 3 of bonus year 2082. The period row takes PERIOD 3 from here, and MONTH
        ' 3 and YEAR 2082 from the dates.
        Scalar("DELETE FROM CS_ROUND WHERE BONUS_YEAR = 2082")
        Scalar("INSERT INTO CS_ROUND (BONUS_YEAR, PERIOD_NO, BEGIN_DATE, END_DATE) VALUES (2082, 3, '2082-03-01', '2082-03-15')")
        ' P8B01: 8 personal hours on the 2nd and 4 sick hours with 2 OT on the 3rd. The 16th lies
        ' past the 15th and is left out, giving 8, 4, total 12, OT 2.
        Daily("P8B01", "2082-03-02", "1", 8)
        Daily("P8B01", "2082-03-03", "2", 4, 2)
        Daily("P8B01", "2082-03-16", "1", 8)
        ' A day with only OT still gives P8B02 a period row, with zero leave hours and OT 3.
        Daily("P8B02", "2082-03-05", "", 0, 3)
        RunPeriod(Function(m) m.NavPEP05, "01/03/2082", "15/03/2082")
        Dim row = "SELECT CONCAT_WS(' ', NW_HOUR1, NW_HOUR2, NW_TOTAL, HOUR_OT1, PERIOD, MONTH, YEAR, NUMBER, GCODE) FROM CS_ROUND_DAYOFF WHERE PCODE = @p0 AND BEGIN_DATE = '2082-03-01' AND END_DATE = '2082-03-15'"
        Assert.Equal("8.00 4.00 12.00 2.00 3 3 2082 NP8B01 P8X", Scalar(row, "P8B01"))
        Assert.Equal("0.00 0.00 0.00 3.00 3 3 2082 NP8B02 P8X", Scalar(row, "P8B02"))
    End Sub

    <Fact>
    Public Sub PEP05_LeaveTypesGoToTheirHours_LateAndForgotCount_TotalAsPED07()
        Employee("P8B03")
        ' Types 1 to 11 fall on April 1 to 11, two hours each, so type i lands on day i.
        Dim types = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11"}
        For i = 0 To types.Length - 1
            Daily("P8B03", "2082-04-" & (i + 1).ToString("00"), types(i), 2)
        Next
        ' Day 5 is the late day (type 5). Its second slot adds 1 personal hour, making NW_HOUR1 3,
        ' while late and forgot are counted once each rather than by hours.
        Scalar("UPDATE CS_DAILY_DAYOFF SET VACATION_TYPE2 = '1', VACATION_HOUR2 = 1 WHERE PCODE = 'P8B03' AND VACATION_DATE = '2082-04-05'")
        RunPeriod(Function(m) m.NavPEP05, "01/04/2082", "30/04/2082")
        ' personal (2 + 1 on the late day), sick, absent, suspended, late x1, forgot x1, ปนง, military,
        ' ordination, maternity, other personal, other sick (hospital); total: 1-4, 9, 10, others.
        Assert.Equal("3.00 2.00 2.00 2.00 1.00 1.00 2.00 2.00 2.00 2.00 0.00 2.00 15.00",
                     Scalar("SELECT CONCAT_WS(' ', NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_HOUR5, NW_HOUR6, NW_HOUR7, NW_HOUR8, NW_HOUR9, NW_HOUR10, NW_OTHER1, NW_OTHER2, NW_TOTAL) FROM CS_ROUND_DAYOFF WHERE PCODE = 'P8B03'"))
    End Sub

    <Fact>
    Public Sub PEP06_SumsBonusYearPeriodsIntoYearlyRows()
        Employee("P8C01") : Employee("P8C02")
        Scalar("DELETE FROM CS_ROUND WHERE BONUS_YEAR = 2083")
        ' Bonus year 2083 runs from November 2082 to October 2083, the dates RunPeriod passes
        ' below.
        Scalar("INSERT INTO CS_ROUND (BONUS_YEAR, PERIOD_NO, BEGIN_DATE, END_DATE) VALUES (2083, 1, '2082-11-01', '2082-11-30')")
        ' NW_TOTAL is inserted as 0 on every row, so a nonzero yearly total can only come from the
        ' hours.
        Dim ins = "INSERT INTO CS_ROUND_DAYOFF (PCODE, BEGIN_DATE, END_DATE, NW_HOUR1, NW_HOUR2, NW_HOUR5, NW_OTHER2, NW_TOTAL) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 0)"
        Scalar(ins, "P8C01", "2082-11-01", "2082-11-30", 8, 0, 1, 4)
        Scalar(ins, "P8C01", "2083-02-01", "2083-02-28", 4, 8, 2, 0)
        ' November 2083 lies past the period's end, so its 99s must not reach the sums.
        Scalar(ins, "P8C01", "2083-11-01", "2083-11-30", 99, 99, 99, 99)
        Scalar(ins, "P8C02", "2083-01-01", "2083-01-31", 0, 0, 3, 0)
        RunPeriod(Function(m) m.NavPEP06, "01/11/2082", "31/10/2083")
        Dim row = "SELECT CONCAT_WS(' ', NW_HOUR1, NW_HOUR2, NW_HOUR5, NW_TOTAL, USER_ID) FROM CS_YEARLY_DAYOFF WHERE PCODE = @p0 AND YEAR = 2083"
        ' Other sick hours count as sick leave; late counts are kept but stay out of the total.
        Assert.Equal("12.00 12.00 3.00 24.00 hr", Scalar(row, "P8C01"))
        Assert.Equal("0.00 0.00 3.00 0.00 hr", Scalar(row, "P8C02"))
    End Sub

    <Fact>
    Public Sub PEP09_AfterPEP05_OnlyThoseWithoutLeaveLateOrAbsenceEarnTheAllowance()
        ' P8D01 starts with the flag and P8D04 is cancelled with the flag, so the run is seen both
        ' clearing and leaving a flag.
        Employee("P8D01", flag:="*") : Employee("P8D02") : Employee("P8D03") : Employee("P8D04", flag:="*") : Employee("P8D05")
        Scalar("UPDATE CS_EMPLOYEE SET CANCEL_FLAG = '*' WHERE PCODE = 'P8D04'")
        Daily("P8D01", "2084-01-05", "5", 1)
        ' P8D02's absence falls in February, outside the January period; only its OT counts.
        Daily("P8D02", "2084-01-06", "", 0, 4)
        Daily("P8D02", "2084-02-06", "3", 8)
        Daily("P8D05", "2084-01-07", "3", 8)
        RunPeriod(Function(m) m.NavPEP05, "01/01/2084", "31/01/2084")
        ' The absence is struck out in the period row (PED07): the period's result decides.
        Scalar("UPDATE CS_ROUND_DAYOFF SET NW_HOUR3 = 0, NW_TOTAL = 0 WHERE PCODE = 'P8D05'")
        RunPeriod(Function(m) m.NavPEP09, "01/01/2084", "31/01/2084")
        Dim flags = Scalar("SELECT GROUP_CONCAT(CONCAT(PCODE, '=', IFNULL(MB_FLAG, '-')) ORDER BY PCODE) FROM CS_EMPLOYEE WHERE PCODE LIKE 'P8D%'")
        ' late once: none; OT only (leave outside the period): earns; no rows: earns; resigned: untouched.
        Assert.Equal("P8D01=-,P8D02=*,P8D03=*,P8D04=*,P8D05=*", flags)
    End Sub

    <Fact>
    Public Sub PEP11_ShowsTheFlag_ChangedFlagIsSaved()
        Employee("P8E01")
        Dim f = OpenHidden(Of PEP11)(Function(m) m.NavPEP11)
        Run(Sub()
                EnterCode(f.TbxPCODE, "P8E01")
                Assert.Equal("Name P8E01", f.TbxPNAME.Text)
                Assert.Equal("NP8E01", f.TbxNUMBER.Text)
                ' MB_FLAG was stored NULL by Employee, which shows as unchecked.
                Assert.False(f.ChkMB_FLAG.Checked)
                f.ChkMB_FLAG.Checked = True
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal(Saved, LastSaid())
        ' The save writes the flag as '*' and stamps USER_ID with the current user, "hr".
        Assert.Equal("* hr", Scalar("SELECT CONCAT(MB_FLAG, ' ', USER_ID) FROM CS_EMPLOYEE WHERE PCODE = 'P8E01'"))
        Run(Sub()
                Assert.True(f.ChkMB_FLAG.Checked)
                ' The screen stays on the saved employee, now in UPDATE mode.
                Assert.Equal("UPDATE", f.BtnSave.Text)
                f.BtnClear.PerformClick()
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก", LastSaid())
        ' A code with no employee row saves nothing, and the user is told so.
        Run(Sub()
                ' A code with no CS_EMPLOYEE row.
                EnterCode(f.TbxPCODE, "P8E-NONE")
                f.BtnSave.PerformClick()
            End Sub)
        Assert.Equal("ไม่พบรหัสพนักงานนี้ ไม่สามารถบันทึกข้อมูลได้", LastSaid())
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub PEP14_PEP15_MoveTheYearsCardNumberSalaryPositionAndDepartment()
        Employee("P8F01") : Employee("P8F02")
        Scalar("DELETE FROM CS_DEPARTMENT WHERE GCODE = 'P8N'")
        Scalar("INSERT INTO CS_DEPARTMENT (GCODE, GNAME) VALUES ('P8N', 'New dept')")
        Dim ins = "INSERT INTO CS_SALARY (PCODE, YEAR, POS_DATE, NUMBER, GCODE, GPOSITION, NEW_SALARY, NEW_RATE) VALUES (@p0, 2085, @p1, @p2, @p3, @p4, @p5, @p6)"
        ' P8F01's change fills every field: card C8F01, department P8N, position Head, salary
        ' 12000, rate 800.
        Scalar(ins, "P8F01", "2085-04-01", "C8F01", "P8N", "Head", 12000, 800)
        ' P8F02's change leaves department, position and rate NULL, so only card and salary can
        ' move.
        Scalar(ins, "P8F02", "2085-04-01", "C8F02", DBNull.Value, DBNull.Value, 11000, DBNull.Value)
        ' Dated 2085-10-01 rather than the date entered on the screen, so its values must not
        ' reach the employee.
        Scalar(ins, "P8F02", "2085-10-01", "OTHER", "P8N", "Other", 99999, 99)
        Dim f = OpenHidden(Of PEP14)(Function(m) m.NavPEP14)
        Assert.Equal("ต้องการดำเนินการใช่หรือไม่? | " & Done, RunScreen(f, "TbxYEAR", "2085", "TbxDATE", "01/04/2085"))
        Assert.False(Run(Function() f.BtnSave.Enabled))
        Run(Sub() f.Close())
        Dim emp = "SELECT CONCAT_WS(' ', NUMBER, SALARY, POS_AMT, GCODE, GNAME, GPOSITION) FROM CS_EMPLOYEE WHERE PCODE = @p0"
        ' After PEP14 only the card number has moved; salary, rate, department and position still
        ' hold the baseline.
        Assert.Equal("C8F01 10000.00 500.00 P8X Old dept Old pos", Scalar(emp, "P8F01"))
        Assert.Equal("C8F02 10000.00 500.00 P8X Old dept Old pos", Scalar(emp, "P8F02"))

        Dim g = OpenHidden(Of PEP15)(Function(m) m.NavPEP15)
        Assert.Equal("ต้องการดำเนินการใช่หรือไม่? | " & Done, RunScreen(g, "TbxYEAR", "2085", "TbxDATE", "01/04/2085"))
        Assert.False(Run(Function() g.BtnSave.Enabled))
        Run(Sub() g.Close())
        ' PEP15 moves salary, rate into POS_AMT, department and position. GNAME "New dept" is
        ' taken from CS_DEPARTMENT, since the change row has no name.
        Assert.Equal("C8F01 12000.00 800.00 P8N New dept Head", Scalar(emp, "P8F01"))
        ' Empty fields of the change keep the employee's values.
        Assert.Equal("C8F02 11000.00 500.00 P8X Old dept Old pos", Scalar(emp, "P8F02"))
    End Sub

    <Fact>
    Public Sub RunScreens_RefuseEmptyDatesOrYear_DeclinedConfirmationDoesNothing()
        Dim screens As New Dictionary(Of String, Func(Of MainMenu, NavBarItem)) From {
            {"PEP05", Function(m) m.NavPEP05}, {"PEP06", Function(m) m.NavPEP06}, {"PEP09", Function(m) m.NavPEP09},
            {"PEP14", Function(m) m.NavPEP14}, {"PEP15", Function(m) m.NavPEP15}}
        For Each s In screens
            ' Only "PEP14" and "PEP15" compare at or above "PEP14", so those two use the year/date
            ' boxes and the rest use begin/end.
            Dim yearly = s.Key >= "PEP14"
            Dim f = OpenHidden(Of Form)(s.Value)
            Dim box1 = If(yearly, "TbxYEAR", "TbxBEGIN_DATE"), box2 = If(yearly, "TbxDATE", "TbxEND_DATE")
            ' Dates lie in 2087, where no test sets up data, since none of these runs is meant to
            ' go ahead.
            Dim v1 = If(yearly, "2087", "01/01/2087")
            ' Empty first box with the second filled: only the first box's message comes back.
            Assert.Equal(If(yearly, "กรุณากรอก ปีที่ปรับ ก่อนสั่งบันทึก", "กรุณากรอก วันที่เริ่มต้น ก่อนสั่งบันทึก"), RunScreen(f, box1, "", box2, "01/01/2087"))
            Assert.Equal(If(yearly, "กรุณากรอก วันที่ ก่อนสั่งบันทึก", "กรุณากรอก วันที่สิ้นสุด ก่อนสั่งบันทึก"), RunScreen(f, box1, v1, box2, ""))
            ' Declined: only the question was shown, the run never came.
            Assert.Equal("ต้องการดำเนินการใช่หรือไม่?", RunScreen(f, box1, v1, box2, "31/01/2087", DialogResult.Cancel))
            ' Unlike a completed run, the declined one leaves the button enabled.
            Assert.True(Run(Function() Ctl(f, "BtnSave").Enabled))
            Run(Sub() f.Close())
        Next
    End Sub
End Class
