' Shows and edits one CS_SALARY row, chosen by PCODE, YEAR and POS_DATE. Changing or leaving the
' PCODE box clears the form and calls LoadDetail. If the year or date is blank, LoadDetail first
' looks up the largest YEAR and POS_DATE for that code, then copies the matching row into the
' controls. Saving checks the three key boxes, sends every field to PED08_PROC001 and reloads only
' when saveSucceeded is set. Each database method opens and closes the shared sqlconn itself, so
' one must finish before another opens it.
Imports System.Data
Imports System.Data.SqlClient

Public Class PED08

    ''' <summary>
    ''' Empties every detail control but leaves the PCODE, YEAR and POS_DATE boxes alone, so each
    ''' caller decides whether the key stays.
    ''' </summary>
    Private Sub ClearControl()
        TbxNUMBER.Text = ""
        TbxGCODE.Text = ""
        TbxGPOSITION.Text = ""
        LueED_CODE.Text = ""
        TbxED_NAME.Text = ""
        TbxGRADE.Text = ""
        TbxPOS_RATE.Text = ""
        TbxNEW_RATE.Text = ""
        TbxPOS_INCREMENT.Text = ""
        TbxPOS_SALARY.Text = ""
        TbxINCREMENT.Text = ""
        TbxEXTRA_INCREMENT.Text = ""
        TbxNEW_SALARY.Text = ""
        ChkSALARY_FLAG.Checked = False
        ChkFUND_FLAG.Checked = False
        TbxEMPLOYEE_CLASS.Text = ""
        TbxLEVEL.Text = ""
        TbxSCORE.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub


    Private Sub LoadDetail()


        Dim pcode As String = TbxPCODE.Text.Trim
        Dim pos_date, year As String

        year = TbxYEAR.Text.Trim
        ' A blank result here, like a blank year, sends control into the lookup of the latest
        ' record below.
        pos_date = ThDate2DBDate(TbxPOS_DATE.Text.Trim)

        ' After TbxPCODE_KeyChange blanks year and date, this branch runs, so a newly chosen code
        ' opens on its most recent record.
        If year = "" Or pos_date = "" Then
            Try
                sqlconn.Open()
                Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
                ' An aggregate with no GROUP BY always returns one row; with no match both values
                ' are DBNull, whose ToString is empty, so the second query then finds nothing.
                sqlcmd.CommandText = "select max(YEAR) YEAR, max(POS_DATE) POS_DATE from CS_SALARY where PCODE = @PCODE"
                sqlcmd.Parameters.AddWithValue("@PCODE", pcode)
                Dim dr As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
                If dr.Read Then
                    year = dr.Item("YEAR").ToString
                    pos_date = dr.Item("POS_DATE").ToString

                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If


        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand

            ' Style 103 formats POS_DATE as day/month/year text, and that is what the date box
            ' holds when the next load reads it back through ThDate2DBDate.
            sqlcmd.CommandText = " select PCODE, [YEAR], convert(varchar(10),POS_DATE,103) POS_DATE, NUMBER, GCODE, GPOSITION, ED_CODE, ED_NAME, GRADE " & _
                                " 	, POS_RATE, NEW_RATE, POS_INCREMENT, POS_SALARY, NEW_SALARY, EXTRA_INCREMENT, INCREMENT " & _
                                " 	, SALARY_FLAG, FUND_FLAG, EMPLOYEE_CLASS, [USER_ID], UPDATE_TIME, [LEVEL], SCORE, DEP_GCODE, SEC_GCODE, SUB_GCODE " & _
                                " from CS_SALARY " & _
                                " where PCODE = @PCODE " & _
                                "   and [YEAR] = @YEAR " & _
                                "   and POS_DATE = @POS_DATE "
            sqlcmd.Parameters.AddWithValue("@PCODE", pcode)
            sqlcmd.Parameters.AddWithValue("@YEAR", year)
            sqlcmd.Parameters.AddWithValue("@POS_DATE", pos_date)
            Dim dr As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            If dr.Read Then
                TbxPCODE.Text = dr.Item("PCODE").ToString
                TbxYEAR.Text = dr.Item("YEAR").ToString
                TbxPOS_DATE.Text = dr.Item("POS_DATE").ToString
                TbxNUMBER.Text = dr.Item("NUMBER").ToString
                TbxGCODE.Text = dr.Item("GCODE").ToString
                TbxGPOSITION.Text = dr.Item("GPOSITION").ToString
                LueED_CODE.Text = dr.Item("ED_CODE").ToString
                TbxED_NAME.Text = dr.Item("ED_NAME").ToString
                TbxGRADE.Text = dr.Item("GRADE").ToString
                TbxPOS_RATE.Text = dr.Item("POS_RATE").ToString
                TbxNEW_RATE.Text = dr.Item("NEW_RATE").ToString
                TbxPOS_INCREMENT.Text = dr.Item("POS_INCREMENT").ToString
                TbxPOS_SALARY.Text = dr.Item("POS_SALARY").ToString
                TbxINCREMENT.Text = dr.Item("INCREMENT").ToString
                TbxEXTRA_INCREMENT.Text = dr.Item("EXTRA_INCREMENT").ToString
                TbxNEW_SALARY.Text = dr.Item("NEW_SALARY").ToString
                ' A flag counts as set only when the stored value is "*"; NULL or any other value
                ' clears the box, matching what SaveData writes.
                ChkSALARY_FLAG.Checked = IIf(dr.Item("SALARY_FLAG").ToString = "*", True, False)
                ChkFUND_FLAG.Checked = IIf(dr.Item("FUND_FLAG").ToString = "*", True, False)
                TbxEMPLOYEE_CLASS.Text = dr.Item("EMPLOYEE_CLASS").ToString
                TbxLEVEL.Text = dr.Item("LEVEL").ToString
                TbxSCORE.Text = dr.Item("SCORE").ToString
                TbxUpdateUser.Text = dr.Item("USER_ID").ToString
                TbxUpdateTime.Text = dr.Item("UPDATE_TIME").ToString

                ' The caption is set only when a row exists; this form never sets any other
                ' caption on the button.
                BtnSave.Text = "UPDATE"
                BtnSave.Enabled = True

            Else
                ' A failed lookup disables saving until a later load finds a row; the Finally
                ' block still closes the connection after Exit Sub.
                BtnSave.Enabled = False
                MsgBox("ไม่พบรายการที่กำหนด")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Text is compared without trimming, so a box that holds only spaces passes; the order of
    ''' checks decides which empty box gets focus.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        ElseIf TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        ElseIf TbxPOS_DATE.Text = "" Then
            MsgBox("กรุณากรอกวันที่ ก่อนสั่งบันทึก")
            TbxPOS_DATE.Focus()
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Written by SaveData and read by BtnSave_Click; SaveData resets it to False first, so a
    ''' result from an earlier save never carries over.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        saveSucceeded = False
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PED08_PROC001]"

            ' The code is trimmed and passed as is, while the other text fields go through
            ' ParamText.
            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcmd.Parameters.AddWithValue("@p_YEAR", ParamText(TbxYEAR.Text))
            sqlcmd.Parameters.AddWithValue("@p_POS_DATE", ParamText(TbxPOS_DATE.Text))
            sqlcmd.Parameters.AddWithValue("@p_NUMBER", ParamText(TbxNUMBER.Text))
            sqlcmd.Parameters.AddWithValue("@p_GCODE", ParamText(TbxGCODE.Text))
            sqlcmd.Parameters.AddWithValue("@p_GPOSITION", ParamText(TbxGPOSITION.Text))
            sqlcmd.Parameters.AddWithValue("@p_ED_CODE", ParamText(LueED_CODE.Text))
            sqlcmd.Parameters.AddWithValue("@p_ED_NAME", ParamText(TbxED_NAME.Text))
            sqlcmd.Parameters.AddWithValue("@p_GRADE", ParamText(TbxGRADE.Text))
            sqlcmd.Parameters.AddWithValue("@p_POS_RATE", ParamText(TbxPOS_RATE.Text))
            sqlcmd.Parameters.AddWithValue("@p_NEW_RATE", ParamText(TbxNEW_RATE.Text))
            sqlcmd.Parameters.AddWithValue("@p_POS_INCREMENT", ParamText(TbxPOS_INCREMENT.Text))
            sqlcmd.Parameters.AddWithValue("@p_POS_SALARY", ParamText(TbxPOS_SALARY.Text))
            sqlcmd.Parameters.AddWithValue("@p_INCREMENT", ParamText(TbxINCREMENT.Text))
            sqlcmd.Parameters.AddWithValue("@p_EXTRA_INCREMENT", ParamText(TbxEXTRA_INCREMENT.Text))
            sqlcmd.Parameters.AddWithValue("@p_NEW_SALARY", ParamText(TbxNEW_SALARY.Text))
            ' IIf returns Object, so "*" and DBNull.Value can share one call; an unchecked box
            ' sends NULL.
            sqlcmd.Parameters.AddWithValue("@p_SALARY_FLAG", IIf(ChkSALARY_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_FUND_FLAG", IIf(ChkFUND_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_EMPLOYEE_CLASS", ParamText(TbxEMPLOYEE_CLASS.Text))
            sqlcmd.Parameters.AddWithValue("@p_LEVEL", ParamText(TbxLEVEL.Text))
            sqlcmd.Parameters.AddWithValue("@p_SCORE", ParamText(TbxSCORE.Text))
            ' This value becomes USER_ID, which LoadDetail later shows in TbxUpdateUser.
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)

            sqlcmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without throwing; any exception leaves the
            ' flag False.
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub


