''' <summary>
''' Edits one employee's family, children and loan, premium and interest status row in
''' CS_EMPLOYEE_STATUS, keyed by the employee code typed or picked in TbxPCODE. Changing or leaving
''' the code box clears the detail inputs and, when a code is present, loads the stored row,
''' switching the save button caption between UPDATE and ADD. Saving checks that a code was entered,
''' sends every field to the stored procedure PED21_PROC001 with action "A" or "U", and reloads the
''' row when the call succeeds. Each check box is stored as "*" when ticked and as a database null
''' otherwise. All database work goes through the form-level sqlconn, which each routine opens and
''' closes itself, so one routine must finish before another opens it.
''' </summary>
Public Class PED21
    ''' <summary>
    ''' Resets every detail input but leaves TbxPCODE alone, because the key-change and leave
    ''' handlers call it while the chosen code must stay; callers that want the code gone clear it
    ''' themselves.
    ''' </summary>
    Private Sub ClearControl()
        ChkMARRY_FLAG1.Checked = False
        ChkMARRY_FLAG2.Checked = False
        TbxCHD_ED.Text = ""
        TbxCHD_ND.Text = ""
        TbxMARRY_NAME.Text = ""
        TbxCHD_NAME1.Text = ""
        TbxCHD_SCHOOL1.Text = ""
        TbxCHD_BIRTHDAY1.Text = ""
        TbxCHD_NAME2.Text = ""
        TbxCHD_SCHOOL2.Text = ""
        TbxCHD_BIRTHDAY2.Text = ""
        TbxCHD_NAME3.Text = ""
        TbxCHD_SCHOOL3.Text = ""
        TbxCHD_BIRTHDAY3.Text = ""
        TbxLOAN_PCODE.Text = ""
        ChkFINA_LOAN_FLAG.Checked = False
        ChkCOMR_LOAN_FLAG.Checked = False
        ChkPREMIUM_FLAG.Checked = False
        TbxPREMIUM_AMT.Text = ""
        ChkINTEREST_FLAG.Checked = False
        TbxINTERST_AMT.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnSave.Text = "ADD"
    End Sub

    ''' <summary>
    ''' Reads the single status row for the trimmed code and fills the inputs from it. Birthdays are
    ''' converted in SQL with style 103, so they arrive as dd/mm/yyyy text rather than as dates.
    ''' </summary>
    Private Sub LoadDetail()
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandText = " select PCODE, MARRY_FLAG1, MARRY_FLAG2, MARRY_NAME, CHD_ED, CHD_ND " & _
                                 " 	, CHD_NAME1, convert(varchar(10),CHD_BIRTHDAY1,103) CHD_BIRTHDAY1, CHD_SCHOOL1 " & _
                                 " 	, CHD_NAME2, convert(varchar(10),CHD_BIRTHDAY2,103) CHD_BIRTHDAY2, CHD_SCHOOL2 " & _
                                 " 	, CHD_NAME3, convert(varchar(10),CHD_BIRTHDAY3,103) CHD_BIRTHDAY3, CHD_SCHOOL3 " & _
                                 " 	, LOAN_PCODE, FINA_LOAN_FLAG, COMR_LOAN_FLAG " & _
                                 " 	, PREMIUM_FLAG, PREMIUM_AMT, INTEREST_FLAG, INTERST_AMT " & _
                                 " 	, DONATION_FLAG, DONATION_AMT, [USER_ID], UPDATE_TIME " & _
                                 " from CS_EMPLOYEE_STATUS " & _
                                 " where PCODE = @PCODE "
            sqlcmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            Dim sqlDReader As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            ' Only the first row is read. When there is no row, the inputs keep the cleared state
            ' left by the caller, and the caption ADD marks the record as new.
            If sqlDReader.Read Then
                TbxPCODE.Text = sqlDReader("PCODE").ToString
                TbxPCODE.Text = sqlDReader!PCODE.ToString
                ' A flag is ticked only for the exact text "*". A null column converts to an empty
                ' string and leaves the box unticked, so "*" gives True and DBNull gives False.
                ChkMARRY_FLAG1.Checked = IIf(sqlDReader("MARRY_FLAG1").ToString = "*", True, False)
                ChkMARRY_FLAG2.Checked = IIf(sqlDReader("MARRY_FLAG2").ToString = "*", True, False)
                TbxCHD_ED.Text = sqlDReader("CHD_ED").ToString
                TbxCHD_ND.Text = sqlDReader("CHD_ND").ToString
                TbxMARRY_NAME.Text = sqlDReader("MARRY_NAME").ToString
                TbxCHD_NAME1.Text = sqlDReader("CHD_NAME1").ToString
                TbxCHD_SCHOOL1.Text = sqlDReader("CHD_SCHOOL1").ToString
                TbxCHD_BIRTHDAY1.Text = sqlDReader("CHD_BIRTHDAY1").ToString
                TbxCHD_NAME2.Text = sqlDReader("CHD_NAME2").ToString
                TbxCHD_SCHOOL2.Text = sqlDReader("CHD_SCHOOL2").ToString
                TbxCHD_BIRTHDAY2.Text = sqlDReader("CHD_BIRTHDAY2").ToString
                TbxCHD_NAME3.Text = sqlDReader("CHD_NAME3").ToString
                TbxCHD_SCHOOL3.Text = sqlDReader("CHD_SCHOOL3").ToString
                TbxCHD_BIRTHDAY3.Text = sqlDReader("CHD_BIRTHDAY3").ToString
                TbxLOAN_PCODE.Text = sqlDReader("LOAN_PCODE").ToString
                ChkFINA_LOAN_FLAG.Checked = IIf(sqlDReader("FINA_LOAN_FLAG").ToString = "*", True, False)
                ChkCOMR_LOAN_FLAG.Checked = IIf(sqlDReader("COMR_LOAN_FLAG").ToString = "*", True, False)
                ChkPREMIUM_FLAG.Checked = IIf(sqlDReader("PREMIUM_FLAG").ToString = "*", True, False)
                TbxPREMIUM_AMT.Text = sqlDReader("PREMIUM_AMT").ToString
                ChkINTEREST_FLAG.Checked = IIf(sqlDReader("INTEREST_FLAG").ToString = "*", True, False)
                TbxINTERST_AMT.Text = sqlDReader("INTERST_AMT").ToString
                TbxUpdateUser.Text = sqlDReader("USER_ID").ToString
                TbxUpdateTime.Text = sqlDReader("UPDATE_TIME").ToString
                BtnSave.Text = "UPDATE"
            Else
                BtnSave.Text = "ADD"
            End If
        Catch ex As Exception
            ' Any failure, such as an open or query error, is shown to the user, and the inputs
            ' keep whatever was filled before the error.
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally lets the next load or save open the shared connection again, even
            ' after an exception.
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The employee code is the only required field; all other inputs may be empty.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Written by SaveData and read by BtnSave_Click straight after it, to decide whether to
    ''' reload.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        Dim sAction As String
        ' Reset before each attempt, so an exception anywhere below leaves it False.
        saveSucceeded = False
        ' The action is "U" when the code control reports that data exists for the code, and "A"
        ' otherwise.
        sAction = IIf(TbxPCODE.IsDataExist = True, "U", "A")
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PED21_PROC001]"
            sqlcmd.Parameters.AddWithValue("@p_ACTION", sAction)
            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            ' Each check box sends "*" or DBNull, the same encoding LoadDetail expects when it
            ' reads the value back.
            sqlcmd.Parameters.AddWithValue("@p_MARRY_FLAG1", IIf(ChkMARRY_FLAG1.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_MARRY_FLAG2", IIf(ChkMARRY_FLAG2.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_CHD_ED", ParamText(TbxCHD_ED.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_ND", ParamText(TbxCHD_ND.Text))
            sqlcmd.Parameters.AddWithValue("@p_MARRY_NAME", ParamText(TbxMARRY_NAME.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_NAME1", ParamText(TbxCHD_NAME1.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_SCHOOL1", ParamText(TbxCHD_SCHOOL1.Text))
            ' Birthday text passes through ThDate2DBDate and then ParamText before it is bound.
            sqlcmd.Parameters.AddWithValue("@p_CHD_BIRTHDAY1", ParamText(ThDate2DBDate(TbxCHD_BIRTHDAY1.Text)))
            sqlcmd.Parameters.AddWithValue("@p_CHD_NAME2", ParamText(TbxCHD_NAME2.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_SCHOOL2", ParamText(TbxCHD_SCHOOL2.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_BIRTHDAY2", ParamText(ThDate2DBDate(TbxCHD_BIRTHDAY2.Text)))
            sqlcmd.Parameters.AddWithValue("@p_CHD_NAME3", ParamText(TbxCHD_NAME3.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_SCHOOL3", ParamText(TbxCHD_SCHOOL3.Text))
            sqlcmd.Parameters.AddWithValue("@p_CHD_BIRTHDAY3", ParamText(ThDate2DBDate(TbxCHD_BIRTHDAY3.Text)))
            sqlcmd.Parameters.AddWithValue("@p_LOAN_PCODE", ParamText(TbxLOAN_PCODE.Text))
            sqlcmd.Parameters.AddWithValue("@p_FINA_LOAN_FLAG", IIf(ChkFINA_LOAN_FLAG.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_COMR_LOAN_FLAG", IIf(ChkCOMR_LOAN_FLAG.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_PREMIUM_FLAG", IIf(ChkPREMIUM_FLAG.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_PREMIUM_AMT", ParamText(TbxPREMIUM_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_INTEREST_FLAG", IIf(ChkINTEREST_FLAG.Checked, "*", System.DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_INTERST_AMT", ParamText(TbxINTERST_AMT.Text))
            ' The logged-in user is sent with every save; LoadDetail later shows it from USER_ID.
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcmd.ExecuteNonQuery()
            ' Set only once ExecuteNonQuery has returned without throwing.
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    Private Sub PED21_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enabling the menu entry on close makes this form reachable from the main menu again.
        My.Forms.MainMenu.NavPR_PED21.Enabled = True
    End Sub
    Private Sub PED21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is set before InitControl receives sqlconn, so the lookup control
        ' works with a connection that is already configured.
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")
        ' The clear sets the initial ADD caption and empty inputs.
        ClearControl()
    End Sub
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ' Clearing before loading keeps the previous employee's values from showing when the new
        ' code has no stored row.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ' Does the same clear and load as KeyChange, so leaving the box after a key change reads
        ' the row a second time.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' TbxPCODE is cleared here because ClearControl leaves it untouched.
        ClearControl()
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Nothing is sent to the database unless the code check passes.
        If ValidateSave() Then
            SaveData()
            ' Reloads after saving so the update user, time and caption show the stored row. It
            ' is skipped after a failed save so the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub
End Class
