Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Pay periods (PED09), working days (PED10) and public holidays (HOLIDAY) of a year, through their
''' grids. Each test uses its own years (2091-2099) so the rows it finds are its own.
''' </summary>
Public Class CalendarTests
    ''' <summary>
    ''' The message every screen shows after a successful save; each save below is judged by
    ''' comparing LastSaid() with it.
    ''' </summary>
    Private Const Saved As String = "บันทึกข้อมูลเรียบร้อยแล้ว"
    ''' <summary>
    ''' The message expected as the only one shown when Save is clicked with the year box empty.
    ''' </summary>
    Private Const NeedYear As String = "กรุณากรอกปี ก่อนสั่งบันทึก"

    ''' <summary>The grid's rows and cells (the DataGridView inside the GridControl).</summary>
    Private Shared Function Cells(gc As GridControl) As DataGridView
        ' Searches every nested control of the GridControl for the DataGridView named
        ' GridDataGridView, on the UI thread through Run; First throws if the grid has none.
        Return Run(Function() AllControls(gc).OfType(Of DataGridView)().First(Function(g) g.Name = "GridDataGridView"))
    End Function

    ''' <summary>Types the year into the box and leaves it, as a user does (the screens reload on Leave).</summary>
    Private Shared Sub ShowYear(year As TextEdit, grid As GridControl, text As String)
        ' The grid is looked up before the UI work so that the focus can later move to it.
        Dim g = Cells(grid)
        ' Focus goes to the year box before its text changes, then to the grid, so the box's Leave
        ' handler runs and the screen reloads that year's rows.
        Run(Sub()
                year.FindForm().Activate()
                year.Focus()
                year.Text = text
                g.Focus()
            End Sub)
    End Sub

    Private Shared Function Shown(g As DataGridView, row As Integer, field As String) As String
        ' The column is found by its bound field, not by its position; FormattedValue gives the
        ' text as the grid shows it, so dates come back as dd/MM/yyyy.
        Return Run(Function()
                       Dim col = g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = field)
                       Return CStr(g.Rows(row).Cells(col.Index).FormattedValue)
                   End Function)
    End Function

    Private Shared Sub Click(b As SimpleButton)
        Run(Sub() b.PerformClick())
    End Sub

    ''' <summary>
    ''' The grid's navigator buttons are found by Name ("Append", "Remove") among all its nested
    ''' controls and clicked on the UI thread.
    ''' </summary>
    Private Shared Sub Navigator(gc As GridControl, button As String)
        Run(Sub() AllControls(gc).OfType(Of Button)().First(Function(b) b.Name = button).PerformClick())
    End Sub

    <Fact>
    Public Sub PED09_PeriodsOfYear_EditedSaved_ReadBack()
        Dim f = App.Open(Of PED09)(Function(m) m.NavPR_PED09)
        Try
            ShowYear(f.TbxYEAR, f.GridControl1, "2091")
            Dim g = Cells(f.GridControl1)
            ' A year with no saved rows still shows 12 period rows, and row 11 is period 12.
            Assert.Equal(12, Run(Function() g.Rows.Count))
            Assert.Equal("12", Shown(g, 11, "PERIOD_NO"))
            ' Dates are typed in dd/MM/yyyy, the form the grid displays.
            EditCell(f.GridControl1, 0, "BEGIN_DATE", "26/12/2090")
            EditCell(f.GridControl1, 0, "END_DATE", "25/01/2091")
            EditCell(f.GridControl1, 0, "BEGIN_DATE1", "26/12/2090")
            EditCell(f.GridControl1, 1, "BEGIN_DATE", "26/01/2091")
            EditCell(f.GridControl1, 1, "END_DATE2", "25/02/2091")
            ' Months and years of the two sets are not grid columns; they go with the row.
            Run(Sub()
                    f.BandedGridView1.SetRowCellValue(0, "MONTH1", "12")
                    f.BandedGridView1.SetRowCellValue(0, "YEAR1", "2090")
                End Sub)
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            Assert.Equal(12L, CLng(Scalar("select count(*) from CS_ROUND where BONUS_YEAR = 2091")))
            ' Style 120 is translated like style 20, to LEFT(DATE_FORMAT(END_DATE2,'%Y-%m-%d
            ' %H:%i:%s'),10); for example, 2091-02-25 00:00:00 is cut to "2091-02-25".
            Assert.Equal("2091-02-25", Scalar("select convert(varchar(10), END_DATE2, 120) from CS_ROUND where BONUS_YEAR = 2091 and PERIOD_NO = 2"))
            Assert.Equal(2090, CInt(Scalar("select YEAR1 from CS_ROUND where BONUS_YEAR = 2091 and PERIOD_NO = 1")))

            ' Switching to an empty year and back makes the screen reload 2091 from the database,
            ' so the checks that follow read stored values rather than leftover edits.
            ShowYear(f.TbxYEAR, f.GridControl1, "2092")
            Assert.Equal("", Shown(g, 0, "BEGIN_DATE"))
            ShowYear(f.TbxYEAR, f.GridControl1, "2091")
            Assert.Equal("26/12/2090", Shown(g, 0, "BEGIN_DATE"))
            Assert.Equal("25/01/2091", Shown(g, 0, "END_DATE"))
            Assert.Equal("25/02/2091", Shown(g, 1, "END_DATE2"))
            Assert.Equal("12", Run(Function() f.DataTable1.Rows(0)("MONTH1").ToString()))
            ' The update-user box shows the name used at login.
            Assert.Equal(App.User, Run(Function() f.TbxUpdateUser.Text))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub PED10_DaysOfMonths_FooterSums_SavedWithTotal_ReadBack()
        Dim f = App.Open(Of PED10)(Function(m) m.NavPR_PED10)
        Try
            ShowYear(f.TbxYEAR, f.GridControl1, "2093")
            Dim g = Cells(f.GridControl1)
            Assert.Equal(12, Run(Function() g.Rows.Count))
            For i = 0 To 11
                ' Row 1 is February with 20 days and the other eleven months have 22, so the total
                ' is 11 × 22 + 20 = 262.
                EditCell(f.GridControl1, i, "QTY_DAY", If(i = 1, "20", "22"))
            Next
            ' The grid's footer panel shows the running sum after the edits and before the save.
            Assert.Contains(": 262", Run(Function() AllControls(f.GridControl1).First(Function(c) c.Name = "FooterPanel").Text))
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            ' Each of the 12 month rows is stored with the year's total of 262.
            Assert.Equal(12L, CLng(Scalar("select count(*) from CS_WORK_DAY where [YEAR] = 2093 and TOTAL_DAY = 262")))
            Assert.Equal(20, CInt(Scalar("select QTY_DAY from CS_WORK_DAY where [YEAR] = 2093 and [MONTH] = 2")))

            ShowYear(f.TbxYEAR, f.GridControl1, "2094")
            Assert.Equal("", Shown(g, 1, "QTY_DAY"))
            ShowYear(f.TbxYEAR, f.GridControl1, "2093")
            Assert.Equal("20", Shown(g, 1, "QTY_DAY"))
            Assert.Equal("262", Run(Function() f.DataTable1.Rows(11)("TOTAL_DAY").ToString()))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub HOLIDAY_RowsAppendedEdited_SaveReplacesYear_ReadBack()
        Dim f = App.Open(Of HOLIDAY)(Function(m) m.NavHOLIDAY)
        Try
            ShowYear(f.TbxYEAR, f.GridControl1, "2095")
            Dim g = Cells(f.GridControl1)
            ' Year 2095 starts with no holidays, so the rows appended below are rows 0 and 1.
            Assert.Equal(0, Run(Function() g.Rows.Count))
            Navigator(f.GridControl1, "Append")
            EditCell(f.GridControl1, 0, "HOLIDAY_DATE", "01/01/2095")
            EditCell(f.GridControl1, 0, "REM", "New year")
            Navigator(f.GridControl1, "Append")
            EditCell(f.GridControl1, 1, "HOLIDAY_DATE", "13/04/2095")
            EditCell(f.GridControl1, 1, "REM", "Songkran")
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            Assert.Equal(2L, CLng(Scalar("select count(*) from CS_HOLIDAY where YEAR(HOLIDAY_DATE) = 2095")))

            ShowYear(f.TbxYEAR, f.GridControl1, "2096")
            Assert.Equal(0, Run(Function() g.Rows.Count))
            ShowYear(f.TbxYEAR, f.GridControl1, "2095")
            Assert.Equal(2, Run(Function() g.Rows.Count))
            ' The order of the reloaded rows is not assumed; the Songkran row is located by its
            ' REM text.
            Dim songkran = If(Shown(g, 0, "REM") = "Songkran", 0, 1)
            Assert.Equal("13/04/2095", Shown(g, songkran, "HOLIDAY_DATE"))
            EditCell(f.GridControl1, songkran, "REM", "Songkran day")
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            ' The string literal is left as it is by the SQL translation and is compared as a
            ' date.
            Assert.Equal("Songkran day", Scalar("select REM from CS_HOLIDAY where HOLIDAY_DATE = '2095-04-13'"))
            ' The count stays at 2 after the second save, so saving replaces the year's rows
            ' instead of adding to them.
            Assert.Equal(2L, CLng(Scalar("select count(*) from CS_HOLIDAY where YEAR(HOLIDAY_DATE) = 2095")))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub EmptyYear_IsRefused_OnEachScreen()
        Dim p9 = App.Open(Of PED09)(Function(m) m.NavPR_PED09)
        Dim p10 = App.Open(Of PED10)(Function(m) m.NavPR_PED10)
        Dim h = App.Open(Of HOLIDAY)(Function(m) m.NavHOLIDAY)
        Try
            ' All three screens are open at the same time, and each one is checked in turn with
            ' its own year box and Save button.
            For Each s In {Tuple.Create(p9.TbxYEAR, p9.BtnSave), Tuple.Create(p10.TbxYEAR, p10.BtnSave), Tuple.Create(h.TbxYEAR, h.BtnSave)}
                Run(Sub() s.Item1.Text = "")
                ' The message list is cleared before each click, so the assertion shows that
                ' exactly one message, the year prompt, was shown for that save.
                Said.Clear()
                Click(s.Item2)
                Assert.Equal({NeedYear}, Said.ToArray())
            Next
        Finally
            Run(Sub()
                    p9.Close()
                    p10.Close()
                    h.Close()
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub HOLIDAY_RemovedRow_IsNotSaved()
        Dim f = App.Open(Of HOLIDAY)(Function(m) m.NavHOLIDAY)
        Try
            ShowYear(f.TbxYEAR, f.GridControl1, "2097")
            Dim g = Cells(f.GridControl1)
            ' Each appended row is the last row, so its index is Rows.Count - 1 at the moment it
            ' is edited.
            For Each d In {"01/05/2097", "05/05/2097", "10/05/2097"}
                Navigator(f.GridControl1, "Append")
                EditCell(f.GridControl1, Run(Function() g.Rows.Count) - 1, "HOLIDAY_DATE", d)
            Next
            ' An appended row removed before the save, then a stored one removed after it.
            Run(Sub() g.CurrentCell = g.Rows(2).Cells(0))
            ' Row 2 (10/05) is removed before anything is stored, so only two dates reach the
            ' database.
            Navigator(f.GridControl1, "Remove")
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            Assert.Equal(2L, CLng(Scalar("select count(*) from CS_HOLIDAY where YEAR(HOLIDAY_DATE) = 2097")))
            ' The order after the save is not assumed; the index of the 01/05 row is looked up.
            Dim row = If(Shown(g, 0, "HOLIDAY_DATE") = "01/05/2097", 0, 1)
            Run(Sub() g.CurrentCell = g.Rows(row).Cells(0))
            ' A row that is already stored is removed, and the next save must delete it, leaving
            ' only 05/05.
            Navigator(f.GridControl1, "Remove")
            Assert.Equal(1, Run(Function() g.Rows.Count))
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            Assert.Equal("2097-05-05", Scalar("select convert(varchar(10), HOLIDAY_DATE, 120) from CS_HOLIDAY where YEAR(HOLIDAY_DATE) = 2097"))
            Assert.Equal(1, Run(Function() g.Rows.Count))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub FailedRow_RollsBackWholeSave()
        Dim f = App.Open(Of HOLIDAY)(Function(m) m.NavHOLIDAY)
        Try
            ShowYear(f.TbxYEAR, f.GridControl1, "2098")
            Dim g = Cells(f.GridControl1)
            Navigator(f.GridControl1, "Append")
            EditCell(f.GridControl1, 0, "HOLIDAY_DATE", "01/06/2098")
            Click(f.BtnSave)
            Assert.Equal(Saved, LastSaid())
            ' The same date twice: the second insert fails after the year's rows were deleted.
            Navigator(f.GridControl1, "Append")
            EditCell(f.GridControl1, 1, "HOLIDAY_DATE", "02/06/2098")
            Navigator(f.GridControl1, "Append")
            ' The duplicate date makes the third row's insert fail during the save.
            EditCell(f.GridControl1, 2, "HOLIDAY_DATE", "02/06/2098")
            Click(f.BtnSave)
            Assert.NotEqual(Saved, LastSaid())
            ' Only 01/06 remains for 2098, so the earlier delete of the year's rows was undone
            ' along with the failed insert.
            Assert.Equal("2098-06-01", Scalar("select convert(varchar(10), HOLIDAY_DATE, 120) from CS_HOLIDAY where YEAR(HOLIDAY_DATE) = 2098"))
            ' The failed save keeps the user's rows on screen.
            Assert.Equal(3, Run(Function() g.Rows.Count))
        Finally
            Run(Sub() f.Close())
        End Try

        ' PED09: a date the mask lets through (31/02) fails on period 5, after periods 1-4 were sent.
        Dim p = App.Open(Of PED09)(Function(m) m.NavPR_PED09)
        Try
            ShowYear(p.TbxYEAR, p.GridControl1, "2099")
            Dim g = Cells(p.GridControl1)
            EditCell(p.GridControl1, 0, "BEGIN_DATE", "01/01/2099")
            Click(p.BtnSave)
            Assert.Equal(Saved, LastSaid())
            ' Period 1 is changed first, so the rollback check that follows covers a row that was
            ' sent before the failure.
            EditCell(p.GridControl1, 0, "BEGIN_DATE", "02/01/2099")
            EditCell(p.GridControl1, 4, "BEGIN_DATE", "31/02/2099")
            Click(p.BtnSave)
            Assert.NotEqual(Saved, LastSaid())
            ' Period 1 still reads 2099-01-01, so its update was rolled back when period 5 failed.
            Assert.Equal("2099-01-01", Scalar("select convert(varchar(10), BEGIN_DATE, 120) from CS_ROUND where BONUS_YEAR = 2099 and PERIOD_NO = 1"))
            ' The screen keeps the user's unsaved edit to period 1.
            Assert.Equal("02/01/2099", Shown(g, 0, "BEGIN_DATE"))
        Finally
            Run(Sub() p.Close())
        End Try
    End Sub
End Class
