' Maintains one employee's daily day-off record in CS_DAILY_DAYOFF through a form keyed by PCODE
' and date. Changing or leaving the employee code clears the detail boxes, blanks the date and
' calls LoadDetail, which then falls back to that employee's latest recorded date. Leaving a
' non-empty date box reloads the row for that date. LoadDetail fills the boxes from the matching
' row and sets BtnSave's caption to UPDATE when a row exists or ADD when not, while ClearControl
' resets it to ADD. Every query shares the form-wide sqlconn, which is opened and closed inside
' each Try block.
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class PED06

    ''' <summary>
    ''' Resets every detail box and check box but leaves TbxPCODE and TbxVACATION_DATE alone, so
    ''' callers can clear the detail and still reload using the key the user typed.
    ''' </summary>
    Private Sub ClearControl()
        TbxVACATION_MONTH.Text = ""
        TbxVACATION_YEAR.Text = ""
        TbxNUMBER.Text = ""
        TbxGCODE.Text = ""
        TbxVACATION_TYPE1.Text = ""
        TbxVACATION_HOUR1.Text = ""
        TbxVACATION_TYPE2.Text = ""
        TbxVACATION_HOUR2.Text = ""
        TbxVACATION_TYPE3.Text = ""
        TbxVACATION_HOUR3.Text = ""
        TbxOT0.Text = ""
        TbxOT1.Text = ""
        TbxOT2.Text = ""
        TbxOT3.Text = ""
        TbxOT_SEC.Text = ""
        ChkMARK_TYPE.Checked = False
        TbxOT_PLUS.Text = ""
        ChkHOLIDAY_FLAG.Checked = False
        ChkSECOND_FLAG.Checked = False
        TbxREM.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        BtnSave.Text = "ADD"
    End Sub

    Private Sub LoadDetail()
        Dim PCODE As String = TbxPCODE.Text.Trim
        ' The typed date is converted before use. When the result is empty, the method looks up a
        ' date itself rather than querying with no date.
        Dim VACATION_DATE As String = DateFunction.ThDate2DBDate(TbxVACATION_DATE.Text.Trim)
        If VACATION_DATE = "" Then
            'Load Latest Date
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                ' max over the employee's rows yields one row even when none match. Its NULL then
                ' reads as DBNull, whose ToString is an empty string, so VACATION_DATE stays
                ' empty.
                cmd.CommandText = "select max(VACATION_DATE) LAST_DATE from CS_DAILY_DAYOFF where PCODE = @PCODE"
                cmd.Parameters.AddWithValue("@PCODE", PCODE)
                Dim myReader As SqlDataReader = cmd.ExecuteReader
                If myReader.Read Then
                    VACATION_DATE = myReader("LAST_DATE").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If

        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' Convert style 103 returns the date as dd/mm/yyyy text, which is what goes back into
            ' TbxVACATION_DATE.
            cmd.CommandText = " select PCODE, convert(varchar(10),VACATION_DATE,103) VACATION_DATE, VACATION_MONTH, VACATION_YEAR, NUMBER, GCODE " & _
                            " " & vbTab & ", VACATION_TYPE1, VACATION_HOUR1, VACATION_TYPE2, VACATION_HOUR2, VACATION_TYPE3, VACATION_HOUR3 " & _
                            " " & vbTab & ", OT0, OT1, OT2, OT3, OT_SEC, MARK_TYPE, HOLIDAY_FLAG, SECOND_FLAG " & _
                            " " & vbTab & ", OT_PLUS, SUB_GCODE, SEC_GCODE, DEP_GCODE, REM, [USER_ID], UPDATE_TIME " & _
                            " from CS_DAILY_DAYOFF " & _
                            " where PCODE = @PCODE " & _
                            "   and VACATION_DATE = @VACATION_DATE "
            cmd.Parameters.AddWithValue("@PCODE", PCODE)
            cmd.Parameters.AddWithValue("@VACATION_DATE", VACATION_DATE)
            Dim myReader As SqlDataReader = cmd.ExecuteReader
            If myReader.Read Then
                TbxPCODE.Text = myReader("PCODE").ToString
                TbxVACATION_DATE.Text = myReader("VACATION_DATE").ToString
                TbxVACATION_MONTH.Text = myReader("VACATION_MONTH").ToString
                TbxVACATION_YEAR.Text = myReader("VACATION_YEAR").ToString
                TbxNUMBER.Text = myReader("NUMBER").ToString
                TbxGCODE.Text = myReader("GCODE").ToString
                TbxVACATION_TYPE1.Text = myReader("VACATION_TYPE1").ToString
                TbxVACATION_HOUR1.Text = myReader("VACATION_HOUR1").ToString
                TbxVACATION_TYPE2.Text = myReader("VACATION_TYPE2").ToString
                TbxVACATION_HOUR2.Text = myReader("VACATION_HOUR2").ToString
                TbxVACATION_TYPE3.Text = myReader("VACATION_TYPE3").ToString
                TbxVACATION_HOUR3.Text = myReader("VACATION_HOUR3").ToString
                TbxOT0.Text = myReader("OT0").ToString
                TbxOT1.Text = myReader("OT1").ToString
                TbxOT2.Text = myReader("OT2").ToString
                TbxOT3.Text = myReader("OT3").ToString
                TbxOT_SEC.Text = myReader("OT_SEC").ToString
                ' Check boxes map from stored codes: MARK_TYPE is checked only for "1", and the
                ' two flags only for "*". Any other value, including NULL, leaves them unchecked.
                ChkMARK_TYPE.Checked = IIf(myReader("MARK_TYPE").ToString = "1", True, False)
                TbxOT_PLUS.Text = myReader("OT_PLUS").ToString
                ChkHOLIDAY_FLAG.Checked = IIf(myReader("HOLIDAY_FLAG").ToString = "*", True, False)
                ChkSECOND_FLAG.Checked = IIf(myReader("SECOND_FLAG").ToString = "*", True, False)
                TbxREM.Text = myReader("REM").ToString
                TbxUpdateUser.Text = myReader("USER_ID").ToString
                TbxUpdateTime.Text = myReader("UPDATE_TIME").ToString
                ' The caption records whether the shown values came from an existing row.
                BtnSave.Text = "UPDATE"
            Else
                BtnSave.Text = "ADD"
                MsgBox("ไม่พบรายการที่กำหนด")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks only that both key boxes are non-empty, showing a message and focusing the first
    ''' empty one. It does not check the date format.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If
        If TbxVACATION_DATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่ ก่อนสั่งบันทึก")
            TbxVACATION_DATE.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub PED06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPR_PED06.Enabled = True
    End Sub

    Private Sub PED06_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set first because every query in the form opens sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString

        ' Default Value
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_DAILY_DAYOFF")
        ClearControl()
    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If

        ' Blanking the date makes LoadDetail pick the employee's latest date instead of a date
        ' left over from the previous employee.
        TbxVACATION_DATE.Text = ""
        LoadDetail()
    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If

        TbxVACATION_DATE.Text = ""
        LoadDetail()
    End Sub

    ''' <summary>
    ''' An empty date is ignored, so leaving the box blank keeps what is shown. Otherwise the detail
    ''' is cleared and reloaded for the typed date.
    ''' </summary>
    Private Sub TbxVACATION_DATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxVACATION_DATE.Leave
        If TbxVACATION_DATE.Text.Trim = "" Then
            Exit Sub
        End If
        ClearControl()
        LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' Unlike ClearControl, this also empties the key boxes, and focus returns to the employee
        ' code for a fresh entry.
        TbxPCODE.Text = ""
        TbxVACATION_DATE.Text = ""
        TbxPCODE.Focus()
    End Sub
End Class
