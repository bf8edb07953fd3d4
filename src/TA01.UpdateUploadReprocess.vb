' Handles three actions on a daily attendance form, each keyed by a branch and the date typed in
' TbxDATE. The first saves one employee's edited attendance row. The second exports that day's
' authentication log and attendance rows as XML files and sends them over FTP. The third reruns
' attendance processing and reloads the form-level DataTable2 from the result. Each database step
' opens and closes the shared sqlconn itself, so the connection must be closed between calls. A
' last handler keeps the overtime total box in step with its three part boxes.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class TA01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edit panel in two steps. The first step writes the values to the focused grid row
    ''' and to CS_ATTENDANCE, matched on branch, date and PCODE. The second step then runs the
    ''' CS_DAILY_DAYOFF_PCODE stored procedure for the same employee and date.
    ''' </summary>
    Private Sub BtnUpdateRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateRow.Click
        ' Val reads the leading number of each box and gives 0 for blank text. For example, OT1
        ' "2" with OT2 and OT3 blank sums to 2, so saving is refused while the status is empty,
        ' the value the message calls normal.
        If Val(GTbxOT1.Text.Trim()) + Val(GTbxOT2.Text.Trim()) + Val(GTbxOT3.Text.Trim()) > 0 And GLueStatus.EditValue = "" Then
            MessageBox.Show("สถานะจะต้องไม่เท่ากับ [ปกติ]", "Error!", MessageBoxButtons.OK)
            GLueStatus.Focus()
            Exit Sub
        End If

        Dim EditRow As DataRow = Nothing
        ' The in-memory row is only edited when the focused handle is not -999999. Otherwise
        ' EditRow stays Nothing, and the database update below still runs, using the branch from
        ' CboBranch.
        If AdvBandedGridView1.FocusedRowHandle <> -999999 Then
            ' GetDataSourceRowIndex maps the view's row handle to the index in DataTable2. The
            ' grid's sort or filter order can differ from the table's row order.
            EditRow = DataTable2.Rows(AdvBandedGridView1.GetDataSourceRowIndex(AdvBandedGridView1.FocusedRowHandle))
            With EditRow
                .BeginEdit()
                .Item("SHIFT") = GTbxSHIFT.Text
                .Item("OT1_HOUR") = ParamText(GTbxOT1.Text)
                .Item("OT2_HOUR") = ParamText(GTbxOT2.Text)
                .Item("OT3_HOUR") = ParamText(GTbxOT3.Text)
                .Item("OT") = ParamText(GTbxOT_TOTAL.Text)
                .Item("OT_PLUS") = ParamText(GTbxOT_PLUS.Text)
                .Item("OFF_HOUR") = ParamText(GTbxOFF_HOUR.Text)
                .Item("STATUS_CODE") = GLueStatus.EditValue
                .Item("REMARK") = ParamText(GTbxREMARK.Text)
                .Item("SCAN_TIME1") = ParamText(GTbxSCAN_TIME1.Text)
                .Item("SCAN_IO1") = ParamText(GTbxSCAN_IO1.Text)
                .Item("SCAN_TIME2") = ParamText(GTbxSCAN_TIME2.Text)
                .Item("SCAN_IO2") = ParamText(GTbxSCAN_IO2.Text)
                .Item("SCAN_TIME3") = ParamText(GTbxSCAN_TIME3.Text)
                .Item("SCAN_IO3") = ParamText(GTbxSCAN_IO3.Text)
                .Item("SCAN_TIME4") = ParamText(GTbxSCAN_TIME4.Text)
                .Item("SCAN_IO4") = ParamText(GTbxSCAN_IO4.Text)
                .Item("SCAN_TIME5") = ParamText(GTbxSCAN_TIME5.Text)
                .Item("SCAN_IO5") = ParamText(GTbxSCAN_IO5.Text)
                .Item("SCAN_TIME6") = ParamText(GTbxSCAN_TIME6.Text)
                .Item("SCAN_IO6") = ParamText(GTbxSCAN_IO6.Text)

                ' The in-memory row edit stays open until the database update below ends, and a
                ' failed update cancels it.
                SplitContainer1.SplitterDistance = 0
            End With
        End If

        Try
            ' Open raises an error if sqlconn is already open, so every block in this file closes
            ' it in its Finally.
            sqlconn.Open()
            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandText = " update CS_ATTENDANCE " & _
                                 " set OT1_HOUR = @OT1_HOUR " & _
                                 "   , OT2_HOUR = @OT2_HOUR " & _
                                 "   , OT3_HOUR = @OT3_HOUR " & _
                                 "   , OT_PLUS = @OT_PLUS " & _
                                 "   , OFF_HOUR = @OFF_HOUR " & _
                                 "   , SHIFT = @SHIFT " & _
                                 "   , STATUS_CODE = @STATUS_CODE " & _
                                 "   , REMARK = @REMARK " & _
                                 "   , SCAN_TIME1 = @SCAN_TIME1 " & _
                                 "   , SCAN_IO1 = @SCAN_IO1 " & _
                                 "   , SCAN_TIME2 = @SCAN_TIME2 " & _
                                 "   , SCAN_IO2 = @SCAN_IO2 " & _
                                 "   , SCAN_TIME3 = @SCAN_TIME3 " & _
                                 "   , SCAN_IO3 = @SCAN_IO3 " & _
                                 "   , SCAN_TIME4 = @SCAN_TIME4 " & _
                                 "   , SCAN_IO4 = @SCAN_IO4 " & _
                                 "   , SCAN_TIME5 = @SCAN_TIME5 " & _
                                 "   , SCAN_IO5 = @SCAN_IO5 " & _
                                 "   , SCAN_TIME6 = @SCAN_TIME6 " & _
                                 "   , SCAN_IO6 = @SCAN_IO6 " & _
                                 "   , [USER_ID] = @USER_ID " & _
                                 "   , UPDATE_TIME = getdate() " & _
                                 " WHERE BRANCH = @BRANCH  " & _
                                 "   and SCAN_DATE = @SCAN_DATE " & _
                                 "   and PCODE = @PCODE "
            ' The branch comes from the edited row when there is one, so the WHERE clause matches
            ' the row shown even if CboBranch has since changed.
            sqlcomm.Parameters.AddWithValue("@BRANCH", If(EditRow Is Nothing, CboBranch.Text, EditRow("BRANCH")))
            sqlcomm.Parameters.AddWithValue("@SCAN_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
            sqlcomm.Parameters.AddWithValue("@PCODE", GTbxPCODE.Text)

            sqlcomm.Parameters.AddWithValue("@OT1_HOUR", ParamText(GTbxOT1.Text))
            sqlcomm.Parameters.AddWithValue("@OT2_HOUR", ParamText(GTbxOT2.Text))
            sqlcomm.Parameters.AddWithValue("@OT3_HOUR", ParamText(GTbxOT3.Text))
            sqlcomm.Parameters.AddWithValue("@OT_PLUS", ParamText(GTbxOT_PLUS.Text))
            sqlcomm.Parameters.AddWithValue("@OFF_HOUR", ParamText(GTbxOFF_HOUR.Text))
            sqlcomm.Parameters.AddWithValue("@SHIFT", ParamText(GTbxSHIFT.Text))
            ' CStr turns the lookup's EditValue into text before ParamText is applied, as is done
            ' for the other boxes.
            sqlcomm.Parameters.AddWithValue("@STATUS_CODE", ParamText(CStr(GLueStatus.EditValue)))
            sqlcomm.Parameters.AddWithValue("@REMARK", ParamText(GTbxREMARK.Text))
            ' A blank time box is stored as NULL. Otherwise the converted date text, a space and
            ' the time text are sent as one string. For example, time "08:30" becomes the
            ' converted date followed by " 08:30", and SQL Server must be able to convert it to
            ' the column's type.
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME1", IIf(GTbxSCAN_TIME1.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME1.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO1", ParamText(GTbxSCAN_IO1.Text))
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME2", IIf(GTbxSCAN_TIME2.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME2.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO2", ParamText(GTbxSCAN_IO2.Text))
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME3", IIf(GTbxSCAN_TIME3.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME3.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO3", ParamText(GTbxSCAN_IO3.Text))
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME4", IIf(GTbxSCAN_TIME4.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME4.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO4", ParamText(GTbxSCAN_IO4.Text))
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME5", IIf(GTbxSCAN_TIME5.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME5.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO5", ParamText(GTbxSCAN_IO5.Text))
            sqlcomm.Parameters.AddWithValue("@SCAN_TIME6", IIf(GTbxSCAN_TIME6.Text.Trim = "", DBNull.Value, ParamText(ThDate2DBDate(TbxDATE.Text) & " " & GTbxSCAN_TIME6.Text)))
            sqlcomm.Parameters.AddWithValue("@SCAN_IO6", ParamText(GTbxSCAN_IO6.Text))

            sqlcomm.Parameters.AddWithValue("@USER_ID", LoginUser)
            ' When no row matches the branch, date and PCODE, nothing is updated and no error is
            ' raised, so the success message still shows.
            sqlcomm.ExecuteNonQuery()
            ' The row edit is committed only after the database accepted the update, so the grid
            ' and CS_ATTENDANCE stay alike.
            If EditRow IsNot Nothing Then EditRow.EndEdit()


            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            ' CancelEdit rolls the row back to its values from before BeginEdit, undoing every
            ' field set above.
            If EditRow IsNot Nothing Then EditRow.CancelEdit()
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            sqlconn.Close()
        End Try

        ' The Catch above does not leave the method, so this procedure call runs whether or not
        ' the update succeeded.
        Try
            sqlconn.Open()
            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            sqlcomm.Connection = sqlconn
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[CS_DAILY_DAYOFF_PCODE]"
            ' The branch here always comes from CboBranch, not from the edited row as in the
            ' update above.
            sqlcomm.Parameters.AddWithValue("@BRANCH", CboBranch.Text)
            sqlcomm.Parameters.AddWithValue("@PROCESS_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
            sqlcomm.Parameters.AddWithValue("@PCODE", GTbxPCODE.Text)
            sqlcomm.Parameters.AddWithValue("@USER_ID", LoginUser)
            sqlcomm.ExecuteNonQuery()

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads two tables for the chosen date and branch, writes each to an XML file in the temp
    ''' folder, uploads both over FtpConnection1 and deletes each local file once it is sent.
    ''' </summary>
    Private Sub BtnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpload.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim DataTable1 As New DataTable
            Dim SqlDataAdapter1 As New SqlClient.SqlDataAdapter
            SqlDataAdapter1.SelectCommand = sqlconn.CreateCommand
            With SqlDataAdapter1.SelectCommand
                .CommandText = " select BRANCH, EVENT_TIME, [USER_ID], [USER_NAME], DEPARTMENT, TERMINAL_ID " & _
                                " 	, TERMINAL_NAME, AUTHEN_TYPE, RESULT, FUNCTION_KEY, UPDATE_USER, UPDATE_TIME " & _
                                " from AUTHEN_EVENT_LOG " & _
                                " where CONVERT(varchar(10), EVENT_TIME, 20) = @DATE " & _
                                "   and BRANCH = @BRANCH "
                .Parameters.AddWithValue("@DATE", ThDate2DBDate(TbxDATE.Text.Trim))
                .Parameters.AddWithValue("@BRANCH", CboBranch.Text)
            End With
            SqlDataAdapter1.Fill(DataTable1)

            ' This local DataTable2 hides the form-level table of the same name, so the export
            ' never touches the table behind the grid.
            Dim DataTable2 As New DataTable
            Dim SqlDataAdapter2 As New SqlClient.SqlDataAdapter
            SqlDataAdapter2.SelectCommand = sqlconn.CreateCommand
            With SqlDataAdapter2.SelectCommand
                ' Style 103 gives dd/mm/yyyy. Style 114 gives hh:mi:ss:mmm, cut to hh:mi:ss by
                ' varchar(8), so the file carries dates and times as text.
                .CommandText = " SELECT BRANCH, PCODE, PNAME, CONVERT(VARCHAR(10), SCAN_DATE, 103) SCAN_DATE " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME1, 114) SCAN_TIME1 " & _
                                " 	, SCAN_IO1 " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME2, 114) SCAN_TIME2 " & _
                                " 	, SCAN_IO2 " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME3, 114) SCAN_TIME3 " & _
                                " 	, SCAN_IO3 " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME4, 114) SCAN_TIME4 " & _
                                " 	, SCAN_IO4 " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME5, 114) SCAN_TIME5 " & _
                                " 	, SCAN_IO5 " & _
                                " 	, CONVERT(VARCHAR(8), SCAN_TIME6, 114) SCAN_TIME6 " & _
                                " 	, SCAN_IO6, NEXT_DAY_TIME " & _
                                " 	, SCANS, SHIFT, OT1_HOUR, OT2_HOUR, OT3_HOUR, OT_PLUS, OFF_HOUR, STATUS_CODE " & _
                                " 	, HOLIDAY_FLAG, REMARK, [USER_ID], UPDATE_TIME 	, OT1_HOUR+OT2_HOUR+OT3_HOUR OT " & _
                                " FROM CS_ATTENDANCE  " & _
                                " WHERE BRANCH = @BRANCH and SCAN_DATE = @SCAN_DATE " & _
                                " ORDER BY PCODE "
                .Parameters.AddWithValue("@SCAN_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
                .Parameters.AddWithValue("@BRANCH", CboBranch.Text)
            End With
            SqlDataAdapter2.Fill(DataTable2)

            DataTable1.TableName = "AUTHEN_EVENT_LOG"
            ' The file name is the converted date, an underscore, the trimmed branch and a fixed
            ' suffix, so each date and branch pair gets its own name on the server.
            Dim File1Name As String = ThDate2DBDate(TbxDATE.Text.Trim) & "_" & CboBranch.Text.Trim & "_AUTHEN_LOG.XML"
            ' FileMode.Create overwrites a file of the same name left by an earlier run.
            Dim FS1 As New FileStream(System.IO.Path.GetTempPath & File1Name, FileMode.Create)
            Dim DataWriter1 As New Xml.XmlTextWriter(FS1, System.Text.Encoding.Unicode)
            ' WriteSchema puts the table's schema into the file ahead of the rows, so a reader can
            ' rebuild the column types.
            DataTable1.WriteXml(DataWriter1, XmlWriteMode.WriteSchema)
            ' Closing the writer flushes and closes the file stream, which the upload below needs
            ' to read the file.
            DataWriter1.Close()


            DataTable2.TableName = "CS_ATTENDANCE"
            Dim File2Name As String = ThDate2DBDate(TbxDATE.Text.Trim) & "_" & CboBranch.Text.Trim & "_ATTENDANCE.XML"

            Dim FS2 As New FileStream(System.IO.Path.GetTempPath & File2Name, FileMode.Create)
            Dim DataWriter2 As New Xml.XmlTextWriter(FS2, System.Text.Encoding.Unicode)
            DataTable2.WriteXml(DataWriter2, XmlWriteMode.WriteSchema)
            DataWriter2.Close()

            Try
                ' Up to five connect attempts, back to back with no delay. If all five fail, the
                ' last connect error is raised and lands in the Catch.
                Dim tryConnect As Integer = 5
                While tryConnect > 0
                    Try
                        FtpConnection1.Connect()
                        Exit While
                    Catch ex As Exception
                        tryConnect -= 1
                        ' The bare Throw re-raises the last connect error unchanged, which ends
                        ' the retry loop.
                        If tryConnect = 0 Then Throw
                    End Try
                End While
                FtpConnection1.ServerDirectory = "/httpdocs/CS_XML/PAYROLL"
                FtpConnection1.UploadFile(System.IO.Path.GetTempPath & File1Name, File1Name)
                ' Each temp file is deleted only after its upload returns. After a failure, the
                ' remaining files stay in the temp folder until the next run overwrites them.
                File.Delete(System.IO.Path.GetTempPath & File1Name)

                FtpConnection1.UploadFile(System.IO.Path.GetTempPath & File2Name, File2Name)
                File.Delete(System.IO.Path.GetTempPath & File2Name)
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBox(ex.Message)
                ' Exit Sub skips the success message, but the Finally here and the outer Finally
                ' still run.
                Exit Sub
            Finally
                ' The FTP connection is closed on success and on failure, but only if the connect
                ' succeeded.
                If FtpConnection1.IsConnected Then FtpConnection1.Close()
            End Try

            MsgBox("ส่งบันทึกประจำวันเรียบร้อยแล้ว")

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnReprocess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReprocess.Click
        ' Cancel is the default button, so pressing Enter on the warning does nothing.
        If MessageBox.Show("ข้อมูลที่มีอยู่เดิมจะถูกแทนที่ด้วยข้อมูลจากการประมวลผล ต้องการดำเนินการหรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                Dim SqlDataAdapter1 As New SqlClient.SqlDataAdapter
                SqlDataAdapter1.SelectCommand = sqlconn.CreateCommand
                SqlDataAdapter1.SelectCommand.Connection = sqlconn
                SqlDataAdapter1.SelectCommand.CommandType = CommandType.StoredProcedure
                SqlDataAdapter1.SelectCommand.CommandText = "[CS_TIME_ATTENDANCE_EXEC]"
                SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@PROCESS_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
                SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@BRANCH", CboBranch.Text)
                SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USER", LoginUser)

                ' The result is filled into a copy first, so the grid is cleared and refilled
                ' only after the stored procedure returns.
                Dim NewRows As DataTable = DataTable2.Clone()
                ' Fill opens sqlconn itself when it is closed and closes it again afterwards,
                ' which is why this block has no Open or Close. Clone copies only the columns of
                ' DataTable2, so the procedure's result columns are matched by name into that
                ' structure.
                SqlDataAdapter1.Fill(NewRows)
                DataTable2.Clear()
                DataTable2.Merge(NewRows)

                MsgBox("ประมวลผลใหม่เรียบร้อยแล้ว")

            Catch ex As Exception
                ' If the procedure or the Fill fails, DataTable2 keeps its old rows, because it is
                ' cleared only after the Fill.
                MsgBox(ex.Message)
            End Try

        End If

    End Sub

    Private Sub GTbxOT_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTbxOT3.EditValueChanged, GTbxOT2.EditValueChanged, GTbxOT1.EditValueChanged
        ' Val gives 0 for blank or non-numeric text, so the total stays usable while typing. For
        ' example, "1.5", "2" and "" give 3.5, and that number is turned into text for the box.
        GTbxOT_TOTAL.Text = Val(GTbxOT1.Text) + Val(GTbxOT2.Text) + Val(GTbxOT3.Text)
    End Sub

End Class
