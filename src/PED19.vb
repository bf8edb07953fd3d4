''' <summary>
''' A lookup form for CS_WORK_TIME records, keyed by GCODE and work date. It shows a record's
''' holiday flag, line number, the four MAN/HOUR/NO_HOUR/OT groups, year, month and last-update
''' info. Leaving or changing the code blanks the date, so LoadDetail picks the latest WORK_DATE
''' stored for that code. Leaving the date field reloads using the date as typed. Every load runs
''' ClearControl first and uses the form-level sqlconn, whose connection string is set in Load.
''' BtnSave is enabled only while a record is displayed.
''' </summary>
Public Class PED19

    ''' <summary>
    ''' Blanks every detail field except TbxGCODE and TbxWORK_DATE, which the callers set or clear
    ''' themselves.
    ''' </summary>
    Private Sub ClearControl()
        ChkHOLIDAY_FLAG.Checked = False
        TbxLINE_NO.Text = ""

        TbxHEAD_MAN.Text = ""
        TbxHEAD_HOUR.Text = ""
        TbxHEAD_NO_HOUR.Text = ""
        TbxHEAD_OT.Text = ""

        TbxMON_MAN.Text = ""
        TbxMON_HOUR.Text = ""
        TbxMON_NO_HOUR.Text = ""
        TbxMON_OT.Text = ""

        TbxDAY_MAN.Text = ""
        TbxDAY_HOUR.Text = ""
        TbxDAY_NO_HOUR.Text = ""
        TbxDAY_OT.Text = ""

        TbxSUB_MAN.Text = ""
        TbxSUB_HOUR.Text = ""
        TbxSUB_NO_HOUR.Text = ""
        TbxSUB_OT.Text = ""

        TbxYEAR.Text = ""
        TbxMONTH.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    Private Sub LoadDetail()
        Dim gcode As String
        Dim work_date As String

        gcode = TbxGCODE.Text.Trim
        ' An empty result from the date conversion (for example a blank date box) triggers the
        ' latest-date query below.
        work_date = DateFunction.ThDate2DBDate(TbxWORK_DATE.Text.Trim)
        If work_date = "" Then
            Try
                sqlconn.Open()
                Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
                sqlcmd.CommandText = "select max(WORK_DATE) WORK_DATE from CS_WORK_TIME where GCODE = @GCODE"
                sqlcmd.Parameters.AddWithValue("@GCODE", gcode)
                Dim sdr As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
                If sdr.Read Then
                    ' With no rows for the code, max returns NULL and ToString gives an empty
                    ' string, so work_date stays empty.
                    work_date = sdr("WORK_DATE").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing here is needed so the second Open below does not fail on an already-open
                ' connection.
                sqlconn.Close()
            End Try
        End If
        Try
            sqlconn.Open()

            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' Style 103 returns the date as dd/mm/yyyy text, which is what TbxWORK_DATE then
            ' shows.
            sqlcmd.CommandText = " select convert(varchar(10),WORK_DATE,103) WORK_DATE, HOLIDAY_FLAG, GCODE, LINE_NO " & _
                                 " " & vbTab & ", HEAD_MAN, HEAD_HOUR, HEAD_NO_HOUR, HEAD_OT " & _
                                 " " & vbTab & ", MON_MAN, MON_HOUR, MON_NO_HOUR, MON_OT " & _
                                 " " & vbTab & ", DAY_MAN, DAY_HOUR, DAY_NO_HOUR, DAY_OT " & _
                                 " " & vbTab & ", SUB_MAN, SUB_HOUR, SUB_NO_HOUR, SUB_OT " & _
                                 " " & vbTab & ", [YEAR], [MONTH], [USER_ID], UPDATE_TIME, SUBSEC, DEP " & _
                                 " from CS_WORK_TIME " & _
                                 " where GCODE = @GCODE " & _
                                 "   and WORK_DATE = @WORK_DATE "
            sqlcmd.Parameters.AddWithValue("@GCODE", gcode)
            sqlcmd.Parameters.AddWithValue("@WORK_DATE", work_date)
            Dim sdr As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            If sdr.Read Then
                TbxGCODE.Text = sdr("GCODE").ToString
                TbxWORK_DATE.Text = sdr("WORK_DATE").ToString
                ' Only the exact value "*" ticks the box; NULL or any other value leaves it
                ' unticked.
                ChkHOLIDAY_FLAG.Checked = IIf(sdr("HOLIDAY_FLAG").ToString = "*", True, False)
                TbxLINE_NO.Text = sdr("LINE_NO").ToString

                TbxHEAD_MAN.Text = sdr("HEAD_MAN").ToString
                TbxHEAD_HOUR.Text = sdr("HEAD_HOUR").ToString
                TbxHEAD_NO_HOUR.Text = sdr("HEAD_NO_HOUR").ToString
                TbxHEAD_OT.Text = sdr("HEAD_OT").ToString

                TbxMON_MAN.Text = sdr("MON_MAN").ToString
                TbxMON_HOUR.Text = sdr("MON_HOUR").ToString
                TbxMON_NO_HOUR.Text = sdr("MON_NO_HOUR").ToString
                TbxMON_OT.Text = sdr("MON_OT").ToString

                TbxDAY_MAN.Text = sdr("DAY_MAN").ToString
                TbxDAY_HOUR.Text = sdr("DAY_HOUR").ToString
                TbxDAY_NO_HOUR.Text = sdr("DAY_NO_HOUR").ToString
                TbxDAY_OT.Text = sdr("DAY_OT").ToString

                TbxSUB_MAN.Text = sdr("SUB_MAN").ToString
                TbxSUB_HOUR.Text = sdr("SUB_HOUR").ToString
                TbxSUB_NO_HOUR.Text = sdr("SUB_NO_HOUR").ToString
                TbxSUB_OT.Text = sdr("SUB_OT").ToString

                TbxYEAR.Text = sdr("YEAR").ToString
                TbxMONTH.Text = sdr("MONTH").ToString

                TbxUpdateUser.Text = sdr("USER_ID").ToString
                TbxUpdateTime.Text = sdr("UPDATE_TIME").ToString

                ' The save button is relabelled and enabled only when a matching row was read.
                BtnSave.Text = "UPDATE"
                BtnSave.Enabled = True
            Else
                ' With no match the fields stay blank from ClearControl and saving is disabled.
                BtnSave.Enabled = False
                MsgBox("ไม่พบรายการที่กำหนด")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The reader is not closed separately; closing the connection ends it before the next
            ' load opens sqlconn again.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PED19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the main-menu entry for this form once the form closes.
        My.Forms.MainMenu.NavPR_PED19.Enabled = True
    End Sub

    Private Sub PED19_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must precede InitControl, which is handed sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString

        TbxGCODE.PopUpTextBox.BackColor = Color.Azure
        ' The code box gets the shared connection plus the GCODE column and CS_WORK_TIME table
        ' names.
        TbxGCODE.InitControl(sqlconn, "GCODE", "CS_WORK_TIME")
        ClearControl()
    End Sub

    Private Sub TbxGCODE_KeyChange(ByVal key As String) Handles TbxGCODE.KeyChange
        ClearControl()
        If TbxGCODE.Text.Trim = "" Then Exit Sub

        ' Clearing the date makes LoadDetail fall back to the newest WORK_DATE for this code.
        TbxWORK_DATE.Text = ""
        LoadDetail()
    End Sub

    Private Sub TbxGCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxGCODE.Leave
        ' Same steps as KeyChange, so leaving the code box also reloads the latest record.
        ClearControl()
        If TbxGCODE.Text.Trim = "" Then Exit Sub

        TbxWORK_DATE.Text = ""
        LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' ClearControl leaves the two key boxes alone, so they are cleared here explicitly.
        TbxGCODE.Text = ""
        TbxWORK_DATE.Text = ""
        TbxGCODE.Focus()
    End Sub

    Private Sub TbxWORK_DATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxWORK_DATE.Leave
        ' A blank date keeps the current display instead of reloading.
        If TbxWORK_DATE.Text.Trim = "" Then Exit Sub

        ClearControl()
        ' Reloads with the typed date, so a date with no record disables saving.
        LoadDetail()
    End Sub

End Class
