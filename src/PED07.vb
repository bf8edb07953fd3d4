' Looks up, edits and saves one CS_ROUND_DAYOFF row of hour and overtime figures, keyed by an
' employee code plus a begin and end date. Entering a code, or leaving either date box once both
' are filled, clears the detail boxes and calls LoadDetail, which fills them from the row and
' enables the save button only when a row is found. Saving checks the three key boxes, sends every
' box to a stored procedure, and sets saveSucceeded so the click handler knows whether to reload.
' All database work shares the one sqlconn connection, which each method opens and closes itself.
' Editing any of eight hour boxes recomputes the total box.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class PED07
    ''' <summary>
    ''' Resets every detail box but leaves the code and date boxes alone, so callers that want a
    ''' fresh key clear those themselves, as the code handlers and BtnClear do.
    ''' </summary>
    Private Sub ClearControl()
        TbxNUMBER.Text = ""
        TbxGCODE.Text = ""
        TbxMONTH.Text = ""
        TbxYEAR.Text = ""
        TbxPERIOD.Text = ""

        TbxNW_HOUR1.Text = ""
        TbxNW_HOUR2.Text = ""
        TbxNW_HOUR3.Text = ""
        TbxNW_HOUR4.Text = ""
        TbxNW_OTHER1.Text = ""
        TbxNW_OTHER2.Text = ""
        TbxNW_HOUR9.Text = ""
        TbxNW_HOUR10.Text = ""
        TbxNW_TOTAL.Text = ""

        TbxNW_HOUR5.Text = ""
        TbxNW_HOUR6.Text = ""
        TbxNW_HOUR7.Text = ""
        TbxNW_HOUR8.Text = ""

        TbxHOUR_OT0.Text = ""
        TbxHOUR_OT1.Text = ""
        TbxHOUR_OT2.Text = ""
        TbxHOUR_OT3.Text = ""
        ChkMARK_TYPE.Checked = False
        TbxOT_PLUS.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub
    Private Sub LoadDetail()
        Dim PCODE As String = TbxPCODE.Text.Trim
        ' The typed dates go through ThDate2DBDate; an empty result for either one triggers the
        ' fallback lookup below.
        Dim BEGIN_DATE As String = ThDate2DBDate(TbxBEGIN_DATE.Text.Trim)
        Dim END_DATE As String = ThDate2DBDate(TbxEND_DATE.Text.Trim)

        ' With no usable dates, the latest BEGIN_DATE and the latest END_DATE for the code are
        ' each taken with max, so they need not come from the same row; when the code has no rows,
        ' both come back as DBNull and ToString turns them into empty strings.
        If BEGIN_DATE = "" Or END_DATE = "" Then
            Try
                ' The connection is closed in Finally, so the second query below can open it
                ' again.
                sqlconn.Open()
                Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
                sqlcmd.CommandText = "select max(BEGIN_DATE) BEGIN_DATE, max(END_DATE) END_DATE" & _
                                    " from CS_ROUND_DAYOFF where PCODE = @PCODE"
                sqlcmd.Parameters.AddWithValue("@PCODE", PCODE)
                Dim sqldr As SqlDataReader = sqlcmd.ExecuteReader
                If sqldr.Read Then
                    BEGIN_DATE = sqldr("BEGIN_DATE").ToString
                    END_DATE = sqldr("END_DATE").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If

        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            ' Style 103 returns the dates as dd/mm/yyyy text, so the date boxes show that form
            ' after a load.
            sqlcmd.CommandText = " select PCODE, convert(varchar(10),BEGIN_DATE,103) BEGIN_DATE" & _
                                    "    , convert(varchar(10),END_DATE,103) END_DATE" & _
                                    ", NUMBER, GCODE, [MONTH], [YEAR], PERIOD " & _
                                    " 	, NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_HOUR5 " & _
                                    " 	, NW_HOUR6, NW_HOUR7, NW_HOUR8, NW_HOUR9, NW_HOUR10 " & _
                                    " 	, NW_OTHER1, NW_OTHER2, NW_TOTAL, HOUR_OT0, HOUR_OT1 " & _
                                    " 	, HOUR_OT2, HOUR_OT3, MARK_TYPE, OT_PLUS " & _
                                    " 	, [USER_ID], UPDATE_TIME, DEP_GCODE, SEC_GCODE, SUB_GCODE " & _
                                    " from CS_ROUND_DAYOFF " & _
                                    " where PCODE = @PCODE  " & _
                                    "  and BEGIN_DATE = @BEGIN_DATE  " & _
                                    "  and END_DATE = @END_DATE "
            sqlcmd.Parameters.AddWithValue("@PCODE", PCODE)
            sqlcmd.Parameters.AddWithValue("@BEGIN_DATE", BEGIN_DATE)
            sqlcmd.Parameters.AddWithValue("@END_DATE", END_DATE)
            Dim sqldr As SqlDataReader = sqlcmd.ExecuteReader
            ' Only the first row is read; the query matches on all three key columns.
            If sqldr.Read Then
                TbxPCODE.Text = sqldr("PCODE").ToString
                TbxBEGIN_DATE.Text = sqldr("BEGIN_DATE").ToString
                TbxEND_DATE.Text = sqldr("END_DATE").ToString
                TbxNUMBER.Text = sqldr("NUMBER").ToString
                TbxGCODE.Text = sqldr("GCODE").ToString
                TbxMONTH.Text = sqldr("MONTH").ToString
                TbxYEAR.Text = sqldr("YEAR").ToString
                TbxPERIOD.Text = sqldr("PERIOD").ToString

                TbxNW_HOUR1.Text = sqldr("NW_HOUR1").ToString
                TbxNW_HOUR2.Text = sqldr("NW_HOUR2").ToString
                TbxNW_HOUR3.Text = sqldr("NW_HOUR3").ToString
                TbxNW_HOUR4.Text = sqldr("NW_HOUR4").ToString
                TbxNW_OTHER1.Text = sqldr("NW_OTHER1").ToString
                TbxNW_OTHER2.Text = sqldr("NW_OTHER2").ToString
                TbxNW_HOUR9.Text = sqldr("NW_HOUR9").ToString
                TbxNW_HOUR10.Text = sqldr("NW_HOUR10").ToString
                TbxNW_TOTAL.Text = sqldr("NW_TOTAL").ToString

                TbxNW_HOUR5.Text = sqldr("NW_HOUR5").ToString
                TbxNW_HOUR6.Text = sqldr("NW_HOUR6").ToString
                TbxNW_HOUR7.Text = sqldr("NW_HOUR7").ToString
                TbxNW_HOUR8.Text = sqldr("NW_HOUR8").ToString

                TbxHOUR_OT0.Text = sqldr("HOUR_OT0").ToString
                TbxHOUR_OT1.Text = sqldr("HOUR_OT1").ToString
                TbxHOUR_OT2.Text = sqldr("HOUR_OT2").ToString
                TbxHOUR_OT3.Text = sqldr("HOUR_OT3").ToString
                ' The box is ticked only for the text "1"; NULL or any other value leaves it
                ' clear, which matches SaveData writing "1" or NULL.
                ChkMARK_TYPE.Checked = IIf(sqldr("MARK_TYPE").ToString = "1", True, False)
                TbxOT_PLUS.Text = sqldr("OT_PLUS").ToString

                TbxUpdateUser.Text = sqldr("USER_ID").ToString
                TbxUpdateTime.Text = sqldr("UPDATE_TIME").ToString

                ' A found row relabels the button UPDATE and enables it, while a key with no row
                ' disables saving until a later lookup finds one.
                BtnSave.Text = "UPDATE"
                BtnSave.Enabled = True
            Else
                BtnSave.Enabled = False
                MsgBox("ไม่พบรายการที่กำหนด")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Checks only that the code and both dates are non-empty, in that order, and focuses the first
    ''' empty box; the text is compared untrimmed and its content is not checked.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False

        ElseIf TbxBEGIN_DATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่เริ่ม ก่อนสั่งบันทึก")
            TbxBEGIN_DATE.Focus()
            Return False

        ElseIf TbxEND_DATE.Text = "" Then
            MsgBox("กรุณากรอก ถึงวันที่ ก่อนสั่งบันทึก")
            TbxEND_DATE.Focus()
            Return False

        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Written by SaveData and read by BtnSave_Click straight after the call.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        ' Reset first, so an exception before ExecuteNonQuery leaves it False.
        saveSucceeded = False
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PED07_PROC001]"

            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            ' The dates use the same ThDate2DBDate conversion as the lookup in LoadDetail, so the
            ' reload after a save searches with the key that was sent.
            sqlcmd.Parameters.AddWithValue("@p_BEGIN_DATE", ParamText(ThDate2DBDate(TbxBEGIN_DATE.Text)))
            sqlcmd.Parameters.AddWithValue("@p_END_DATE", ParamText(ThDate2DBDate(TbxEND_DATE.Text)))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR1", ParamText(TbxNW_HOUR1.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR2", ParamText(TbxNW_HOUR2.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR3", ParamText(TbxNW_HOUR3.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR4", ParamText(TbxNW_HOUR4.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_OTHER1", ParamText(TbxNW_OTHER1.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_OTHER2", ParamText(TbxNW_OTHER2.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR9", ParamText(TbxNW_HOUR9.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR10", ParamText(TbxNW_HOUR10.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_TOTAL", ParamText(TbxNW_TOTAL.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR5", ParamText(TbxNW_HOUR5.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR6", ParamText(TbxNW_HOUR6.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR7", ParamText(TbxNW_HOUR7.Text))
            sqlcmd.Parameters.AddWithValue("@p_NW_HOUR8", ParamText(TbxNW_HOUR8.Text))
            sqlcmd.Parameters.AddWithValue("@p_HOUR_OT0", ParamText(TbxHOUR_OT0.Text))
            sqlcmd.Parameters.AddWithValue("@p_HOUR_OT1", ParamText(TbxHOUR_OT1.Text))
            sqlcmd.Parameters.AddWithValue("@p_HOUR_OT2", ParamText(TbxHOUR_OT2.Text))
            sqlcmd.Parameters.AddWithValue("@p_HOUR_OT3", ParamText(TbxHOUR_OT3.Text))
            ' An unticked box sends DBNull rather than "0".
            sqlcmd.Parameters.AddWithValue("@p_MARK_TYPE", IIf(ChkMARK_TYPE.Checked, "1", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_OT_PLUS", ParamText(TbxOT_PLUS.Text))
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without an exception.
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    Private Sub PED07_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the MainMenu entry for this form back on when the form closes.
        MainMenu.NavPR_PED07.Enabled = True
    End Sub
    Private Sub PED07_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before InitControl, which is handed sqlconn, the PCODE
        ' column and the CS_ROUND_DAYOFF table.
        sqlconn.ConnectionString = GetSqlConnString()

        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_ROUND_DAYOFF")

        ClearControl()
    End Sub
    ''' <summary>
    ''' A new code always starts from blank dates, so LoadDetail falls back to the latest dates on
    ''' record for that code; the Leave handler below does the same, and both can run for one entry.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub

        TbxBEGIN_DATE.Text = ""
        TbxEND_DATE.Text = ""
        LoadDetail()
    End Sub
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub

        TbxBEGIN_DATE.Text = ""
        TbxEND_DATE.Text = ""
        LoadDetail()
    End Sub
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' The key boxes are cleared here because ClearControl leaves them untouched.
        TbxPCODE.Text = ""
        TbxBEGIN_DATE.Text = ""
        TbxEND_DATE.Text = ""

        TbxPCODE.Focus()
    End Sub
    Private Sub TbxBEGIN_DATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBEGIN_DATE.Leave
        ' Both dates must be filled before a lookup; the code box is not checked, so an empty code
        ' is looked up as it stands.
        If TbxBEGIN_DATE.Text.Trim <> "" And TbxEND_DATE.Text.Trim <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub
    Private Sub TbxEND_DATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxEND_DATE.Leave
        If TbxBEGIN_DATE.Text.Trim <> "" And TbxEND_DATE.Text.Trim <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' The reload runs only after a successful save and shows the stored user and time;
            ' after a failed save the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub
    Private Sub TbxNW_HOUR_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxNW_HOUR1.EditValueChanged, TbxNW_HOUR2.EditValueChanged, TbxNW_HOUR3.EditValueChanged, TbxNW_HOUR4.EditValueChanged, TbxNW_HOUR9.EditValueChanged, TbxNW_HOUR10.EditValueChanged, TbxNW_OTHER1.EditValueChanged, TbxNW_OTHER2.EditValueChanged
        ' Val reads the leading number of each value and counts blank text as 0, so 8, 4.5 and a
        ' blank box give 12.5; NW_HOUR5 to NW_HOUR8 and the overtime boxes are left out of the
        ' sum. Because ClearControl and LoadDetail both set NW_TOTAL after the eight summed boxes,
        ' the total they leave showing is the blank or stored value.
        Dim TotalNW As Decimal = Val(TbxNW_HOUR1.EditValue) + Val(TbxNW_HOUR2.EditValue) + Val(TbxNW_HOUR3.EditValue) + Val(TbxNW_HOUR4.EditValue) + Val(TbxNW_HOUR9.EditValue) + Val(TbxNW_HOUR10.EditValue) + Val(TbxNW_OTHER1.EditValue) + Val(TbxNW_OTHER2.EditValue)
        TbxNW_TOTAL.Text = TotalNW.ToString
    End Sub

End Class
