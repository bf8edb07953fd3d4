' Edits daily attendance records held in DataTable1 and writes them back to CS_ATTENDANCE. Load
' sets up the shared sqlconn, the employee code picker and a fixed status lookup. List fills the
' data through LoadDetail. Save walks every row inside one transaction: Modified rows go to an
' UPDATE or an INSERT, chosen by the EXIST column, and every row is then passed to the
' CS_DAILY_DAYOFF_PCODE procedure. A successful commit is followed by AcceptChanges and a reload.
' The PCODE grid validator looks up an active employee and fills the name and group cells of the
' focused row; all handlers open and close the same sqlconn object per operation.
Imports System.Data.SqlClient
Partial Public Class BCR03_EDIT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. It prepares the connection, the picker and the status list,
    ''' and leaves Save disabled until something else enables it.
    ''' </summary>
    Private Sub BCR03_EDIT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is assigned before anything uses sqlconn, because the same object
        ' is passed to TbxPCODE.InitControl and is later opened by the save and validation
        ' handlers.
        sqlconn.ConnectionString = Configuration.GetSqlConnString

        TbxPCODE.PopUpTextBox.BackColor = Color.Azure

        'Setup Control
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")

        ' Status List
        Dim SL As New DataTable
        ' Both columns are untyped, so every status code is kept and bound as a string, for
        ' example "5" rather than 5.
        SL.Columns.Add("STATUS_CODE")
        SL.Columns.Add("STATUS_NAME")
        ' The first entry has an empty code, so a blank STATUS_CODE in a row still matches an item
        ' in the lookup.
        SL.Rows.Add(New String() {"", "ปกติ"})
        SL.Rows.Add(New String() {"1", "ลากิจ"})
        SL.Rows.Add(New String() {"2", "ลาป่วย"})
        SL.Rows.Add(New String() {"3", "ขาด"})
        SL.Rows.Add(New String() {"4", "พักงาน"})
        SL.Rows.Add(New String() {"5", "สาย"})
        SL.Rows.Add(New String() {"6", "ลืม"})
        SL.Rows.Add(New String() {"7", "ปนง."})
        SL.Rows.Add(New String() {"8", "เข้า รพ."})
        SL.Rows.Add(New String() {"9", "ลาคลอด"})
        SL.Rows.Add(New String() {"10", "อุปสมบท"})
        SL.Rows.Add(New String() {"11", "ทหาร"})
        SL.Rows.Add(New String() {"12", "พนักงานออก"})
        SL.Rows.Add(New String() {"13", "สแกนไม่ติด"})
        SL.Rows.Add(New String() {"14", "พักร้อน"})
        SL.Rows.Add(New String() {"15", "ไม่แจ้ง OT"})
        SL.Rows.Add(New String() {"16", "ปฏิบัติงานนอกสถานที่"})
        SL.Rows.Add(New String() {"19", "OT"})
        SL.Rows.Add(New String() {"20", "โอทีเที่ยง"})
        SL.Rows.Add(New String() {"99", "ABNORMAL"})
        ' Only DataSource is set here, so which of the two columns is shown or stored depends on
        ' how LueStatus is configured elsewhere.
        LueStatus.DataSource = SL

        ' Save starts disabled. Nothing in this file enables it, and Clear disables it again.
        BtnSave.Enabled = False
    End Sub

    Private Sub BtnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnList.Click
        ' Also called at the end of a save that committed, so the grid always shows the stored
        ' data after a successful write.
        LoadDetail()
    End Sub

    ''' <summary>
    ''' Writes the grid back in one transaction. Example: with three rows, one Modified with EXIST
    ''' "Y", one Modified with EXIST "N" and one Unchanged, it runs one UPDATE, one INSERT and three
    ''' procedure calls. The message then reports one edit and one insert.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' ReloadData turns True only after the commit and the message, so a failed save never
        ' triggers LoadDetail.
        Dim CMD As SqlCommand, ReloadData As Boolean = False
        Dim cmdUpdate As SqlCommand, cmdInsert As SqlCommand
        Dim InsertCount As Integer, UpdateCount As Integer
        Cursor = Cursors.WaitCursor
        Try
            UpdateCount = 0 : InsertCount = 0
            ' The connection stays open for the whole loop, and all three commands share
            ' transaction T on it.
            sqlconn.Open()

            ' Prepare Command Insert/Update
            Dim T As SqlTransaction = sqlconn.BeginTransaction

            ' cmdUpdate is the stored-procedure call, despite its name. The UPDATE statement
            ' itself is held in CMD.
            cmdUpdate = sqlconn.CreateCommand
            cmdUpdate.Transaction = T
            cmdUpdate.Connection = sqlconn
            cmdUpdate.CommandType = CommandType.StoredProcedure
            cmdUpdate.CommandText = "[CS_DAILY_DAYOFF_PCODE]"
            ' Parameters are declared once with no value and then refilled for each row inside the
            ' loop.
            cmdUpdate.Parameters.Add("@BRANCH", SqlDbType.VarChar, 255)
            cmdUpdate.Parameters.Add("@PROCESS_DATE", SqlDbType.VarChar, 255)
            cmdUpdate.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            ' USER_ID gets its value here, once, so every row written in this save carries the
            ' same login user.
            cmdUpdate.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            CMD = sqlconn.CreateCommand
            CMD.Transaction = T
            CMD.Connection = sqlconn
            ' BRANCH, SCAN_DATE and PCODE (as loaded) pick the record and are not in the SET list.
            ' An update never moves a record to another key.
            CMD.CommandText = " update CS_ATTENDANCE " & _
                                " set SCAN_TIME1 = @SCAN_TIME1 " & _
                              "   , SCAN_TIME2 = @SCAN_TIME2 " & _
                              "   , SCAN_TIME3 = @SCAN_TIME3 " & _
                              "   , SCAN_TIME4 = @SCAN_TIME4 " & _
                              "   , SCAN_TIME5 = @SCAN_TIME5 " & _
                              "   , SCAN_TIME6 = @SCAN_TIME6 " & _
                              "   , SCAN_IO1 = @SCAN_IO1 " & _
                              "   , SCAN_IO2 = @SCAN_IO2 " & _
                              "   , SCAN_IO3 = @SCAN_IO3 " & _
                              "   , SCAN_IO4 = @SCAN_IO4 " & _
                              "   , SCAN_IO5 = @SCAN_IO5 " & _
                              "   , SCAN_IO6 = @SCAN_IO6 " & _
                              "   , NEXT_DAY_TIME = @NEXT_DAY_TIME " & _
                              "   , SCANS = @SCANS " & _
                              "   , SHIFT = @SHIFT " & _
                              "   , OT1_HOUR = @OT1_HOUR " & _
                              "   , OT2_HOUR = @OT2_HOUR " & _
                              "   , OT3_HOUR = @OT3_HOUR " & _
                              "   , OT_PLUS = @OT_PLUS " & _
                              "   , OFF_HOUR = @OFF_HOUR " & _
                              "   , STATUS_CODE = @STATUS_CODE " & _
                              "   , REMARK = @REMARK " & _
                              "   , [USER_ID] = @USER_ID " & _
                              "   , UPDATE_TIME = getdate() " & _
                                " WHERE BRANCH = @BRANCH  " & _
                        "   and SCAN_DATE = @SCAN_DATE " & _
                        "   and PCODE = @PCODE "
            ' Parameters are matched by name, so the order of these Add calls need not follow the
            ' order of the SQL text.
            CMD.Parameters.Add("@BRANCH", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_DATE", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME1", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME2", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME3", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME4", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME5", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_TIME6", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO1", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO2", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO3", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO4", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO5", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCAN_IO6", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@NEXT_DAY_TIME", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SCANS", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@SHIFT", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@OT1_HOUR", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@OT2_HOUR", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@OT3_HOUR", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@OT_PLUS", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@OFF_HOUR", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@STATUS_CODE", SqlDbType.VarChar, 255)
            CMD.Parameters.Add("@REMARK", SqlDbType.VarChar, 255)
            CMD.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            cmdInsert = sqlconn.CreateCommand
            cmdInsert.Transaction = T
            cmdInsert.Connection = sqlconn
            ' The INSERT also writes PNAME and HOLIDAY_FLAG, which the UPDATE never touches. The
            ' vbTab pieces only add whitespace to the SQL text.
            cmdInsert.CommandText = " insert into CS_ATTENDANCE (BRANCH, PCODE, PNAME, SCAN_DATE, SCAN_TIME1, SCAN_IO1, SCAN_TIME2, SCAN_IO2, SCAN_TIME3, SCAN_IO3 " & _
                                  " " & vbTab & vbTab & ", SCAN_TIME4, SCAN_IO4, SCAN_TIME5, SCAN_IO5, SCAN_TIME6, SCAN_IO6, NEXT_DAY_TIME, SCANS, SHIFT " & _
                                  " " & vbTab & vbTab & ", OT1_HOUR, OT2_HOUR, OT3_HOUR, OT_PLUS, OFF_HOUR, STATUS_CODE, HOLIDAY_FLAG, REMARK, USER_ID, UPDATE_TIME) " & _
                                    " values (@BRANCH, @PCODE, @PNAME, @SCAN_DATE, @SCAN_TIME1, @SCAN_IO1, @SCAN_TIME2, @SCAN_IO2, @SCAN_TIME3, @SCAN_IO3 " & _
                                 " " & vbTab & vbTab & ", @SCAN_TIME4, @SCAN_IO4, @SCAN_TIME5, @SCAN_IO5, @SCAN_TIME6, @SCAN_IO6, @NEXT_DAY_TIME, @SCANS, @SHIFT " & _
                                 " " & vbTab & vbTab & ", @OT1_HOUR, @OT2_HOUR, @OT3_HOUR, @OT_PLUS, @OFF_HOUR, @STATUS_CODE, @HOLIDAY_FLAG, @REMARK, @USER_ID, GETDATE()) "

            cmdInsert.Parameters.Add("@BRANCH", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@PNAME", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_DATE", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME1", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME2", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME3", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME4", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME5", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_TIME6", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO1", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO2", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO3", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO4", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO5", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCAN_IO6", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@NEXT_DAY_TIME", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SCANS", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@SHIFT", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@OT1_HOUR", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@OT2_HOUR", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@OT3_HOUR", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@OT_PLUS", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@OFF_HOUR", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@STATUS_CODE", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@HOLIDAY_FLAG", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.Add("@REMARK", SqlDbType.VarChar, 255)
            cmdInsert.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            ' Only rows in the Modified state are written. EXIST "Y" updates the existing record
            ' and EXIST "N" inserts a new one. Added rows, or any other EXIST value, write
            ' nothing, but they still reach the day-off call below. The screen deletes no row.
            For Each R As DataRow In DataTable1.Rows
                ' A row is treated as an update only when its state is Modified and EXIST is
                ' exactly "Y". Any other EXIST value is not treated as an update.
                If R.RowState = DataRowState.Modified And R("EXIST").ToString = "Y" Then
                    'Update
                    CMD.Parameters("@BRANCH").Value = R("BRANCH")
                    ' SCAN_DATE goes through ThDate2DBDate here, and in the insert and procedure
                    ' branches too, so all three commands get the key date in the same form.
                    CMD.Parameters("@SCAN_DATE").Value = ThDate2DBDate(R("SCAN_DATE").ToString)
                    ' The Original version is used, so a row whose PCODE was edited in the grid
                    ' still targets the record that was loaded.
                    CMD.Parameters("@PCODE").Value = R("PCODE", DataRowVersion.Original)
                    CMD.Parameters("@SCAN_TIME1").Value = ParamText(R("SCAN_TIME1").ToString)
                    CMD.Parameters("@SCAN_TIME2").Value = ParamText(R("SCAN_TIME2").ToString)
                    CMD.Parameters("@SCAN_TIME3").Value = ParamText(R("SCAN_TIME3").ToString)
                    CMD.Parameters("@SCAN_TIME4").Value = ParamText(R("SCAN_TIME4").ToString)
                    CMD.Parameters("@SCAN_TIME5").Value = ParamText(R("SCAN_TIME5").ToString)
                    CMD.Parameters("@SCAN_TIME6").Value = ParamText(R("SCAN_TIME6").ToString)
                    CMD.Parameters("@SCAN_IO1").Value = ParamText(R("SCAN_IO1").ToString)
                    CMD.Parameters("@SCAN_IO2").Value = ParamText(R("SCAN_IO2").ToString)
                    CMD.Parameters("@SCAN_IO3").Value = ParamText(R("SCAN_IO3").ToString)
                    CMD.Parameters("@SCAN_IO4").Value = ParamText(R("SCAN_IO4").ToString)
                    CMD.Parameters("@SCAN_IO5").Value = ParamText(R("SCAN_IO5").ToString)
                    CMD.Parameters("@SCAN_IO6").Value = ParamText(R("SCAN_IO6").ToString)
                    CMD.Parameters("@NEXT_DAY_TIME").Value = ParamText(R("NEXT_DAY_TIME").ToString)
                    CMD.Parameters("@SCANS").Value = ParamText(R("SCANS").ToString)
                    ' SHIFT is passed as it is, without ParamText. A DBNull in the row is
                    ' therefore sent as NULL.
                    CMD.Parameters("@SHIFT").Value = R("SHIFT")
                    CMD.Parameters("@OT1_HOUR").Value = ParamText(R("OT1_HOUR").ToString)
                    CMD.Parameters("@OT2_HOUR").Value = ParamText(R("OT2_HOUR").ToString)
                    CMD.Parameters("@OT3_HOUR").Value = ParamText(R("OT3_HOUR").ToString)
                    CMD.Parameters("@OT_PLUS").Value = ParamText(R("OT_PLUS").ToString)
                    CMD.Parameters("@OFF_HOUR").Value = ParamText(R("OFF_HOUR").ToString)
                    CMD.Parameters("@STATUS_CODE").Value = ParamText(R("STATUS_CODE").ToString)
                    CMD.Parameters("@REMARK").Value = ParamText(R("REMARK").ToString)

                    ' The rows-affected result is ignored. UpdateCount counts statements run, not
                    ' records actually changed.
                    CMD.ExecuteNonQuery()
                    UpdateCount += 1

                ElseIf R.RowState = DataRowState.Modified And R("EXIST").ToString = "N" Then
                    'Insert
                    cmdInsert.Parameters("@BRANCH").Value = R("BRANCH")
                    ' Unlike the update, the insert uses the current PCODE, so an edited code
                    ' becomes the new record's key.
                    cmdInsert.Parameters("@PCODE").Value = R("PCODE")
                    cmdInsert.Parameters("@PNAME").Value = R("PNAME")
                    cmdInsert.Parameters("@SCAN_DATE").Value = ThDate2DBDate(R("SCAN_DATE").ToString)
                    cmdInsert.Parameters("@SCAN_TIME1").Value = ParamText(R("SCAN_TIME1").ToString)
                    cmdInsert.Parameters("@SCAN_TIME2").Value = ParamText(R("SCAN_TIME2").ToString)
                    cmdInsert.Parameters("@SCAN_TIME3").Value = ParamText(R("SCAN_TIME3").ToString)
                    cmdInsert.Parameters("@SCAN_TIME4").Value = ParamText(R("SCAN_TIME4").ToString)
                    cmdInsert.Parameters("@SCAN_TIME5").Value = ParamText(R("SCAN_TIME5").ToString)
                    cmdInsert.Parameters("@SCAN_TIME6").Value = ParamText(R("SCAN_TIME6").ToString)
                    cmdInsert.Parameters("@SCAN_IO1").Value = ParamText(R("SCAN_IO1").ToString)
                    cmdInsert.Parameters("@SCAN_IO2").Value = ParamText(R("SCAN_IO2").ToString)
                    cmdInsert.Parameters("@SCAN_IO3").Value = ParamText(R("SCAN_IO3").ToString)
                    cmdInsert.Parameters("@SCAN_IO4").Value = ParamText(R("SCAN_IO4").ToString)
                    cmdInsert.Parameters("@SCAN_IO5").Value = ParamText(R("SCAN_IO5").ToString)
                    cmdInsert.Parameters("@SCAN_IO6").Value = ParamText(R("SCAN_IO6").ToString)
                    cmdInsert.Parameters("@NEXT_DAY_TIME").Value = ParamText(R("NEXT_DAY_TIME").ToString)
                    cmdInsert.Parameters("@SCANS").Value = ParamText(R("SCANS").ToString)
                    cmdInsert.Parameters("@SHIFT").Value = R("SHIFT")
                    cmdInsert.Parameters("@OT1_HOUR").Value = ParamText(R("OT1_HOUR").ToString)
                    cmdInsert.Parameters("@OT2_HOUR").Value = ParamText(R("OT2_HOUR").ToString)
                    cmdInsert.Parameters("@OT3_HOUR").Value = ParamText(R("OT3_HOUR").ToString)
                    cmdInsert.Parameters("@OT_PLUS").Value = ParamText(R("OT_PLUS").ToString)
                    cmdInsert.Parameters("@OFF_HOUR").Value = ParamText(R("OFF_HOUR").ToString)
                    cmdInsert.Parameters("@STATUS_CODE").Value = ParamText(R("STATUS_CODE").ToString)
                    ' HOLIDAY_FLAG is copied straight from the row without ParamText, like SHIFT.
                    cmdInsert.Parameters("@HOLIDAY_FLAG").Value = R("HOLIDAY_FLAG")
                    cmdInsert.Parameters("@REMARK").Value = ParamText(R("REMARK").ToString)

                    cmdInsert.ExecuteNonQuery()
                    InsertCount += 1
                End If

                ' This step runs for each row in DataTable1, changed or not, after any write for
                ' that row. It uses the current PCODE, while the UPDATE matched on the original
                ' one.
                cmdUpdate.Parameters("@BRANCH").Value = R("BRANCH")
                cmdUpdate.Parameters("@PCODE").Value = R("PCODE")
                cmdUpdate.Parameters("@PROCESS_DATE").Value = ThDate2DBDate(R("SCAN_DATE").ToString)
                cmdUpdate.ExecuteNonQuery()
            Next
            ' The commit is reached only if every row succeeded. An exception anywhere in the loop
            ' skips it and jumps to Catch.
            T.Commit()
            ' Called only after the commit. It resets every RowState to Unchanged and makes
            ' current values the new originals, so a second save would not resend the same edits.
            DataTable1.AcceptChanges()

            ' The message shows UpdateCount and InsertCount, built by concatenating the integers
            ' into the text.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว" & vbCrLf & _
                   "โดยมีการแก้ไข " & UpdateCount & " แถว" & vbCrLf & _
                   "เพิ่มข้อมูล " & InsertCount & " แถว")
            ReloadData = True
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            ' Runs on both success and failure, so the connection is always closed before the
            ' reload below.
            sqlconn.Close()
        End Try

        ' The reload sits outside the Try, after the connection is closed. After a failed save,
        ' DataTable1 keeps its edits and row states, so the user can retry.
        If ReloadData = True Then
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Clearing the DataSet empties DataTable1. Save is then disabled, because there is nothing
        ' left to write.
        DataSet1.Clear()
        BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Acts only on the PCODE column. An empty value clears the related cells. Otherwise the code
    ''' is looked up among employees with a null CANCEL_FLAG, and the editor is accepted or rejected
    ''' based on the result.
    ''' </summary>
    Private Sub AdvBandedGridView1_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        If AdvBandedGridView1.FocusedColumn Is AdvBandedGridView1.Columns("PCODE") Then

            ' An empty code is accepted, and PNAME, GCODE and GNAME are cleared so no stale
            ' employee details stay on the row.
            If e.Value.ToString = "" Then

                AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "PNAME", DBNull.Value)
                AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "GCODE", DBNull.Value)
                AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "GNAME", DBNull.Value)
                e.Valid = True
            Else

                Try
                    sqlconn.Open()
                    Dim CMD As SqlCommand = sqlconn.CreateCommand
                    ' The CANCEL_FLAG is null filter means an employee with any cancel flag set is
                    ' treated as not found.
                    CMD.CommandText = "select PCODE, PNAME, GCODE, GNAME from CS_EMPLOYEE where PCODE = @PCODE and CANCEL_FLAG is null"
                    CMD.Parameters.AddWithValue("@PCODE", e.Value.ToString)
                    Dim RD As SqlDataReader = CMD.ExecuteReader
                    If RD.Read Then
                        ' The typed value is replaced with PCODE exactly as stored in CS_EMPLOYEE,
                        ' so the cell holds the database form of the code.
                        e.Value = RD("PCODE").ToString
                        AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "PNAME", RD("PNAME"))
                        AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "GCODE", RD("GCODE"))
                        AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "GNAME", RD("GNAME"))
                        e.Valid = True
                    Else
                        AdvBandedGridView1.SetRowCellValue(AdvBandedGridView1.FocusedRowHandle, "VABV", DBNull.Value)
                        ' Marking the value invalid with this text keeps the user in the editor
                        ' until the code is changed.
                        e.ErrorText = "ไม่มีรหัสพนักงานนี้"
                        e.Valid = False
                    End If
                Catch ex As Exception
                    ' When the lookup throws, only the message is shown, and e.Valid is left
                    ' unchanged by this handler.
                    MsgBox(ex.Message)
                Finally
                    ' Closes the connection whether or not the lookup succeeded, so the save and
                    ' the next validation can open it again.
                    sqlconn.Close()
                End Try
            End If
        End If
    End Sub

End Class
