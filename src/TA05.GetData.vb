' Pulls day-off records for a date range and branch from a stored procedure on a linked server,
' then writes them into the local CS_DAILY_DAYOFF table inside one transaction. The whole result
' set is buffered in memory first. The connection is then opened for the write phase, where two
' reusable parameterized commands run for each row: a delete keyed on PCODE and VACATION_DATE,
' followed by an insert of every column. The form-level connection sqlconn serves both the read
' and the write phase and is closed at the end whatever the outcome. A progress bar tracks the
' per-row loop.
Imports System.Data.SqlClient
Imports BrimeLia.Configuration
Imports BrimeLia.DateFunction

Partial Public Class TA05
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the period's records for the chosen branch and replaces matching rows in
    ''' CS_DAILY_DAYOFF, or reports the error message.
    ''' </summary>
    Private Sub BtnGetData_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles BtnGetData.Click

        Dim da As SqlDataAdapter
        Dim trans As SqlTransaction
        Dim cmd, cmdInsert As SqlCommand
        Dim tblOT As DataTable
        Dim dr As DataRow

        Try

            Cursor = Cursors.WaitCursor
            ProgressBarControl2.Position = 0

            da = New SqlDataAdapter()

            da.SelectCommand = sqlconn.CreateCommand

            ' A branch text of exactly "1" calls the EVDANO procedure, and any other text,
            ' including empty, calls the NAVA one. Both procedures receive the combo text as
            ' @BRANCH.
            If CboGetBranch.Text = "1" Then '/* If branch Evdano */
                da.SelectCommand.CommandText = "exec DORLEZA.CS_PAYROLL_EVDANO.DBO.PRP05_GET_EVDANO_DAYOFF @BDATE1, @BDATE2, @BRANCH"
            Else
                da.SelectCommand.CommandText = "exec DORLEZA.CS_PAYROLL_EVDANO.DBO.PRP05_GET_NAVA_DAYOFF @BDATE1, @BDATE2, @BRANCH"
            End If
            ' The fetch covers the days from the begin date to the end date.
            da.SelectCommand.Parameters.AddWithValue("@BDATE1", ThDate2DBDate(TbxGetBDATE.Text.Trim()))
            da.SelectCommand.Parameters.AddWithValue("@BDATE2", ThDate2DBDate(TbxGetEDATE.Text.Trim()))
            da.SelectCommand.Parameters.AddWithValue("@BRANCH", CboGetBranch.Text)

            tblOT = New DataTable()
            ' If sqlconn is closed at this point, Fill opens and closes it by itself, leaving it
            ' closed for the explicit Open below. All fetched rows are in memory before any write
            ' starts.
            da.Fill(tblOT)

            sqlconn.Open()

            ' Every delete and insert joins this transaction, so the table changes only if all
            ' rows succeed. An exception skips Commit, and closing the connection in Finally
            ' discards the pending work.
            trans = sqlconn.BeginTransaction

            cmd = sqlconn.CreateCommand
            cmd.Connection = sqlconn
            cmd.Transaction = trans
            cmd.CommandText = " delete CS_DAILY_DAYOFF where PCODE = @PCODE and VACATION_DATE = @VACATION_DATE "
            ' The delete's parameters are declared once without values and refilled for each row.
            cmd.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@VACATION_DATE", SqlDbType.VarChar, 255)

            cmdInsert = sqlconn.CreateCommand
            cmdInsert.Connection = sqlconn
            cmdInsert.Transaction = trans
            cmdInsert.CommandText = " insert into CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_MONTH, VACATION_YEAR, NUMBER, GCODE  " _
                & "	, VACATION_TYPE1, VACATION_HOUR1, VACATION_TYPE2, VACATION_HOUR2, VACATION_TYPE3, VACATION_HOUR3  " _
                & "	, OT0, OT1, OT2, OT3, OT_SEC, MARK_TYPE, HOLIDAY_FLAG, SECOND_FLAG, OT_PLUS  " _
                & "	, SUB_GCODE, SEC_GCODE, DEP_GCODE, REM, USER_ID, UPDATE_TIME) " _
                & " values (@PCODE, @VACATION_DATE, @VACATION_MONTH, @VACATION_YEAR, @NUMBER, @GCODE  " _
                & "	, @VACATION_TYPE1, @VACATION_HOUR1, @VACATION_TYPE2, @VACATION_HOUR2, @VACATION_TYPE3, @VACATION_HOUR3  " _
                & "	, @OT0, @OT1, @OT2, @OT3, @OT_SEC, @MARK_TYPE, @HOLIDAY_FLAG, @SECOND_FLAG, @OT_PLUS  " _
                & "	, @SUB_GCODE, @SEC_GCODE, @DEP_GCODE, @REM, @USER_ID, GETDATE()) "
            cmdInsert.Parameters.Add("@PCODE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_DATE", SqlDbType.DateTime)
            cmdInsert.Parameters.Add("@VACATION_MONTH", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_YEAR", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@NUMBER", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@GCODE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_TYPE1", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_HOUR1", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_TYPE2", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_HOUR2", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_TYPE3", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@VACATION_HOUR3", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT0", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT1", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT2", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT3", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT_SEC", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@MARK_TYPE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@HOLIDAY_FLAG", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@SECOND_FLAG", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@OT_PLUS", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@SUB_GCODE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@SEC_GCODE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@DEP_GCODE", SqlDbType.VarChar)
            cmdInsert.Parameters.Add("@REM", SqlDbType.VarChar)
            ' USER_ID gets its value once because it is the same for every row. UPDATE_TIME comes
            ' from GETDATE() on the server rather than from a parameter.
            cmdInsert.Parameters.AddWithValue("@USER_ID", LoginUser)

            ' Deleting and then inserting for each row makes the copy a replace: an existing row
            ' with the same PCODE and VACATION_DATE is removed first. If the fetched table holds
            ' two rows with the same key, the second delete removes the first insert, so the last
            ' one wins. Column values, including DBNull, are copied unchanged.
            For Each dr In tblOT.Rows

                cmd.Parameters("@PCODE").Value = dr("PCODE")
                cmd.Parameters("@VACATION_DATE").Value = dr("VACATION_DATE")
                cmd.ExecuteNonQuery()

                cmdInsert.Parameters("@PCODE").Value = dr("PCODE")
                cmdInsert.Parameters("@VACATION_DATE").Value = dr("VACATION_DATE")
                cmdInsert.Parameters("@VACATION_MONTH").Value = dr("VACATION_MONTH")
                cmdInsert.Parameters("@VACATION_YEAR").Value = dr("VACATION_YEAR")
                cmdInsert.Parameters("@NUMBER").Value = dr("NUMBER")
                cmdInsert.Parameters("@GCODE").Value = dr("GCODE")
                cmdInsert.Parameters("@VACATION_TYPE1").Value = dr("VACATION_TYPE1")
                cmdInsert.Parameters("@VACATION_HOUR1").Value = dr("VACATION_HOUR1")
                cmdInsert.Parameters("@VACATION_TYPE2").Value = dr("VACATION_TYPE2")
                cmdInsert.Parameters("@VACATION_HOUR2").Value = dr("VACATION_HOUR2")
                cmdInsert.Parameters("@VACATION_TYPE3").Value = dr("VACATION_TYPE3")
                cmdInsert.Parameters("@VACATION_HOUR3").Value = dr("VACATION_HOUR3")
                cmdInsert.Parameters("@OT0").Value = dr("OT0")
                cmdInsert.Parameters("@OT1").Value = dr("OT1")
                cmdInsert.Parameters("@OT2").Value = dr("OT2")
                cmdInsert.Parameters("@OT3").Value = dr("OT3")
                cmdInsert.Parameters("@OT_SEC").Value = dr("OT_SEC")
                cmdInsert.Parameters("@MARK_TYPE").Value = dr("MARK_TYPE")
                cmdInsert.Parameters("@HOLIDAY_FLAG").Value = dr("HOLIDAY_FLAG")
                cmdInsert.Parameters("@SECOND_FLAG").Value = dr("SECOND_FLAG")
                cmdInsert.Parameters("@OT_PLUS").Value = dr("OT_PLUS")
                cmdInsert.Parameters("@SUB_GCODE").Value = dr("SUB_GCODE")
                cmdInsert.Parameters("@SEC_GCODE").Value = dr("SEC_GCODE")
                cmdInsert.Parameters("@DEP_GCODE").Value = dr("DEP_GCODE")
                cmdInsert.Parameters("@REM").Value = dr("REM")
                cmdInsert.ExecuteNonQuery()

                ' Each row adds 100 divided by the row count, rounded by CInt to the nearest even
                ' integer on ties. For example, 3 rows add 33 each for a total of 99, 8 rows add
                ' 12 each (12.5 rounds to 12) for 96, and 200 or more rows add 0. The position set
                ' after Commit then fills the bar to 100. Zero rows never reach this division.
                ProgressBarControl2.Increment(CInt(100 / tblOT.Rows.Count))
                ' Refresh repaints the panel during the loop, since the click handler holds the UI
                ' thread until it returns.
                PnlProgress.Refresh()

            Next

            ' With an empty result set the loop is skipped, an empty transaction commits, and the
            ' completion message still appears.
            trans.Commit()

            ProgressBarControl2.Position = 100

            Cursor = Cursors.Default
            MsgBox("ดำเนินการเรียบร้อยแล้ว")

        Catch ex As Exception
            Cursor = Cursors.Default
            ' Any failure ends here with its message, whether it comes from the fetch, from Open,
            ' or from a row's delete or insert. The progress bar keeps whatever position it had
            ' reached.
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            ' Runs after both success and failure, returning sqlconn to closed so the next click's
            ' Fill and Open start from the same state.
            sqlconn.Close()
        End Try

    End Sub

End Class
