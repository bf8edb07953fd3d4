''' <summary>
''' Departments (PED00), employees (PED01), spouse and children (PED21) and employee history
''' (PED22), opened from the menu. Codes start with "5" and are unique per test.
''' </summary>
Public Class EmployeeTests
    ''' <summary>
    ''' Success message that each save on PED00, PED01 and PED21 is expected to leave as the last
    ''' thing said; tests compare LastSaid() against it after each save.
    ''' </summary>
    Private Const Saved As String = "บันทึกข้อมูลเรียบร้อยแล้ว"

    ''' <summary>A department, an education and a machine for the employee screens (before PED01 opens).</summary>
    Private Shared Sub Lookups(gcode As String, edCode As String, mcCode As String)
        ' The department name is "แผนก " plus the code, so code 5E1 gives "แผนก 5E1". That name
        ' and the fixed position are what PED01 shows in TbxGNAME and TbxGPOSITION once the
        ' department lookup is left.
        Scalar("INSERT INTO CS_DEPARTMENT (GCODE, GNAME, GPOSITION) VALUES (@p0, @p1, @p2)", gcode, "แผนก " & gcode, "พนักงาน")
        ' The BRANCH value is what PED01's TbxED_BRANCH is expected to show after the education
        ' lookup is left.
        Scalar("INSERT INTO CS_EDUCATION (ED_CODE, ED_NAME, BRANCH) VALUES (@p0, @p1, @p2)", edCode, "ปวช.", "ช่างกล")
        ' The machine is checked back only by its code, through LueMC_CODE.
        Scalar("INSERT INTO CS_MACHINE_CODE (MC_CODE, MC_NAME) VALUES (@p0, @p1)", mcCode, "เครื่อง " & mcCode)
    End Sub

    ''' <summary>On PED01: a new employee with name, department, education and machine chosen from the lookups; saves.</summary>
    Private Shared Sub AddEmployee(f As PED01, pcode As String, gcode As String, edCode As String, mcCode As String)
        ' The code goes in first; the fields below are typed after it, so loading by code can't
        ' overwrite them.
        EnterCode(f.TbxPCODE, pcode)
        f.TbxPNAME.Text = "สมชาย " & pcode
        ' The birthday is typed as dd/MM/yyyy, day first; ThDate2DBDate turns this text into
        ' 1990-03-05.
        f.TbxBIRTHDAY.Text = "05/03/1990"
        ' The salary is typed with a thousands separator; the PED01 test reads SALARY back as the
        ' number 15000.
        f.TbxSALARY.Text = "15,000.00"
        f.LueGCODE.EditValue = gcode
        ' Setting EditValue in code moves no focus, so Leave never fires by itself. Raising
        ' OnLeave is what fills the department's name and position, and below that the education's
        ' branch.
        Raise(f.LueGCODE, "OnLeave", EventArgs.Empty)
        f.LueED_CODE.EditValue = edCode
        Raise(f.LueED_CODE, "OnLeave", EventArgs.Empty)
        ' The machine gets no OnLeave, since nothing shown beside it is checked.
        f.LueMC_CODE.EditValue = mcCode
        f.BtnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub PED00_AddsLooksUpAndChangesDepartment()
        Dim f = App.Open(Of PED00)(Function(m) m.NavPR_PED00)
        Run(Sub()
                EnterCode(f.TbxGCODE, "5D1")
                ' A code not on file shows "ADD". After the save the same screen shows "UPDATE"
                ' without the code being entered again.
                Assert.Equal("ADD", f.BtnSave.Text)
                f.TbxGNAME.Text = "ฝ่ายผลิต"
                f.TbxGPOSITION.Text = "หัวหน้า"
                f.BtnSave.PerformClick()
                Assert.Equal(Saved, LastSaid())
                Assert.Equal("UPDATE", f.BtnSave.Text)

                ' Clearing and re-entering the code proves the name is read back from
                ' CS_DEPARTMENT and isn't just left in the box.
                f.BtnClear.PerformClick()
                EnterCode(f.TbxGCODE, "5D1")
                Assert.Equal("ฝ่ายผลิต", f.TbxGNAME.Text)
                f.TbxGNAME_ENG.Text = "Production"
                ' This save changes only GNAME_ENG. The count of 1 below shows it updated the row
                ' rather than inserting a second one.
                f.BtnSave.PerformClick()
                f.Close()
            End Sub)
        Assert.Equal("Production", Scalar("SELECT GNAME_ENG FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D1"))
        Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D1")))
    End Sub

    <Fact>
    Public Sub PED00_DeleteMarksCancelledAndOffersReUse_ReUseRestores_NoKeepsIt()
        ' The department is seeded with CANCEL_FLAG left NULL, so the screen opens it uncancelled
        ' and offers "DELETE".
        Scalar("INSERT INTO CS_DEPARTMENT (GCODE, GNAME) VALUES (@p0, @p1)", "5D2", "คลังสินค้า")
        Dim f = App.Open(Of PED00)(Function(m) m.NavPR_PED00)
        Run(Sub()
                EnterCode(f.TbxGCODE, "5D2")
                Assert.Equal("DELETE", f.BtnDelete.Text)
                ' The first click is answered No, and the check right after it still finds
                ' CANCEL_FLAG NULL; the later clicks set no answer here.
                Ui.Answer = DialogResult.No
                f.BtnDelete.PerformClick()
            End Sub)
        Assert.True(IsDBNull(Scalar("SELECT CANCEL_FLAG FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D2")))
        Run(Sub()
                ' A confirmed delete keeps the row but marks it: CANCEL_FLAG becomes "*", the
                ' cancel box ticks, the cancel date is today as dd/MM/yyyy, and the button turns
                ' to "RE-USE".
                f.BtnDelete.PerformClick()
                Assert.Equal("ลบข้อมูลเรียบร้อยแล้ว", LastSaid())
                Assert.Equal("RE-USE", f.BtnDelete.Text)
                Assert.True(f.CbxCancel.Checked)
                Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), f.TbxCancelDate.Text)
            End Sub)
        Assert.Equal("*", Scalar("SELECT CANCEL_FLAG FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D2"))
        Run(Sub()
                ' The same button now restores the department: the flag goes back to NULL, the box
                ' unticks, and the button reads "DELETE" again.
                f.BtnDelete.PerformClick()
                Assert.Equal("เรียกข้อมูลกลับเรียบร้อยแล้ว", LastSaid())
                Assert.Equal("DELETE", f.BtnDelete.Text)
                Assert.False(f.CbxCancel.Checked)
                f.Close()
            End Sub)
        Assert.True(IsDBNull(Scalar("SELECT CANCEL_FLAG FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D2")))
    End Sub

    <Fact>
    Public Sub PED01_AddsEmployeeWithLookupsAndPhoto_ChangesIt_ReadsItBack()
        Lookups("5E1", "5ED1", "5MC1")
        Dim f = App.Open(Of PED01)(Function(m) m.NavPR_PED01)
        ' An 8 by 6 bitmap with one red pixel at (2, 3). The size and that pixel must both come
        ' back after the photo goes to the database and is loaded again.
        Dim photo As New Bitmap(8, 6)
        photo.SetPixel(2, 3, Color.Red)
        Run(Sub()
                AddEmployee(f, "5P1", "5E1", "5ED1", "5MC1")
                Assert.Equal("UPDATE", f.BtnSave.Text)
                ' The photo and address are set after AddEmployee's first save, so this second
                ' save updates an existing row.
                f.ImageBox1.Image = photo
                f.TbxADDRESS.Text = "12 ถนนสุขุมวิท"
                f.BtnSave.PerformClick()
                Assert.Equal(Saved, LastSaid())

                ' Clear and re-enter the code so that every field below comes from the database:
                ' each lookup code with the name, position or branch shown beside it.
                f.BtnClear.PerformClick()
                EnterCode(f.TbxPCODE, "5P1")
                Assert.Equal("สมชาย 5P1", f.TbxPNAME.Text)
                Assert.Equal("05/03/1990", f.TbxBIRTHDAY.Text)
                Assert.Equal("5E1", f.LueGCODE.Text)
                Assert.Equal("แผนก 5E1", f.TbxGNAME.Text)
                Assert.Equal("พนักงาน", f.TbxGPOSITION.Text)
                Assert.Equal("5ED1", f.LueED_CODE.Text)
                Assert.Equal("ช่างกล", f.TbxED_BRANCH.Text)
                Assert.Equal("5MC1", f.LueMC_CODE.Text)
                Assert.Equal("12 ถนนสุขุมวิท", f.TbxADDRESS.Text)
                Assert.Equal(New Size(8, 6), f.ImageBox1.Image.Size)
                Assert.Equal(Color.Red.ToArgb(), CType(f.ImageBox1.Image, Bitmap).GetPixel(2, 3).ToArgb())
                f.Close()
            End Sub)
        ' "15,000.00" as typed is stored as the plain number 15000.
        Assert.Equal(15000D, Convert.ToDecimal(Scalar("SELECT SALARY FROM CS_EMPLOYEE WHERE PCODE = @p0", "5P1")))
        ' For department 5E1 the stored DEP_GCODE is "5"; this pins that derived value.
        Assert.Equal("5", Scalar("SELECT DEP_GCODE FROM CS_EMPLOYEE WHERE PCODE = @p0", "5P1"))
    End Sub

    <Fact>
    Public Sub PED01_CreatesFundNumber_WhenEmployeeHasNone()
        Lookups("5E2", "5ED2", "5MC2")
        Dim f = App.Open(Of PED01)(Function(m) m.NavPR_PED01)
        Run(Sub()
                AddEmployee(f, "5P2", "5E2", "5ED2", "5MC2")
                ' A freshly saved employee has no fund number, so the create button shows and the
                ' number box is empty.
                Assert.True(f.BtnCreateFundNo.Visible)
                Assert.Equal("", f.TbxFundNo.Text)
                ' The fund date has to be filled first; the refusal test shows the message when it
                ' is blank.
                f.TbxFUND_DATE.Text = "01/02/2024"
                f.BtnCreateFundNo.PerformClick()
                Assert.Equal("นำเข้ากองทุนเรียบร้อยแล้ว", LastSaid())

                ' Re-entering the code reloads the employee. The create button is hidden now that
                ' a number exists, the fund flag is set, and the date is kept.
                EnterCode(f.TbxPCODE, "5P2")
                Assert.False(f.BtnCreateFundNo.Visible)
                Assert.True(f.ChkFUND_FLAG.Checked)
                Assert.Equal("01/02/2024", f.TbxFUND_DATE.Text)
                Assert.NotEqual("", f.TbxFundNo.Text)
                f.Close()
            End Sub)
        ' The number shown must equal CS_EMPLOYEE.FUND_NO. The box is read through Run, as every
        ' form access in these tests is.
        Assert.Equal(Scalar("SELECT FUND_NO FROM CS_EMPLOYEE WHERE PCODE = @p0", "5P2"), Run(Function() f.TbxFundNo.Text))
    End Sub

    <Fact>
    Public Sub PED21_SavesSpouseAndChildren_ReadsThemBack()
        ' Only the CS_EMPLOYEE row is seeded. The button below still reads "ADD", yet another test
        ' shows IsDataExist is True for such an employee, so the two can differ.
        Scalar("INSERT INTO CS_EMPLOYEE (PCODE, PNAME) VALUES (@p0, @p1)", "5P3", "สมศรี")
        Dim f = App.Open(Of PED21)(Function(m) m.NavPR_PED21)
        Run(Sub()
                EnterCode(f.TbxPCODE, "5P3")
                Assert.Equal("ADD", f.BtnSave.Text)
                f.ChkMARRY_FLAG1.Checked = True
                f.TbxMARRY_NAME.Text = "สมหญิง"
                f.TbxCHD_ED.Text = "1"
                f.TbxCHD_NAME1.Text = "ด.ช. หนึ่ง"
                f.TbxCHD_BIRTHDAY1.Text = "15/06/2015"
                ' The premium is typed with a thousands separator and read back as 1200.5.
                f.TbxPREMIUM_AMT.Text = "1,200.50"
                f.BtnSave.PerformClick()
                Assert.Equal(Saved, LastSaid())

                ' After the save a status row exists, so re-entering the code shows "UPDATE". The
                ' second marriage box stays unticked and the second child's name empty.
                f.BtnClear.PerformClick()
                EnterCode(f.TbxPCODE, "5P3")
                Assert.Equal("UPDATE", f.BtnSave.Text)
                Assert.True(f.ChkMARRY_FLAG1.Checked)
                Assert.False(f.ChkMARRY_FLAG2.Checked)
                Assert.Equal("สมหญิง", f.TbxMARRY_NAME.Text)
                Assert.Equal("1", f.TbxCHD_ED.Text)
                Assert.Equal("ด.ช. หนึ่ง", f.TbxCHD_NAME1.Text)
                Assert.Equal("15/06/2015", f.TbxCHD_BIRTHDAY1.Text)
                Assert.Equal("", f.TbxCHD_NAME2.Text)
                Assert.Equal(1200.5D, Convert.ToDecimal(f.TbxPREMIUM_AMT.Text))
                ' TbxUpdateUser shows App.User once the record is loaded.
                Assert.Equal(App.User, f.TbxUpdateUser.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PED22_ListsHistoryRowsOfPED01Saves_AddThenUpdate()
        Lookups("5E4", "5ED4", "5MC4")
        Dim f = App.Open(Of PED01)(Function(m) m.NavPR_PED01)
        Run(Sub()
                AddEmployee(f, "5P4", "5E4", "5ED4", "5MC4")
                ' This second save of the same code, after AddEmployee's first, should leave two
                ' history rows: one "A" with the first salary and one "U" with 16000.
                f.TbxSALARY.Text = "16000"
                f.BtnSave.PerformClick()
                f.Close()
            End Sub)
        ' The designer hides PED22's menu item; its link handler still opens the screen.
        Dim h = OpenHidden(Of PED22)(Function(m) m.NavPR_PED22)
        Run(Sub()
                EnterCode(h.TbxPCODE, "5P4")
                Dim rows = h.DataTable1.Rows.Cast(Of DataRow)().ToList()
                Assert.Equal(2, rows.Count)
                ' The types are sorted so the check doesn't rest on row order. Both rows carry
                ' today's date, so checking rows(0) is enough for TRANS_DATE.
                Assert.Equal({"A", "U"}, rows.Select(Function(r) r("TRANS_TYPE").ToString()).OrderBy(Function(t) t).ToArray())
                Assert.Equal(16000D, Convert.ToDecimal(rows.First(Function(r) r("TRANS_TYPE").ToString() = "U")("SALARY")))
                ' TRANS_DATE is compared as dd/MM/yyyy text.
                Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), rows(0)("TRANS_DATE"))
                Assert.Equal(App.User, h.TbxUpdateUser.Text)

                ' An unknown code gives the not-found message and empties the table, instead of
                ' keeping the previous employee's rows.
                EnterCode(h.TbxPCODE, "5P-NONE")
                Assert.Equal("ไม่พบรายการที่เรียกดู", LastSaid())
                Assert.Equal(0, h.DataTable1.Rows.Count)
                h.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveChoosesAddOrUpdate_FromIsDataExist()
        Dim f = App.Open(Of PED00)(Function(m) m.NavPR_PED00)
        Run(Sub()
                EnterCode(f.TbxGCODE, "5D5")
                ' For a new code IsDataExist is False, so the first save adds. It turns True after
                ' that save, so the second save updates; the final GNAME "การเงิน" shows this.
                Assert.False(f.TbxGCODE.IsDataExist)
                f.TbxGNAME.Text = "บัญชี"
                f.BtnSave.PerformClick()
                Assert.True(f.TbxGCODE.IsDataExist)
                f.TbxGNAME.Text = "การเงิน"
                f.BtnSave.PerformClick()
                f.Close()
            End Sub)
        Assert.Equal("การเงิน", Scalar("SELECT GNAME FROM CS_DEPARTMENT WHERE GCODE = @p0", "5D5"))
        ' PED21's box looks in CS_EMPLOYEE, so an employee without a status row is saved with "U".
        Scalar("INSERT INTO CS_EMPLOYEE (PCODE, PNAME) VALUES (@p0, @p1)", "5P5", "มานี")
        Dim s = App.Open(Of PED21)(Function(m) m.NavPR_PED21)
        Run(Sub()
                EnterCode(s.TbxPCODE, "5P5")
                ' Even with IsDataExist True and no status row, the save must end with the
                ' marriage name in CS_EMPLOYEE_STATUS, as the query below checks.
                Assert.True(s.TbxPCODE.IsDataExist)
                s.TbxMARRY_NAME.Text = "มานะ"
                s.BtnSave.PerformClick()
                Assert.Equal(Saved, LastSaid())
                s.Close()
            End Sub)
        Assert.Equal("มานะ", Scalar("SELECT MARRY_NAME FROM CS_EMPLOYEE_STATUS WHERE PCODE = @p0", "5P5"))
    End Sub

    <Fact>
    Public Sub EmptyRequiredFields_AreRefusedWithTheirMessages()
        Dim d = App.Open(Of PED00)(Function(m) m.NavPR_PED00)
        Run(Sub()
                ' A name without a code is refused; the count at the end shows no department row
                ' was written with that name.
                d.TbxGNAME.Text = "ไม่มีรหัส"
                d.BtnSave.PerformClick()
                Assert.Equal("กรุณากรอกรหัสหน่วยงาน ก่อนสั่งบันทึก", LastSaid())
                d.Close()
            End Sub)
        Lookups("5E6", "5ED6", "5MC6")
        Dim f = App.Open(Of PED01)(Function(m) m.NavPR_PED01)
        Run(Sub()
                ' PED01 checks the fields in order (code, then name, then department), and each
                ' refused save names only the first one missing.
                f.BtnSave.PerformClick()
                Assert.Equal("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก", LastSaid())
                EnterCode(f.TbxPCODE, "5P6")
                f.BtnSave.PerformClick()
                Assert.Equal("กรุณากรอก ชื่อ-สกุล ก่อนสั่งบันทึก", LastSaid())
                f.TbxPNAME.Text = "ทดสอบ"
                f.BtnSave.PerformClick()
                Assert.Equal("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก", LastSaid())
                ' With a complete employee saved, creating a fund number without a date is
                ' refused, and FUND_DATE stays NULL in the table.
                AddEmployee(f, "5P6", "5E6", "5ED6", "5MC6")
                f.BtnCreateFundNo.PerformClick()
                Assert.Equal("กรุณากรอกวันที่เข้ากองทุนก่อน", LastSaid())
                f.Close()
            End Sub)
        Dim s = App.Open(Of PED21)(Function(m) m.NavPR_PED21)
        Run(Sub()
                ' PED21 refuses a save without a code, with the same text as PED01.
                s.BtnSave.PerformClick()
                Assert.Equal("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก", LastSaid())
                s.Close()
            End Sub)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM CS_DEPARTMENT WHERE GNAME = @p0", "ไม่มีรหัส")))
        Assert.True(IsDBNull(Scalar("SELECT FUND_DATE FROM CS_EMPLOYEE WHERE PCODE = @p0", "5P6")))
    End Sub

    <Fact>
    Public Sub ParamTextAndThDate2DBDate_OnBlankAndFilledInput()
        ' Blank, whitespace-only and Nothing all become DBNull.Value, so the parameter is SQL
        ' NULL; other text is trimmed, so "  ABC " gives "ABC".
        Assert.Equal(DBNull.Value, GlobalFunction.ParamText(""))
        Assert.Equal(DBNull.Value, GlobalFunction.ParamText("   "))
        Assert.Equal(DBNull.Value, GlobalFunction.ParamText(Nothing))
        Assert.Equal("ABC", GlobalFunction.ParamText("  ABC "))
        ' Blank input gives "". Otherwise the dd/MM/yyyy text is trimmed and reordered to
        ' yyyy-MM-dd: "05/03/1990" gives "1990-03-05".
        Assert.Equal("", DateFunction.ThDate2DBDate(""))
        Assert.Equal("", DateFunction.ThDate2DBDate("  "))
        Assert.Equal("1990-03-05", DateFunction.ThDate2DBDate("05/03/1990"))
        Assert.Equal("2024-12-31", DateFunction.ThDate2DBDate(" 31/12/2024 "))
        ' Chained together, an empty date field is sent as NULL.
        Assert.Equal(DBNull.Value, GlobalFunction.ParamText(DateFunction.ThDate2DBDate("")))
    End Sub
End Class
