' Loads one employee's day-by-day attendance for a date range into DataTable1 and fills the form's
' header fields from the first row. LoadDetail clears the table, refills it, calls SumTotal on the
' new rows, and enables saving only when rows came back. Closing the form re-enables its entry in
' MainMenu.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Partial Public Class BCR03_EDIT
    Inherits System.Windows.Forms.Form

    Private Sub LoadDetail()
        Try
            Dim da As New SqlDataAdapter

            da.SelectCommand = sqlconn.CreateCommand
            ' The inner query pairs the employee with each CS_CALENDAR date in range. The LEFT
            ' JOIN keeps dates with no CS_ATTENDANCE row, so a 7-day range gives 7 rows, and
            ' missing days get null scan columns and EXIST 'N'. Style 103 formats dates as
            ' dd/mm/yyyy. Style 114 cut to 8 characters gives hh:mi:ss. OFF_DAY is 1 for status
            ' codes 1–4 and 7–11, so '5' or null gives 0.
            da.SelectCommand.CommandText = " SELECT (SELECT BRANCH_CODE FROM CS_BRANCH WHERE USE_FLAG IS NOT NULL) BRANCH_CODE " & _
                " 	, (SELECT BRANCH_NAME_ENG FROM CS_BRANCH WHERE USE_FLAG IS NOT NULL) BRANCH_NAME_ENG " & _
                " 	, C.PCODE, C.PNAME, C.GCODE, C.GNAME, CONVERT(VARCHAR(10), CDATE, 103) SCAN_DATE, C.HOLIDAY_FLAG " & _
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
                " 	, A.SHIFT, OT1_HOUR, OT2_HOUR, OT3_HOUR, OT_PLUS, REMARK, EMPLOYEE_BRANCH BRANCH, OFF_HOUR " & _
                " 	, STATUS_CODE " & _
                " 	, CASE WHEN STATUS_CODE = '1' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '2' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '3' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '4' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '7' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '8' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '9' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '10' THEN 1 " & _
                " 		WHEN STATUS_CODE  = '11' THEN 1 " & _
                " 		ELSE 0 " & _
                " 		END OFF_DAY  " & _
                "  , CASE WHEN A.SCAN_DATE is null THEN 'N' ELSE 'Y' END EXIST " & _
                " FROM ( " & _
                " 	SELECT PCODE,PNAME,GCODE,GNAME,CDATE, HOLIDAY_FLAG, EMPLOYEE_BRANCH" & _
                " FROM CS_EMPLOYEE, CS_CALENDAR  " & _
                " 	WHERE CDATE >= CONVERT(DATETIME, @BDATE, 20) " & _
                " 	AND CDATE <= CONVERT(DATETIME, @EDATE, 20) " & _
                " 	AND CANCEL_FLAG IS NULL " & _
                " 	AND OWN_FLAG IS NULL " & _
                " 	AND FOREIGN_FLAG IS NULL " & _
                " 	AND PCODE = @PCODE " & _
                " ) C LEFT JOIN CS_ATTENDANCE A ON C.CDATE = A.SCAN_DATE AND C.PCODE = A.PCODE " & _
                " ORDER BY C.PCODE, CDATE "
            da.SelectCommand.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            ' The SQL reads @BDATE and @EDATE with CONVERT style 20, so the converted text must be
            ' in yyyy-mm-dd hh:mi:ss form, or the query raises an error.
            da.SelectCommand.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(TbxBDATE.Text.Trim))
            da.SelectCommand.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(TbxEDATE.Text.Trim))
            ' Fill appends rows, so clearing first stops rows from an earlier load from mixing
            ' with this one.
            DataTable1.Clear()
            da.Fill(DataTable1)
            ' SumTotal runs after Fill so it works on the rows just loaded, including an empty
            ' table.
            SumTotal()
            ' Every row has the same PCODE, so the header fields are taken from row 0 only.
            If DataTable1.Rows.Count > 0 Then
                TbxBranch.Text = DataTable1.Rows(0).Item("BRANCH").ToString
                TbxPNAME.Text = DataTable1.Rows(0).Item("PNAME").ToString
                TbxGCODE.Text = DataTable1.Rows(0).Item("GCODE").ToString
                TbxGNAME.Text = DataTable1.Rows(0).Item("GNAME").ToString
                BtnSave.Enabled = True
            Else
                ' With no rows, for example an unknown PCODE or an empty range, saving is
                ' disabled.
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            ' Errors are only shown to the user, and DataTable1 may already be cleared by then.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BCR03_EDIT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the main menu entry so this form can be opened again.
        MainMenu.NavBCR03_EDIT.Enabled = True
    End Sub
End Class
