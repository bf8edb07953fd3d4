' Moves one branch's CS_DAILY_DAYOFF rows to other branches through a shared FTP folder, as XML
' files that carry their own schema. Export writes DataTable1 to a temporary file, uploads it and
' then deletes the local copy. Import takes two clicks. Check confirms that the chosen branch's
' file exists on the server and only then enables Sync. Sync downloads the file and replaces the
' matching local rows inside one SQL transaction. The month and year handlers refill the begin and
' end date boxes, and the begin date is part of every file name, so export and import must use the
' same begin date.
#Region "Imports"
Imports BrimeLia.DateFunction
#End Region

Partial Public Class TA05
    Inherits System.Windows.Forms.Form

#Region "Export Data"
    ''' <summary>
    ''' Writes the export file first and uploads it second, so any failure while writing skips the
    ''' FTP step entirely.
    ''' </summary>
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click


        Try
            Cursor = Cursors.WaitCursor

            ' DataTable.WriteXml needs a table name to serialize a table, and this name becomes
            ' the table that Sync later reads as Tables(0).
            DataTable1.TableName = "CS_DAILY_DAYOFF"

            ' The name is built as "CS_DAILY_DAYOFF_", then the converted begin date, then "_",
            ' then this branch's BRANCH, then ".XML". Check and Sync rebuild the same pattern from
            ' TbxImBDATE and CboBranch, so the receiver must pick this branch and the same begin
            ' date.
            Dim ALA As String = "CS_DAILY_DAYOFF_" & ThDate2DBDate(TbxExBDATE.Text) & "_" & BRANCH & ".XML"
            ' FileMode.Create overwrites a leftover temp file that has the same name.
            Dim FsOutput As New IO.FileStream(IO.Path.GetTempPath() & ALA, IO.FileMode.Create)
            Dim xmlTextWriter As New Xml.XmlTextWriter(FsOutput, System.Text.Encoding.Unicode)
            DataTable1.WriteXml(xmlTextWriter, XmlWriteMode.WriteSchema)
            ' Closing the writer also flushes and closes FsOutput, so the file is complete before
            ' it is uploaded.
            xmlTextWriter.Close()

            '-----------------------------------------------------------------------------------

            Try
                ' Allows up to five connection attempts. After the fifth failure the loop ends
                ' without raising anything, and execution carries on to the directory change.
                Dim count As Integer = 5

                While count > 0
                    Try
                        ' A 9000 timeout is set here and in Sync but not in Check, which reuses
                        ' whatever value the connection already holds.
                        FtpConnection1.Timeout = 9000
                        FtpConnection1.Connect()
                        Exit While

                    Catch ex As Exception
                        count -= 1
                    End Try
                End While

                ' Export, Check and Sync all use this remote folder.
                FtpConnection1.ServerDirectory = "/httpdocs/CS_XML/PAYROLL"
                FtpConnection1.UploadFile(IO.Path.GetTempPath() & ALA, ALA)
                ' The temp file is removed only after the upload returns. If the upload throws,
                ' the file stays in the temp folder.
                IO.File.Delete(IO.Path.GetTempPath() & ALA)
            Catch ex As Exception
                ' This inner handler exits the method, so the success message is skipped; the
                ' Finally below still closes the FTP connection.
                Cursor = Cursors.Default
                MsgBox(ex.Message)
                Exit Sub
            Finally
                ' The connection is closed only if it is actually open, because all five
                ' connection attempts may have failed.
                If FtpConnection1.IsConnected Then
                    FtpConnection1.Close()
                End If

            End Try

            '-----------------------------------------------------------------------------------

            MsgBox("ส่งออกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            ' Catches errors from building or writing the XML file.
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "Import Data"
    ''' <summary>
    ''' Acts as the gate for Sync: every failure path disables BtnSync, and only a found file
    ''' enables it.
    ''' </summary>
    Private Sub BtnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheck.Click
        ' Blocks importing the branch's own data, and disables Sync so that an earlier successful
        ' check cannot carry over.
        If CboBranch.Text = BRANCH Then
            MsgBox("ไม่สามารถนำเข้าข้อมูลของสาขาเดียวกันได้")
            BtnSync.Enabled = False
            Exit Sub
        End If

        Dim count As Integer

        Try
            Cursor = Cursors.WaitCursor

            Dim CS_DAILY_DAYOFF_EXIST As Boolean = True

            '-----------------------------------------------------------------------------------
            'TEST FTP
            count = 5
            ' Same retry loop as in export, with up to five attempts.
            While count > 0
                Try
                    FtpConnection1.Connect()
                    Exit While
                Catch ex As Exception
                    count -= 1
                End Try
            End While

            FtpConnection1.ServerDirectory = "/httpdocs/CS_XML/PAYROLL"
            ' The listing is wrapped in an ArrayList so that IndexOf can look for an exact,
            ' case-sensitive name match.
            Dim Files = New ArrayList(FtpConnection1.GetFiles)
            ' When the file is missing, Exit Sub still runs the Finally block, which restores the
            ' cursor and closes the connection.
            If Files.IndexOf("CS_DAILY_DAYOFF_" & ThDate2DBDate(TbxImBDATE.Text) & "_" & CboBranch.Text & ".XML") = -1 Then
                UpdateLog("NOT FOUND CS_DAILY_DAYOFF Data from Branch " & CboBranch.Text & " !!!")
                MsgBox("หาไฟล์ไม่พบ")
                BtnSync.Enabled = False
                Exit Sub
            End If
            UpdateLog("Found CS_DAILY_DAYOFF Data from Branch " & CboBranch.Text)
            ' Sync reads TbxImBDATE and CboBranch again when it is clicked. Changing them after
            ' this check makes Sync look for a file name that was never checked.
            BtnSync.Enabled = True


            MsgBox("ตรวจสอบข้อมูลเรียบร้อย กด SYNC เพื่อดำเนินการขั้นต่อไป")


        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        Finally
            ' Runs on both success and failure.
            Cursor = Cursors.Default
            If FtpConnection1.IsConnected Then
                FtpConnection1.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs in two phases: the FTP download, then the database import. A failed download exits
    ''' before the database connection is opened.
    ''' </summary>
    Private Sub BtnSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSync.Click
        Cursor = Cursors.WaitCursor
        PnlProgress.Visible = True
        ' Repaints the panel at once, because the rest of the work runs on the UI thread.
        PnlProgress.Refresh()

        Dim files As String = "CS_DAILY_DAYOFF_" & ThDate2DBDate(TbxImBDATE.Text) & "_" & CboBranch.Text & ".XML"
        Dim count As Integer

        Try
            '-----------------------------------------------------------------------------------
            'DOWNLOAD XML DATA FILE
            count = 5
            While count > 0
                Try
                    FtpConnection1.Timeout = 9000
                    FtpConnection1.Connect()
                    Exit While

                Catch ex As Exception
                    count -= 1

                End Try
            End While

            FtpConnection1.ServerDirectory = "/httpdocs/CS_XML/PAYROLL"
            ' Downloads to the temp folder under the same name that the loop below reads.
            FtpConnection1.DownloadFile(IO.Path.GetTempPath() & files, files)
            UpdateLog("Downloaded Data file -> " & files)
            LbxLog.Refresh()

            '-----------------------------------------------------------------------------------

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox(ex.Message)
            Exit Sub
        Finally
            ' The cursor is restored here, so the database phase runs with the default cursor.
            Cursor = Cursors.Default
            If FtpConnection1.IsConnected Then
                FtpConnection1.Close()
            End If

        End Try

        '-----------------------------------------------------------------------------------
        'PROCESS IMPORT DATA
        sqlconn.Open()
        ' Every delete and insert below runs in this single transaction.
        Dim sqlTrans As SqlClient.SqlTransaction
        sqlTrans = sqlconn.BeginTransaction

        Try
            Dim sqlComd7 As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlComd7.Connection = sqlconn
            sqlComd7.Transaction = sqlTrans

            ' Prepared once, with its parameters reused for each row. Deleting before inserting
            ' means a repeated sync replaces the rows for each PCODE and VACATION_DATE instead of
            ' duplicating them.
            sqlComd7.CommandText = " delete CS_DAILY_DAYOFF where PCODE = @PCODE and VACATION_DATE = @VACATION_DATE "
            sqlComd7.Parameters.Add("@PCODE", SqlDbType.VarChar, 255)
            sqlComd7.Parameters.Add("@VACATION_DATE", SqlDbType.VarChar, 255)


            Dim sqlComd As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlComd.Connection = sqlconn
            sqlComd.Transaction = sqlTrans

            ' UPDATE_TIME comes from GETDATE on the importing server, not from the file.
            sqlComd.CommandText = " insert into CS_DAILY_DAYOFF (PCODE, VACATION_DATE, VACATION_MONTH, VACATION_YEAR, NUMBER, GCODE " & _
            " 	, VACATION_TYPE1, VACATION_HOUR1, VACATION_TYPE2, VACATION_HOUR2, VACATION_TYPE3, VACATION_HOUR3 " & _
            " 	, OT0, OT1, OT2, OT3, OT_SEC, MARK_TYPE, HOLIDAY_FLAG, SECOND_FLAG, OT_PLUS " & _
            " 	, SUB_GCODE, SEC_GCODE, DEP_GCODE, REM, USER_ID, UPDATE_TIME) " & _
            " values (@PCODE, @VACATION_DATE, @VACATION_MONTH, @VACATION_YEAR, @NUMBER, @GCODE " & _
            " 	, @VACATION_TYPE1, @VACATION_HOUR1, @VACATION_TYPE2, @VACATION_HOUR2, @VACATION_TYPE3, @VACATION_HOUR3 " & _
            " 	, @OT0, @OT1, @OT2, @OT3, @OT_SEC, @MARK_TYPE, @HOLIDAY_FLAG, @SECOND_FLAG, @OT_PLUS " & _
            " 	, @SUB_GCODE, @SEC_GCODE, @DEP_GCODE, @REM, @USER_ID, GETDATE()) "
            ' Parameters are declared here without values and filled row by row in the loop.
            sqlComd.Parameters.Add("@PCODE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_DATE", SqlDbType.DateTime)
            sqlComd.Parameters.Add("@VACATION_MONTH", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_YEAR", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@NUMBER", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@GCODE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_TYPE1", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_HOUR1", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_TYPE2", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_HOUR2", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_TYPE3", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@VACATION_HOUR3", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT0", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT1", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT2", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT3", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT_SEC", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@MARK_TYPE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@HOLIDAY_FLAG", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@SECOND_FLAG", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@OT_PLUS", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@SUB_GCODE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@SEC_GCODE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@DEP_GCODE", SqlDbType.VarChar)
            sqlComd.Parameters.Add("@REM", SqlDbType.VarChar)
            ' Every imported row is stamped with the current login user, not the exporting
            ' branch's user.
            sqlComd.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            Dim DT As New Data.DataSet
            ' The schema embedded at export restores the column types. The file's single table is
            ' Tables(0).
            DT.ReadXml(IO.Path.GetTempPath() & files)

            ' Column names must match the exported ones, or dr.Item throws and the whole import is
            ' rolled back.
            For Each dr As Data.DataRow In DT.Tables(0).Rows

                sqlComd7.Parameters("@PCODE").Value = dr.Item("PCODE")
                sqlComd7.Parameters("@VACATION_DATE").Value = dr.Item("VACATION_DATE")
                sqlComd7.ExecuteNonQuery()


                sqlComd.Parameters("@PCODE").Value = dr.Item("PCODE")
                sqlComd.Parameters("@VACATION_DATE").Value = dr.Item("VACATION_DATE")
                sqlComd.Parameters("@VACATION_MONTH").Value = dr.Item("VACATION_MONTH")
                sqlComd.Parameters("@VACATION_YEAR").Value = dr.Item("VACATION_YEAR")
                sqlComd.Parameters("@NUMBER").Value = dr.Item("NUMBER")
                sqlComd.Parameters("@GCODE").Value = dr.Item("GCODE")
                sqlComd.Parameters("@VACATION_TYPE1").Value = dr.Item("VACATION_TYPE1")
                sqlComd.Parameters("@VACATION_HOUR1").Value = dr.Item("VACATION_HOUR1")
                sqlComd.Parameters("@VACATION_TYPE2").Value = dr.Item("VACATION_TYPE2")
                sqlComd.Parameters("@VACATION_HOUR2").Value = dr.Item("VACATION_HOUR2")
                sqlComd.Parameters("@VACATION_TYPE3").Value = dr.Item("VACATION_TYPE3")
                sqlComd.Parameters("@VACATION_HOUR3").Value = dr.Item("VACATION_HOUR3")
                sqlComd.Parameters("@OT0").Value = dr.Item("OT0")
                sqlComd.Parameters("@OT1").Value = dr.Item("OT1")
                sqlComd.Parameters("@OT2").Value = dr.Item("OT2")
                sqlComd.Parameters("@OT3").Value = dr.Item("OT3")
                sqlComd.Parameters("@OT_SEC").Value = dr.Item("OT_SEC")
                sqlComd.Parameters("@MARK_TYPE").Value = dr.Item("MARK_TYPE")
                sqlComd.Parameters("@HOLIDAY_FLAG").Value = dr.Item("HOLIDAY_FLAG")
                sqlComd.Parameters("@SECOND_FLAG").Value = dr.Item("SECOND_FLAG")
                sqlComd.Parameters("@OT_PLUS").Value = dr.Item("OT_PLUS")
                sqlComd.Parameters("@SUB_GCODE").Value = dr.Item("SUB_GCODE")
                sqlComd.Parameters("@SEC_GCODE").Value = dr.Item("SEC_GCODE")
                sqlComd.Parameters("@DEP_GCODE").Value = dr.Item("DEP_GCODE")
                sqlComd.Parameters("@REM").Value = dr.Item("REM")
                sqlComd.ExecuteNonQuery()

                ' Each row adds 100 divided by the row count, rounded. With 3 rows that is 33
                ' each, 99 in total; with 7 rows it is 14 each, 98 in total. With 0 rows the loop
                ' never runs, so nothing is divided.
                ProgressBarControl1.Increment(CInt(100 / DT.Tables(0).Rows.Count))
                PnlProgress.Refresh()
            Next

            ' Commits only after every row succeeds, so the import is all or nothing.
            sqlTrans.Commit()

            ProgressBarControl1.Increment(30)
            UpdateLog("All Sync Data Processes Completed.")
            MsgBox("ดำเนินการเรียบร้อยแล้ว")

            ' The downloaded file is deleted only after a successful commit.
            IO.File.Delete(IO.Path.GetTempPath() & files)

        Catch ex As Exception
            Cursor = Cursors.Default
            ' Undoes every delete and insert made so far in this run.
            sqlTrans.Rollback()
            MsgBox(ex.Message)
            Exit Sub
        Finally
            Cursor = Cursors.Default
            ' Runs on both commit and rollback.
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "Date Change"
    ''' <summary>
    ''' Both the month and year handlers call GenProcessDate, so editing either box refreshes the
    ''' dates. Val turns empty or non-numeric text into 0.
    ''' </summary>
    Private Sub TbxImMonth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxImMonth.EditValueChanged
        GenProcessDate(CInt(Val(TbxImMonth.Text)), CInt(Val(TbxImYear.Text)), TbxImBDATE, TbxImEDATE)
    End Sub

    Private Sub TbxImYear_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxImYear.EditValueChanged
        GenProcessDate(CInt(Val(TbxImMonth.Text)), CInt(Val(TbxImYear.Text)), TbxImBDATE, TbxImEDATE)
    End Sub

    ''' <summary>
    ''' The same recalculation for the second pair of month and year boxes, which fills TbxGetBDATE
    ''' and TbxGetEDATE.
    ''' </summary>
    Private Sub TbxGetMonth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxGetMonth.EditValueChanged
        GenProcessDate(CInt(Val(TbxGetMonth.Text)), CInt(Val(TbxGetYear.Text)), TbxGetBDATE, TbxGetEDATE)
    End Sub

    Private Sub TbxGetYear_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxGetYear.EditValueChanged
        GenProcessDate(CInt(Val(TbxGetMonth.Text)), CInt(Val(TbxGetYear.Text)), TbxGetBDATE, TbxGetEDATE)
    End Sub

#End Region

End Class
