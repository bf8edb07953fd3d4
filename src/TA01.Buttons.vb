' Handles the buttons and grid events of the TA01 attendance form. Import filters the rows of
' DataTable1 by the date in TbxDATE and sends each one to a stored procedure. It then runs the
' attendance procedure, which reloads DataTable2. List reloads DataTable2 directly, and Save
' writes back the DataTable2 rows the user has edited. Export, report and the edit panel all work
' from DataTable2 and the branch and date controls. Every database handler opens and closes the
' shared sqlconn within its own call, or lets the adapter do so.
Imports System.Data.SqlClient

Partial Public Class TA01
    Inherits System.Windows.Forms.Form

#Region "Button"

    ''' <summary>
    ''' Runs in two phases: it filters the source rows in memory first, then sends them to the
    ''' database on a single open connection.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim IE As Integer = 0
            ' Clone copies only the schema, so tmpTable starts empty and receives just the rows
            ' that pass the date filter.
            Dim tmpTable As DataTable = DataTable1.Clone
            For Each row0 As DataRow In DataTable1.Rows
                ' CDate throws if EVENT_TIME is null or not a date, and the whole import then
                ' stops with a message before anything is sent.
                Dim xxx As Date = CDate(row0("EVENT_TIME"))
                ' The match is done on text, so TbxDATE must hold exactly this two-digit day/month
                ' form as the current culture formats it, including its calendar year.
                Dim yyy = xxx.ToString("dd/MM/yyyy")

                If TbxDATE.Text.Trim = yyy Then
                    tmpTable.ImportRow(row0)
                End If

                ' An event stamped the day after the entered date also qualifies. A single row
                ' can't meet both tests because the two dates differ by a day, so no row is
                ' imported twice.
                If TbxDATE.Text.Trim = xxx.AddDays(-1).ToString("dd/MM/yyyy") Then
                    tmpTable.ImportRow(row0)
                End If

            Next
            tmpTable.AcceptChanges()
            ' The connection is opened only after filtering succeeds and is closed in Finally
            ' whether the import succeeds or fails.
            sqlconn.Open()

            Dim xCmd As SqlCommand = sqlconn.CreateCommand()
            xCmd.Connection = sqlconn

            ' CommandTimeout is in seconds.
            xCmd.CommandTimeout = 60000

            xCmd.CommandType = CommandType.StoredProcedure
            xCmd.CommandText = "[CS_IMPORT_AUTHEN_LOG]"

            ' Branch and update user are fixed for the whole run. The other parameters are created
            ' once here and only their values change per row, so one command object serves every
            ' row.
            xCmd.Parameters.AddWithValue("@p_BRANCH", CboBranch.Text)
            xCmd.Parameters.Add("@p_EVENT_TIME", SqlDbType.DateTime)
            xCmd.Parameters.Add("@p_USER_ID", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_USER_NAME", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_DEPARTMENT", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_TERMINAL_ID", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_TERMINAL_NAME", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_AUTHEN_TYPE", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_RESULT", SqlDbType.VarChar)
            xCmd.Parameters.Add("@p_FUNCTION_KEY", SqlDbType.VarChar)

            xCmd.Parameters.AddWithValue("@p_UPDATE_USER", Configuration.LoginUser)

            For Each Row As DataRow In tmpTable.Rows

                xCmd.Parameters("@p_EVENT_TIME").Value = Row("EVENT_TIME")
                xCmd.Parameters("@p_USER_ID").Value = Row("USER_ID")
                xCmd.Parameters("@p_USER_NAME").Value = Row("USER_NAME")
                xCmd.Parameters("@p_DEPARTMENT").Value = Row("DEPARTMENT")
                xCmd.Parameters("@p_TERMINAL_ID").Value = Row("TERMINAL_ID")
                ' These four parameters are always sent as empty strings and are never taken from
                ' the source row.
                xCmd.Parameters("@p_TERMINAL_NAME").Value = ""
                xCmd.Parameters("@p_AUTHEN_TYPE").Value = ""
                xCmd.Parameters("@p_RESULT").Value = ""
                xCmd.Parameters("@p_FUNCTION_KEY").Value = ""

                ' Each row is executed on its own, with no transaction. If one call throws, the
                ' rows already sent stay written, the loop stops, and the success message is not
                ' shown.
                xCmd.ExecuteNonQuery()
                IE += 1
            Next

            ' After the import, the attendance procedure runs for the same date and branch, and
            ' its result set replaces the contents of DataTable2.
            Dim A As New SqlDataAdapter
            A.SelectCommand = sqlconn.CreateCommand
            A.SelectCommand.Connection = sqlconn

            A.SelectCommand.CommandTimeout = 6000

            A.SelectCommand.CommandType = CommandType.StoredProcedure
            A.SelectCommand.CommandText = "[CS_TIME_ATTENDANCE_EXEC]"
            ' The procedure receives the date as converted by ThDate2DBDate, while the filter
            ' above compared the raw text.
            A.SelectCommand.Parameters.AddWithValue("@PROCESS_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
            A.SelectCommand.Parameters.AddWithValue("@BRANCH", CboBranch.Text)
            A.SelectCommand.Parameters.AddWithValue("@USER", Configuration.LoginUser)
            ' Clearing first makes Fill replace the rows instead of adding to or merging with the
            ' previous results.
            DataTable2.Clear()
            A.Fill(DataTable2)

            ' Switches to the tab that shows the processed results.
            XtraTabControl1.SelectedTabPage = XtraTabPage2

            MsgBox("Import Completed. (Tatal " & IE & " rows)")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            sqlconn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Resets only the import side. DataTable2 and any unsaved edits in it are left as they are.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        BTbxExcelFile.Text = ""
        DataTable1.Clear()
    End Sub

    ''' <summary>
    ''' Reloads DataTable2 from the database without importing anything. The adapter opens and
    ''' closes the closed connection by itself.
    ''' </summary>
    Private Sub BtnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnList.Click
        Try
            Dim A As New SqlDataAdapter
            A.SelectCommand = sqlconn.CreateCommand
            ' The left join returns rows whose own BRANCH or whose employee's home branch matches
            ' the selection. Rows with no employee record match only on BRANCH. Style 103 renders
            ' the scan date as dd/mm/yyyy. Style 114 cut to 8 characters keeps hh:mi:ss. OT
            ' becomes NULL if any of the three hour columns is NULL.
            A.SelectCommand.CommandText = " SELECT BRANCH, A.PCODE, A.PNAME, CONVERT(VARCHAR(10), SCAN_DATE, 103) SCAN_DATE " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME1, 114) SCAN_TIME1 " _
                                        & " 	, SCAN_IO1 " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME2, 114) SCAN_TIME2 " _
                                        & " 	, SCAN_IO2 " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME3, 114) SCAN_TIME3 " _
                                        & " 	, SCAN_IO3 " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME4, 114) SCAN_TIME4 " _
                                        & " 	, SCAN_IO4 " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME5, 114) SCAN_TIME5 " _
                                        & " 	, SCAN_IO5 " _
                                        & " 	, CONVERT(VARCHAR(8), SCAN_TIME6, 114) SCAN_TIME6 " _
                                        & " 	, SCAN_IO6, NEXT_DAY_TIME " _
                                        & " 	, SCANS, SHIFT, OT1_HOUR, OT2_HOUR, OT3_HOUR, OT_PLUS, OFF_HOUR, STATUS_CODE " _
                                        & " 	, HOLIDAY_FLAG, REMARK, A.[USER_ID], A.UPDATE_TIME" _
                                        & " 	, OT1_HOUR+OT2_HOUR+OT3_HOUR OT " _
                                        & " FROM CS_ATTENDANCE  A LEFT JOIN CS_EMPLOYEE E ON A.PCODE = E.PCODE " _
                                        & " WHERE (BRANCH = @BRANCH OR E.EMPLOYEE_BRANCH = @BRANCH) " _
                                        & " AND SCAN_DATE = @SCAN_DATE " _
                                        & " ORDER BY A.PCODE "
            A.SelectCommand.Parameters.AddWithValue("@BRANCH", CboBranch.Text.Trim)
            A.SelectCommand.Parameters.AddWithValue("@SCAN_DATE", ThDate2DBDate(TbxDATE.Text.Trim))

            ' Rows loaded by Fill start out Unchanged, so Save later sees only the edits the user
            ' makes after this point.
            DataTable2.Clear()
            A.Fill(DataTable2)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Discards the displayed results, including any edits not yet saved.
    ''' </summary>
    Private Sub BtnClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear2.Click
        DataTable2.Clear()
    End Sub


    ''' <summary>
    ''' Only the date is checked before saving. The branch key is taken from each saved row.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        '########### Validation ###########
        If TbxDATE.Text.Trim = "" Then
            ' Stops before any connection is opened. The date is needed because it becomes the
            ' SCAN_DATE key of every update.
            MsgBox("กรุณากรอก Process Date ก่อนสั่งบันทึก")
            TbxDATE.Focus()
            Exit Sub
        End If
        '########### End Validation ###########

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim IE As Integer = 0
            sqlconn.Open()

            ' All updates share one transaction. Commit is reached only after every modified row
            ' has executed, so a failure partway leaves none of this save's updates committed.
            Dim sqlTran As SqlTransaction = sqlconn.BeginTransaction()
            Dim sqlCmd As SqlCommand = sqlconn.CreateCommand()

            sqlCmd.Transaction = sqlTran
            sqlCmd.Connection = sqlconn
            sqlCmd.CommandText = " update CS_ATTENDANCE " _
                                & " set OT1_HOUR = @OT1_HOUR " _
                                & "   , OT2_HOUR = @OT2_HOUR " _
                                & "   , OT3_HOUR = @OT3_HOUR " _
                                & "   , OT_PLUS = @OT_PLUS " _
                                & "   , OFF_HOUR = @OFF_HOUR " _
                                & "   , STATUS_CODE = @STATUS_CODE " _
                                & "   , REMARK = @REMARK " _
                                & "   , [USER_ID] = @USER_ID " _
                                & "   , UPDATE_TIME = getdate() " _
                                & " WHERE BRANCH = @BRANCH   " _
                                & "  and SCAN_DATE = @SCAN_DATE  " _
                                & "  and PCODE = @PCODE "

            ' This value is overwritten for every row before execution, so the combo box selection
            ' never reaches the database.
            sqlCmd.Parameters.AddWithValue("@BRANCH", CboBranch.Text)
            ' The date key comes from the textbox at the moment of saving, not from the row. It
            ' must therefore still hold the date the grid was loaded for.
            sqlCmd.Parameters.AddWithValue("@SCAN_DATE", ThDate2DBDate(TbxDATE.Text.Trim))

            ' All editable values are sent as VarChar(255), and SQL Server converts them to the
            ' column types. A value it can't convert throws and aborts the save.
            sqlCmd.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@OT1_HOUR", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@OT2_HOUR", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@OT3_HOUR", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@OT_PLUS", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@OFF_HOUR", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@STATUS_CODE", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.Add("@REMARK", SqlDbType.VarChar, 255)
            sqlCmd.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            For Each row As DataRow In DataTable2.Rows
                ' Only rows edited since the last load or save are sent. Added and deleted rows
                ' are ignored.
                If row.RowState = DataRowState.Modified Then
                    sqlCmd.Parameters("@BRANCH").Value = row("BRANCH")
                    sqlCmd.Parameters("@PCODE").Value = row("PCODE")
                    sqlCmd.Parameters("@OT1_HOUR").Value = row("OT1_HOUR")
                    sqlCmd.Parameters("@OT2_HOUR").Value = row("OT2_HOUR")
                    sqlCmd.Parameters("@OT3_HOUR").Value = row("OT3_HOUR")
                    sqlCmd.Parameters("@OT_PLUS").Value = row("OT_PLUS")
                    sqlCmd.Parameters("@OFF_HOUR").Value = row("OFF_HOUR")
                    ' Only the status code goes through ParamText. The other values are passed
                    ' exactly as they stand in the row.
                    sqlCmd.Parameters("@STATUS_CODE").Value = ParamText(row("STATUS_CODE").ToString)
                    sqlCmd.Parameters("@REMARK").Value = row("REMARK")
                    sqlCmd.ExecuteNonQuery()
                    ' IE counts updates executed, not rows actually matched by the WHERE clause.
                    IE += 1
                End If
            Next

            sqlTran.Commit()

            ' Runs only after a successful commit. It marks the rows Unchanged so the next Save
            ' does not resend them, while a failed save leaves them Modified for a retry.
            Me.DataTable2.AcceptChanges()

            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว โดยมีการแก้ไขทั้งสิ้น " & IE & " แถว")


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click

        ' Nothing happens unless a file is chosen.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The check editor is removed so HOLIDAY_FLAG exports as its stored value. It is put
            ' back afterwards, even if the export throws.
            Me.AdvBandedGridView1.Columns("HOLIDAY_FLAG").ColumnEdit = Nothing
            Try
                AdvBandedGridView1.ExportToXls(SaveFileDialog1.FileName)
                MsgBox("Export Completed.")
                ' No is the default button, so pressing Enter does not open the file.
                If Windows.Forms.MessageBox.Show("ต้องการเปิดเอกสารเดี๋ยวนี้หรือไม่?", "", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Restores ResChk as the HOLIDAY_FLAG editor.
                Me.AdvBandedGridView1.Columns("HOLIDAY_FLAG").ColumnEdit = ResChk
            End Try
        End If
    End Sub

    Private Sub BtnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click

        ReportViewerMini1.AddParameterWithValue("BRANCH", CboBranch.Text)
        ReportViewerMini1.AddParameterWithValue("SCAN_DATE", ThDate2DBDate(TbxDATE.Text.Trim))
        ' The flag is inverted: a ticked box sends "0" and a cleared box sends "1".
        ReportViewerMini1.AddParameterWithValue("SHOW_ALL", IIf(Me.ChkShowAll.Checked, "0", "1"))

        ' The report is filtered only by these parameters, not by the rows loaded in DataTable2.
        ReportViewerMini1.ViewReport()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Acts as a toggle: when the panel is open, a click collapses it and does nothing else.
        If SplitContainer1.SplitterDistance <> 0 Then
            SplitContainer1.SplitterDistance = 0
            Exit Sub
        End If
        ' With no focused row, the panel stays collapsed.
        If AdvBandedGridView1.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
            ' A distance of 85 opens the panel, and 0 hides it again.
            SplitContainer1.SplitterDistance = 85
            ' Grid row handles follow the view's sorting and filtering, so the handle is mapped to
            ' the row's position in DataTable2.
            Dim vSourceRowIndex As Integer = Me.AdvBandedGridView1.GetDataSourceRowIndex(AdvBandedGridView1.FocusedRowHandle)
            Dim selectRow As DataRow = DataTable2.Rows(vSourceRowIndex)

            ' The fields are filled from the focused grid row, so the panel shows that row's
            ' current, possibly unsaved, values.
            GTbxPCODE.Text = AdvBandedGridView1.GetFocusedRowCellValue("PCODE").ToString
            GTbxPNAME.Text = AdvBandedGridView1.GetFocusedRowCellValue("PNAME").ToString
            GTbxSHIFT.Text = AdvBandedGridView1.GetFocusedRowCellValue("SHIFT").ToString
            GTbxOT1.Text = AdvBandedGridView1.GetFocusedRowCellValue("OT1_HOUR").ToString
            GTbxOT2.Text = AdvBandedGridView1.GetFocusedRowCellValue("OT2_HOUR").ToString
            GTbxOT3.Text = AdvBandedGridView1.GetFocusedRowCellValue("OT3_HOUR").ToString
            GTbxOT_TOTAL.Text = AdvBandedGridView1.GetFocusedRowCellValue("OT").ToString
            GTbxOT_PLUS.Text = AdvBandedGridView1.GetFocusedRowCellValue("OT_PLUS").ToString
            GTbxOFF_HOUR.Text = AdvBandedGridView1.GetFocusedRowCellValue("OFF_HOUR").ToString
            GLueStatus.EditValue = AdvBandedGridView1.GetFocusedRowCellValue("STATUS_CODE").ToString
            GTbxREMARK.Text = AdvBandedGridView1.GetFocusedRowCellValue("REMARK").ToString

            GTbxSCAN_TIME1.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME1").ToString
            GTbxSCAN_IO1.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO1").ToString
            GTbxSCAN_TIME2.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME2").ToString
            GTbxSCAN_IO2.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO2").ToString
            GTbxSCAN_TIME3.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME3").ToString
            GTbxSCAN_IO3.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO3").ToString
            GTbxSCAN_TIME4.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME4").ToString
            GTbxSCAN_IO4.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO4").ToString
            GTbxSCAN_TIME5.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME5").ToString
            GTbxSCAN_IO5.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO5").ToString
            GTbxSCAN_TIME6.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_TIME6").ToString
            GTbxSCAN_IO6.Text = AdvBandedGridView1.GetFocusedRowCellValue("SCAN_IO6").ToString

        End If
    End Sub

#End Region

#Region "GridView"

    ''' <summary>
    ''' When the grid itself has focus, a click empties and collapses the edit panel, so the panel
    ''' never goes on showing a row other than the one just clicked.
    ''' </summary>
    Private Sub AdvBandedGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvBandedGridView1.Click
        If GridControl2.IsFocused Then
            GTbxPCODE.Text = ""
            GTbxPNAME.Text = ""
            GTbxSHIFT.Text = ""
            GTbxOT1.Text = ""
            GTbxOT2.Text = ""
            GTbxOT3.Text = ""
            GTbxOT_TOTAL.Text = ""
            GTbxOT_PLUS.Text = ""
            GTbxOFF_HOUR.Text = ""
            GLueStatus.EditValue = Nothing
            GTbxREMARK.Text = ""


            GTbxSCAN_TIME1.Text = ""
            GTbxSCAN_IO1.Text = ""
            GTbxSCAN_TIME2.Text = ""
            GTbxSCAN_IO2.Text = ""
            GTbxSCAN_TIME3.Text = ""
            GTbxSCAN_IO3.Text = ""
            GTbxSCAN_TIME4.Text = ""
            GTbxSCAN_IO4.Text = ""
            GTbxSCAN_TIME5.Text = ""
            GTbxSCAN_IO5.Text = ""
            GTbxSCAN_TIME6.Text = ""
            GTbxSCAN_IO6.Text = ""

            SplitContainer1.SplitterDistance = 0
        End If
    End Sub

    ''' <summary>
    ''' Does the same on a focus change, but only while the grid has input focus. Row changes made
    ''' while focus is elsewhere leave the panel unchanged.
    ''' </summary>
    Private Sub AdvBandedGridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles AdvBandedGridView1.FocusedRowChanged
        If GridControl2.IsFocused Then
            GTbxPCODE.Text = ""
            GTbxPNAME.Text = ""
            GTbxSHIFT.Text = ""
            GTbxOT1.Text = ""
            GTbxOT2.Text = ""
            GTbxOT3.Text = ""
            GTbxOT_TOTAL.Text = ""
            GTbxOT_PLUS.Text = ""
            GTbxOFF_HOUR.Text = ""
            GLueStatus.EditValue = Nothing
            GTbxREMARK.Text = ""


            GTbxSCAN_TIME1.Text = ""
            GTbxSCAN_IO1.Text = ""
            GTbxSCAN_TIME2.Text = ""
            GTbxSCAN_IO2.Text = ""
            GTbxSCAN_TIME3.Text = ""
            GTbxSCAN_IO3.Text = ""
            GTbxSCAN_TIME4.Text = ""
            GTbxSCAN_IO4.Text = ""
            GTbxSCAN_TIME5.Text = ""
            GTbxSCAN_IO5.Text = ""
            GTbxSCAN_TIME6.Text = ""
            GTbxSCAN_IO6.Text = ""

            SplitContainer1.SplitterDistance = 0
        End If
    End Sub

#End Region

End Class
