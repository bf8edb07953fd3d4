' Loads an employee's daily leave and overtime rows for a date range into DataTable1, and writes
' them back one row at a time through a stored procedure inside a single transaction. Changing the
' employee code, or leaving the code or either date box, clears the form and reloads it.
' LoadDetail turns the save button on only when rows came back. Saving first checks the three
' inputs, then runs SaveData, and reloads only if saveSucceeded was set after the commit. Fill
' opens and closes the shared sqlconn by itself, while SaveData opens it explicitly and closes it
' in Finally.
Imports System.Data.SqlClient

Public Class PED12_EDIT

    ''' <summary>
    ''' Set to False when SaveData starts and to True only after Commit; BtnSave_Click reads it to
    ''' decide whether to reload.
    ''' </summary>
    Private saveSucceeded As Boolean

#Region "Fucntion & sub"

    Private Sub ClearControl()

        ' Empties the bound data and the audit boxes so values from an earlier employee or range
        ' stay hidden while the next load runs.
        Me.DataSet1.Clear()

        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

    End Sub  

    Private Sub LoadDetail()

        Try

            Dim sqlDa As New SqlDataAdapter
            sqlDa.SelectCommand = sqlconn.CreateCommand
            ' VACATION_DATE comes back as day-first text (style 103), and SaveData converts that
            ' text back before sending it. Both range bounds are inclusive and are parsed with
            ' style 20, so the converted dates must be in yyyy-mm-dd form.
            sqlDa.SelectCommand.CommandText = " SELECT PCODE, CONVERT(VARCHAR(10), VACATION_DATE, 103) VACATION_DATE " & _
                " 	, VACATION_TYPE1, VACATION_HOUR1 " & _
                " 	, VACATION_TYPE2, VACATION_HOUR2 " & _
                " 	, VACATION_TYPE3, VACATION_HOUR3 " & _
                " 	, OT0, OT1, OT2, OT3, OT_PLUS, HOLIDAY_FLAG" & _
                " 	, USER_ID, UPDATE_TIME " & _
                " FROM CS_DAILY_DAYOFF " & _
                " WHERE PCODE = @PCODE " & _
                " AND VACATION_DATE >= CONVERT(DATETIME, @BDATE, 20) " & _
                " AND VACATION_DATE <= CONVERT(DATETIME, @EDATE, 20) "
            sqlDa.SelectCommand.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            sqlDa.SelectCommand.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(TbxBDATE.Text.Trim))
            sqlDa.SelectCommand.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(TbxEDATE.Text.Trim))

            ' Fill adds rows to whatever the table already holds, so it is emptied first to stop
            ' an earlier range from piling up.
            DataTable1.Clear()
            sqlDa.Fill(DataTable1)

            ' The audit fields show the first row only. With zero rows, save stays off so there is
            ' nothing to submit.
            If DataTable1.Rows.Count > 0 Then

                Me.TbxUpdateUser.Text = DataTable1.Rows(0)("USER_ID").ToString
                Me.TbxUpdateTime.Text = DataTable1.Rows(0)("UPDATE_TIME").ToString
                Me.BtnSave.Enabled = True
            Else
                Me.BtnSave.Enabled = False
            End If

        Catch ex As Exception
            ' Errors are only shown to the user; the button keeps whatever enabled state it had
            ' before.
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Checks only that each box is non-empty, in the order code, start date, end date, and focuses
    ''' the first empty one. Whitespace-only text passes, and date format is not checked here.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        If Me.TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If Me.TbxBDATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่เริ่มต้น ก่อนสั่งบันทึก")
            TbxBDATE.Focus()
            Return False
        End If

        If Me.TbxEDATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่สิ้นสุด ก่อนสั่งบันทึก")
            TbxEDATE.Focus()
            Return False
        End If

        Return True 

    End Function

    Private Sub SaveData()

        Dim sqlTr As SqlTransaction
        Dim sqlCm As SqlCommand

        Dim dr As DataRow

        ' Reset first so a failed attempt never leaves True behind from an earlier save.
        saveSucceeded = False

        Try

            sqlconn.Open()
            sqlTr = sqlconn.BeginTransaction
            sqlCm = sqlconn.CreateCommand
            sqlCm.Transaction = sqlTr
            sqlCm.Connection = sqlconn
            ' The parameters are declared once, and only their values change for each row in the
            ' loop below.
            sqlCm.CommandType = CommandType.StoredProcedure
            sqlCm.CommandText = "[PEP12_EDIT_PROC001]"
            sqlCm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlCm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlCm.Parameters.Add("@p_VACATION_DATE", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_TYPE1", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_HOUR1", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_TYPE2", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_HOUR2", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_TYPE3", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_VACATION_HOUR3", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_OT0", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_OT1", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_OT2", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_OT3", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_OT_PLUS", SqlDbType.VarChar)
            sqlCm.Parameters.Add("@p_HOLIDAY_FLAG", SqlDbType.VarChar)

            ' Every loaded row is sent, changed or not. For example, a range with 5 rows makes 5
            ' procedure calls in one transaction. If any call throws, control jumps to Catch
            ' before Commit, so none of the rows are committed.
            For Each dr In DataTable1.Rows
                ' Turns the day-first display text back into the database date format the
                ' procedure receives.
                sqlCm.Parameters("@p_VACATION_DATE").Value = DateFunction.ThDate2DBDate(dr("VACATION_DATE").ToString)
                sqlCm.Parameters("@p_VACATION_TYPE1").Value = dr("VACATION_TYPE1")
                sqlCm.Parameters("@p_VACATION_TYPE2").Value = dr("VACATION_TYPE2")
                sqlCm.Parameters("@p_VACATION_TYPE3").Value = dr("VACATION_TYPE3")
                sqlCm.Parameters("@p_VACATION_HOUR1").Value = dr("VACATION_HOUR1")
                sqlCm.Parameters("@p_VACATION_HOUR2").Value = dr("VACATION_HOUR2")
                sqlCm.Parameters("@p_VACATION_HOUR3").Value = dr("VACATION_HOUR3")
                sqlCm.Parameters("@p_OT0").Value = dr("OT0")
                sqlCm.Parameters("@p_OT1").Value = dr("OT1")
                sqlCm.Parameters("@p_OT2").Value = dr("OT2")
                sqlCm.Parameters("@p_OT3").Value = dr("OT3")
                sqlCm.Parameters("@p_OT_PLUS").Value = dr("OT_PLUS")
                sqlCm.Parameters("@p_HOLIDAY_FLAG").Value = dr("HOLIDAY_FLAG")

                sqlCm.ExecuteNonQuery()

            Next

            sqlTr.Commit()
            saveSucceeded = True

            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally
            ' Runs on both the success and the failure path, so the connection Fill relies on is
            ' closed again.
            sqlconn.Close()
        End Try

    End Sub

#End Region

#Region "Grid event"


#End Region

#Region "Form event"

    Private Sub PED12_EDIT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the menu entry back on once this form closes.
        MainMenu.NavPR_PED12_EDIT.Enabled = True
    End Sub

    Private Sub PED12_EDIT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must be set before InitControl receives sqlconn.
        Me.sqlconn.ConnectionString = GetSqlConnString()
 

        Me.TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        Me.TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")

        ' init  ประเภทลา 
        Dim temp As New DataTable
        ' Leave types are built in memory with string codes "1" to "11" and bound to ResVocation,
        ' so stored codes are shown by name.
        temp.Columns.Add("STATUS_CODE")
        temp.Columns.Add("STATUS_NAME")
        temp.Rows.Add(New String() {"1", "ลากิจ"})
        temp.Rows.Add(New String() {"2", "ลาป่วย"})
        temp.Rows.Add(New String() {"3", "ขาด"})
        temp.Rows.Add(New String() {"4", "พักงาน"})
        temp.Rows.Add(New String() {"5", "สาย"})
        temp.Rows.Add(New String() {"6", "ลืม"})
        temp.Rows.Add(New String() {"7", "ปนง."})
        temp.Rows.Add(New String() {"8", "เข้า รพ."})
        temp.Rows.Add(New String() {"9", "ลาคลอด"})
        temp.Rows.Add(New String() {"10", "อุปสมบท"})
        temp.Rows.Add(New String() {"11", "ทหาร"})

        Me.ResVocation.DataSource = temp
        Me.ResVocation.DisplayMember = "STATUS_NAME"
        Me.ResVocation.ValueMember = "STATUS_CODE"

        Me.ClearControl()

    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange

        Me.ClearControl()
        ' Exits only when the code is empty and both dates are filled. Every other case reloads.
        ' For example, code "" with both dates filled skips the load, while code "A" with an empty
        ' end date still calls LoadDetail.
        If Me.TbxPCODE.Text.Trim = "" And Me.TbxBDATE.Text.Trim <> "" And Me.TbxEDATE.Text.Trim <> "" Then
            Exit Sub
        Else
            Me.LoadDetail()
        End If


    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        Me.ClearControl()
        ' Same guard as the key-change handler.
        If Me.TbxPCODE.Text.Trim = "" And Me.TbxBDATE.Text.Trim <> "" And Me.TbxEDATE.Text.Trim <> "" Then
            Exit Sub
        Else
            Me.LoadDetail()
        End If

    End Sub

    ''' <summary>
    ''' Same guard, so editing the start date reloads the range.
    ''' </summary>
    Private Sub TbxBDATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBDATE.Leave
        Me.ClearControl()
        If Me.TbxPCODE.Text.Trim = "" And Me.TbxBDATE.Text.Trim <> "" And Me.TbxEDATE.Text.Trim <> "" Then
            Exit Sub
        Else
            Me.LoadDetail()
        End If
    End Sub

    ''' <summary>
    ''' Same guard, so editing the end date reloads the range.
    ''' </summary>
    Private Sub TbxEDATE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxEDATE.Leave
        Me.ClearControl()
        If Me.TbxPCODE.Text.Trim = "" And Me.TbxBDATE.Text.Trim <> "" And Me.TbxEDATE.Text.Trim <> "" Then
            Exit Sub
        Else
            Me.LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Me.ClearControl()
        ' Only the code is cleared; the dates stay for the next lookup.
        Me.TbxPCODE.Text = ""
        Me.TbxPCODE.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Me.ValidateSave Then
            Me.SaveData()
            ' A reload after a successful commit refreshes the rows and the audit fields with what
            ' the procedure stored.
            If saveSucceeded Then
                Me.LoadDetail()
            End If
        End If
    End Sub

#End Region

End Class
