' Drives the PEP02 form. On start it sets the connection string and the PCODE lookup. It reloads
' the detail whenever the code or year changes. It saves the header fields plus every row of
' DataTable1 through the stored procedure PEP02_PROC001, using one command inside one transaction:
' header parameters are set once, and the per-row parameters are overwritten before each
' execution. BtnSave_Click calls ValidateSave, then SaveData, and reloads only when the shared
' saveSucceeded flag was set.
Imports System.Data.SqlClient
Partial Public Class PEP02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by SaveData and read by BtnSave_Click right after the call; it is True only once the
    ''' transaction has committed.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        ' Reset first so a failure anywhere below, including in Open, leaves the flag False rather
        ' than the result of an earlier save.
        saveSucceeded = False

        Try
            ' Open sits inside Try so a connection failure is reported by the Catch message box
            ' and Finally still runs Close.
            sqlconn.Open()
            Dim sqltran As SqlTransaction
            sqltran = sqlconn.BeginTransaction
            Dim sqlcomm As SqlCommand
            sqlcomm = sqlconn.CreateCommand

            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PEP02_PROC001]"
            ' ADO.NET refuses to execute a command on a connection with a pending local
            ' transaction unless the command's Transaction is set, so ExecuteNonQuery needs this
            ' line.
            sqlcomm.Transaction = sqltran
            sqlcomm.Connection = sqlconn

            ' Header parameters get their values once here and stay the same for every row
            ' executed below; only PCODE is trimmed and passed without ParamText.
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim())
            sqlcomm.Parameters.AddWithValue("@p_YEAR", ParamText(TbxYEAR.Text))

            ' Declared without a value and filled per row in the loop; every VarChar(255)
            ' parameter added this way below follows the same pattern.
            sqlcomm.Parameters.Add("@p_ITEM", SqlDbType.VarChar, 255)

            sqlcomm.Parameters.AddWithValue("@p_GCODE", ParamText(TbxGCODE.Text))
            sqlcomm.Parameters.AddWithValue("@p_POS_DATE", ParamText(ThDate2DBDate(TbxPOS_DATE.Text)))
            sqlcomm.Parameters.AddWithValue("@p_GPOSITION", ParamText(TbxGPOSITION.Text))

            sqlcomm.Parameters.AddWithValue("@p_GNAME", ParamText(TbxGNAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_POS_GRADE", ParamText(TbxPOS_GRADE.Text))
            sqlcomm.Parameters.AddWithValue("@p_POS_SALARY", ParamText(TbxPOS_SALARY.Text))
            sqlcomm.Parameters.AddWithValue("@p_POS_RATE", ParamText(TbxPOS_RATE.Text))

            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR1", ParamText(TbxNW_HOUR1.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR2", ParamText(TbxNW_HOUR2.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR3", ParamText(TbxNW_HOUR3.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR4", ParamText(TbxNW_HOUR4.Text))

            sqlcomm.Parameters.AddWithValue("@p_NW_TOTAL", ParamText(TbxNW_TOTAL.Text))

            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR5", ParamText(TbxNW_HOUR5.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR6", ParamText(TbxNW_HOUR6.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR7", ParamText(TbxNW_HOUR7.Text))
            sqlcomm.Parameters.AddWithValue("@p_NW_HOUR8", ParamText(TbxNW_HOUR8.Text))

            sqlcomm.Parameters.Add("@p_XD_BEGIN", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_XD_END", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_XD_DETAIL", SqlDbType.VarChar, 255)

            sqlcomm.Parameters.Add("@p_PN_BEGIN", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_PN_END", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_PN_TYPE", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_PN_DETAIL", SqlDbType.VarChar, 255)

            sqlcomm.Parameters.Add("@p_GD_DATE", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_GD_DETAIL", SqlDbType.VarChar, 255)

            sqlcomm.Parameters.Add("@p_LN_BEGIN", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_LN_END", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_LN_DETAIL", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_SK_BEGIN", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_SK_END", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_SK_DETAIL", SqlDbType.VarChar, 255)

            sqlcomm.Parameters.AddWithValue("@p_SM_BEGIN", ParamText(ThDate2DBDate(TbxSM_BEGIN.Text)))
            sqlcomm.Parameters.AddWithValue("@p_SM_END", ParamText(ThDate2DBDate(TbxSM_END.Text)))
            sqlcomm.Parameters.AddWithValue("@p_SM_TOTAL", ParamText(TbxSM_TOTAL.Text))

            sqlcomm.Parameters.Add("@p_MT_BEGIN", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_MT_END", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_MT_DETAIL", SqlDbType.VarChar, 255)


            sqlcomm.Parameters.Add("@p_SP_DATE", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_SP_MONTH", SqlDbType.VarChar, 255)

            ' Sent as "*" when the box is ticked and as database NULL otherwise; IIf returns
            ' Object, so both branches fit one parameter.
            sqlcomm.Parameters.AddWithValue("@p_OVER_LIMIT", IIf(ChkOVER_LIMIT.Checked, "*", DBNull.Value))

            sqlcomm.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)


            Dim row As DataRow
            ' The same command runs once per row, so each per-row parameter must be assigned
            ' inside this loop or the previous row's value would be resent. With zero rows the
            ' procedure never runs, yet the commit and the success message below still happen.
            For Each row In DataTable1.Rows

                sqlcomm.Parameters("@p_ITEM").Value = row("ITEM")

                ' Row dates go through ThDate2DBDate and then ParamText, like the header dates,
                ' while detail and type columns are passed as stored in the row.
                sqlcomm.Parameters("@p_XD_BEGIN").Value = ParamText(ThDate2DBDate(row("XD_BEGIN").ToString))
                sqlcomm.Parameters("@p_XD_END").Value = ParamText(ThDate2DBDate(row("XD_END").ToString))
                sqlcomm.Parameters("@p_XD_DETAIL").Value = row("XD_DETAIL")


                sqlcomm.Parameters("@p_PN_BEGIN").Value = ParamText(ThDate2DBDate(row("PN_BEGIN").ToString))
                sqlcomm.Parameters("@p_PN_END").Value = ParamText(ThDate2DBDate(row("PN_END").ToString))
                sqlcomm.Parameters("@p_PN_TYPE").Value = row("PN_TYPE")
                sqlcomm.Parameters("@p_PN_DETAIL").Value = row("PN_DETAIL")


                sqlcomm.Parameters("@p_GD_DATE").Value = ParamText(ThDate2DBDate(row("GD_DATE").ToString))
                sqlcomm.Parameters("@p_GD_DETAIL").Value = row("GD_DETAIL")


                sqlcomm.Parameters("@p_LN_BEGIN").Value = ParamText(ThDate2DBDate(row("LN_BEGIN").ToString))
                sqlcomm.Parameters("@p_LN_END").Value = ParamText(ThDate2DBDate(row("LN_END").ToString))
                sqlcomm.Parameters("@p_LN_DETAIL").Value = row("LN_DETAIL")

                sqlcomm.Parameters("@p_SK_BEGIN").Value = ParamText(ThDate2DBDate(row("SK_BEGIN").ToString))
                sqlcomm.Parameters("@p_SK_END").Value = ParamText(ThDate2DBDate(row("SK_END").ToString))
                sqlcomm.Parameters("@p_SK_DETAIL").Value = row("SK_DETAIL")

                sqlcomm.Parameters("@p_MT_BEGIN").Value = ParamText(ThDate2DBDate(row("MT_BEGIN").ToString))
                sqlcomm.Parameters("@p_MT_END").Value = ParamText(ThDate2DBDate(row("MT_END").ToString))
                sqlcomm.Parameters("@p_MT_DETAIL").Value = row("MT_DETAIL")

                sqlcomm.Parameters("@p_SP_DATE").Value = ParamText(ThDate2DBDate(row("SP_DATE").ToString))
                sqlcomm.Parameters("@p_SP_MONTH").Value = row("SP_MONTH")

                sqlcomm.ExecuteNonQuery()

            Next

            ' Reached only after every row executed; an exception in any row jumps to Catch first,
            ' so nothing is committed and saveSucceeded stays False.
            sqltran.Commit()
            saveSucceeded = True
            ' Success confirmation, shown only after the commit.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.OkOnly)

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        Finally
            ' Runs on success and failure alike; opening an already open SqlConnection throws, so
            ' closing here lets the next SaveData call Open again.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PEP02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the main menu's NavPEP02 entry whenever this form closes.
        MainMenu.NavPEP02.Enabled = True
    End Sub

    Private Sub PEP02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before InitControl because the PCODE lookup is handed this same connection object.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_EMPLOYEE_DETAIL")

        ClearControl()
    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ' The form is cleared before the empty check, so blanking the code still wipes the
        ' previous employee's data.
        ClearControl()
        If TbxPCODE.Text.Trim() = "" Then Exit Sub
        ' The year is emptied so a year typed for the previous code is not used when LoadDetail
        ' runs for the new one.
        TbxYEAR.Text = ""
        LoadDetail()
    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ' Mirrors KeyChange so leaving the box after typing a code also clears and loads it.
        ClearControl()
        If TbxPCODE.Text.Trim() = "" Then Exit Sub
        TbxYEAR.Text = ""
        LoadDetail()
    End Sub
    Private Sub TbxYEAR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' A blank year leaves the form as it is; any other value clears and reloads.
        If TbxYEAR.Text.Trim() <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' ClearControl runs before the key boxes are emptied, and PCODE takes focus for the next
        ' entry.
        ClearControl()
        TbxPCODE.Text = ""
        TbxYEAR.Text = ""
        TbxPCODE.Focus()
    End Sub


    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' SaveData is reached only when ValidateSave returns True.
        If ValidateSave() Then
            SaveData()
            ' Runs only when SaveData succeeded, so the form shows what the database holds; after a
            ' failure the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the total whenever one of hours 1 to 4 changes; hours 5 to 8 are not part of this
    ''' sum.
    ''' </summary>
    Private Sub TbxNW_HOUR_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxNW_HOUR4.EditValueChanged, TbxNW_HOUR3.EditValueChanged, TbxNW_HOUR2.EditValueChanged, TbxNW_HOUR1.EditValueChanged
        Dim GG As Decimal

        ' Val reads the leading number of each value and gives 0 for blank text, so 7.5, 8, "" and
        ' 0.5 add up to 16 and the total box shows "16".
        GG = Val(TbxNW_HOUR1.EditValue) + Val(TbxNW_HOUR2.EditValue) + Val(TbxNW_HOUR3.EditValue) + Val(TbxNW_HOUR4.EditValue)
        TbxNW_TOTAL.Text = GG.ToString

    End Sub

End Class