#Region "INITIALIZE"

    Private Sub PED08_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Enables MainMenu.NavPR_PED08 again when the form closes.
        MainMenu.NavPR_PED08.Enabled = True
    End Sub

    Private Sub PED08_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before InitControl and the adapter below use sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_SALARY")

        Try
            Dim da As New SqlClient.SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            ' Only education rows whose cancel_flag is null are offered, and LueED_CODE_Leave
            ' later reads ED_NAME from this same table.
            da.SelectCommand.CommandText = "select ED_CODE, ED_NAME, BRANCH from CS_EDUCATION where cancel_flag is null"
            Dim dt As New DataTable
            ' Fill opens and closes a closed connection itself, which is why no Open or Close
            ' appears here.
            da.Fill(dt)
            LueED_CODE.Properties.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ClearControl()
    End Sub

#End Region

#Region "TextBoxPCODE"

    ''' <summary>
    ''' Blanking year and date before LoadDetail makes it fetch the latest record for the new code;
    ''' an empty code stops after clearing.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        TbxYEAR.Text = ""
        TbxPOS_DATE.Text = ""
        LoadDetail()
    End Sub

    ''' <summary>
    ''' Runs the same steps as KeyChange, so tabbing out of the box also reloads the latest record.
    ''' </summary>
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        TbxYEAR.Text = ""
        TbxPOS_DATE.Text = ""
        LoadDetail()
    End Sub

#End Region

    ''' <summary>
    ''' Unlike the other clearing paths, this also empties the three key boxes.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxYEAR.Text = ""
        TbxPOS_DATE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' Reloads only when both parts of the key are filled; ClearControl runs first, so a failed
        ' lookup leaves the detail fields empty.
        If TbxYEAR.Text.Trim <> "" And TbxPOS_DATE.Text.Trim <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as TbxYEAR_Leave, so a record is reloaded whichever key box is left last.
    ''' </summary>
    Private Sub TbxPOS_DATE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxPOS_DATE.Leave
        If TbxYEAR.Text.Trim <> "" And TbxPOS_DATE.Text.Trim <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub

    Private Sub LueED_CODE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LueED_CODE.Leave
        ' ItemIndex is the position of the selected row, so the name comes from the same DataTable
        ' row as the chosen code.
        TbxED_NAME.Text = Convert.ToString(LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex))
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' Reloading after the save shows the stored values along with the last user and time.
            ' It is skipped when the save reported an error, so the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub
End Class
