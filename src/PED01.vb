' Edits a single employee record on a Windows form, keyed by the employee code typed into the
' PCODE box. The clearing routine puts the form into add mode, and the loader fills it from the
' employee table and switches it to update mode when a row exists. The fund routine fetches a fund
' number through a stored procedure, and the validator guards saving. Each database routine opens
' the shared connection itself and closes it in a Finally block, so they must not be nested inside
' one another.
Imports System.Data
Imports System.Data.sqlclient

Partial Public Class PED01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every entry control to blank, unchecked or null and restores add mode, hiding the
    ''' delete and fund-number buttons.
    ''' </summary>
    Private Sub ClearControl()


        CbxCancel.Checked = False
        TbxCancelDate.Text = ""
        TbxNUMBER.Text = ""
        TbxFIRST_NAME.Text = ""


        TbxEMPLOYEE_BRANCH.Text = ""
        TbxPNAME.Text = ""
        TbxENG_TITLE.Text = ""
        TbxENG_NAME.Text = ""
        TbxBIRTHDAY.Text = ""
        RdoSEX.SelectedIndex = 0
        ' Lookup controls are reset through EditValue with DBNull rather than Text, so no item
        ' stays selected.
        LueGCODE.EditValue = DBNull.Value
        TbxGPOSITION.Text = ""
        TbxGNAME.Text = ""
        TbxDATE_HIRE1.Text = ""
        TbxDATE_HIRE2.Text = ""
        TbxADDRESS.Text = ""
        TbxADDRESS2.Text = ""
        TbxACCT_NO.Text = ""
        TbxATM_AMT.Text = ""
        TbxENG_AMT.Text = ""
        TbxPOS_AMT.Text = ""
        TbxSALARY.Text = ""
        TbxCITIZEN_ID.Text = ""
        TbxTAX_ID.Text = ""
        TbxSW_ID.Text = ""
        TbxRELIGION.Text = ""
        LueED_CODE.EditValue = DBNull.Value
        TbxED_NAME.Text = ""
        TbxED_BRANCH.Text = ""
        LueMC_CODE.EditValue = DBNull.Value
        TbxEMPLOYEE_TYPE.Text = ""
        TbxEMPLOYEE_CLASS.Text = ""
        ' Overrides the blank assigned above, so a cleared form shows branch 0.
        TbxEMPLOYEE_BRANCH.Text = "0"

        ChkOWN_FLAG.Checked = False
        ChkFOREIGN_FLAG.Checked = False
        ChkSALARY_FLAG.Checked = False
        ChkOFFICE_FLAG.Checked = False
        ChkHEAD_FLAG.Checked = False
        ChkATM_FLAG.Checked = False
        ChkMB_FLAG.Checked = False
        ChkSW_FLAG.Checked = False
        ChkFUND_FLAG.Checked = False
        TbxFUND_DATE.Text = ""

        ImageBox1.Image = Nothing

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        BtnSave.Text = "ADD"

        BtnDelete.Visible = False

        BtnCreateFundNo.Visible = False
    End Sub

    ''' <summary>
    ''' Looks up the employee whose code is in the PCODE box and copies each column into its
    ''' control, then sets the save button to UPDATE or ADD depending on whether a row was found.
    ''' </summary>
    Private Sub LoadDetail()
        Dim da As SqlClient.SqlDataReader
        Dim sql As String

        Try
            sqlconn.Open()

            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' The *= operator is a left outer join on ED_CODE, so an employee with no education
            ' row is still returned with a null BRANCH. Style 103 renders dates as day/month/year
            ' text.
            sql = " select PCODE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG " & " " & _
                  "	, GCODE, GPOSITION, GNAME, YEAR, convert(varchar(10),BIRTHDAY,103) BIRTHDAY, AGE, ADDRESS, ADDRESS2 " & " " & _
                  "	, convert(varchar(10),DATE_HIRE1,103) DATE_HIRE1, convert(varchar(10),DATE_HIRE2,103) DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO " & " " & _
                  "	, CITIZEN_ID, TAX_ID, SW_ID, EM.ED_CODE, EM.ED_NAME, ED.BRANCH, EM.CANCEL_FLAG, convert(varchar(10),EM.OUT_DATE,103) CANCEL_DATE " & " " & _
                  "	, MB_OK_FLAG, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG " & " " & _
                  "	, SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG, MB_FLAG, FUND_FLAG, SW_FLAG " & " " & _
                  "	, EM.USER_ID, EM.UPDATE_TIME, EM.PHOTO, convert(varchar(10),FUND_DATE,103) FUND_DATE, RELIGION, EMPLOYEE_BRANCH, EM.MC_CODE " & _
                  " from CS_EMPLOYEE EM, CS_EDUCATION ED " & _
                  " where EM.ED_CODE *= ED.ED_CODE " & _
                  "   and PCODE = @PCODE "
            cmd.CommandText = sql
            ' The code is trimmed before matching, so surrounding spaces typed by the user do not
            ' prevent a match.
            cmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            da = cmd.ExecuteReader

            ' Only the first row is read. If none is found, only the button caption changes, so
            ' clearing the form first keeps stale values from showing.
            If da.Read = True Then
                TbxPCODE.Text = da.Item("PCODE").ToString
                ' A flag counts as set only when the stored text is exactly "*". Null converts to
                ' an empty string, so it reads as unchecked.
                CbxCancel.Checked = IIf(da.Item("CANCEL_FLAG").ToString = "*", True, False)
                TbxCancelDate.Text = da.Item("CANCEL_DATE").ToString
                TbxNUMBER.Text = da.Item("NUMBER").ToString
                TbxFIRST_NAME.Text = da.Item("FIRST_NAME").ToString

                TbxEMPLOYEE_BRANCH.Text = da.Item("EMPLOYEE_BRANCH").ToString
                TbxPNAME.Text = da.Item("PNAME").ToString
                TbxENG_TITLE.Text = da.Item("ENG_TITLE").ToString
                TbxENG_NAME.Text = da.Item("ENG_NAME").ToString
                TbxBIRTHDAY.Text = da.Item("BIRTHDAY").ToString
                ' The same "*" convention chooses the second sex option. Any other value selects
                ' the first.
                RdoSEX.SelectedIndex = IIf(da.Item("SEX_FLAG").ToString = "*", 1, 0)
                LueGCODE.Text = da.Item("GCODE").ToString
                TbxGPOSITION.Text = da.Item("GPOSITION").ToString
                TbxGNAME.Text = da.Item("GNAME").ToString
                TbxDATE_HIRE1.Text = da.Item("DATE_HIRE1").ToString
                TbxDATE_HIRE2.Text = da.Item("DATE_HIRE2").ToString
                TbxADDRESS.Text = da.Item("ADDRESS").ToString
                TbxADDRESS2.Text = da.Item("ADDRESS2").ToString
                TbxACCT_NO.Text = da.Item("ACCT_NO").ToString
                TbxATM_AMT.Text = da.Item("ATM_AMT").ToString
                TbxENG_AMT.Text = da.Item("ENG_AMT").ToString
                TbxPOS_AMT.Text = da.Item("POS_AMT").ToString
                TbxSALARY.Text = da.Item("SALARY").ToString
                TbxCITIZEN_ID.Text = da.Item("CITIZEN_ID").ToString
                TbxTAX_ID.Text = da.Item("TAX_ID").ToString
                TbxSW_ID.Text = da.Item("SW_ID").ToString
                TbxRELIGION.Text = da.Item("RELIGION").ToString
                LueED_CODE.Text = da.Item("ED_CODE").ToString
                TbxED_NAME.Text = da.Item("ED_NAME").ToString
                TbxED_BRANCH.Text = da.Item("BRANCH").ToString

                ' The raw value is assigned rather than its text, so a null code reaches the
                ' control as DBNull, matching how it is cleared.
                LueMC_CODE.EditValue = da.Item("MC_CODE")

                TbxEMPLOYEE_TYPE.Text = da.Item("EMPLOYEE_TYPE").ToString
                TbxEMPLOYEE_CLASS.Text = da.Item("EMPLOYEE_CLASS").ToString
                TbxEMPLOYEE_BRANCH.Text = da.Item("EMPLOYEE_BRANCH").ToString

                ChkOWN_FLAG.Checked = IIf(da.Item("OWN_FLAG").ToString = "*", True, False)
                ChkFOREIGN_FLAG.Checked = IIf(da.Item("FOREIGN_FLAG").ToString = "*", True, False)
                ChkSALARY_FLAG.Checked = IIf(da.Item("SALARY_FLAG").ToString = "*", True, False)
                ChkOFFICE_FLAG.Checked = IIf(da.Item("OFFICE_FLAG").ToString = "*", True, False)
                ChkHEAD_FLAG.Checked = IIf(da.Item("HEAD_FLAG").ToString = "*", True, False)
                ChkATM_FLAG.Checked = IIf(da.Item("ATM_FLAG").ToString = "*", True, False)
                ChkMB_FLAG.Checked = IIf(da.Item("MB_FLAG").ToString = "*", True, False)
                ChkSW_FLAG.Checked = IIf(da.Item("SW_FLAG").ToString = "*", True, False)
                ChkFUND_FLAG.Checked = IIf(da.Item("FUND_FLAG").ToString = "*", True, False)
                TbxFUND_DATE.Text = da.Item("FUND_DATE").ToString
                ' A missing fund date means no fund number has been issued yet, so the button that
                ' creates one is offered.
                If da.Item("FUND_DATE").ToString = "" Then
                    BtnCreateFundNo.Visible = True
                End If

                ImageBox1.LoadImageFromStream(da.Item("PHOTO"))

                TbxUpdateUser.Text = da.Item("USER_ID").ToString
                TbxUpdateTime.Text = da.Item("UPDATE_TIME").ToString

                BtnSave.Text = "UPDATE"

            Else
                ' Not found means the code is new, so saving will insert rather than update.
                BtnSave.Text = "ADD"

            End If


        Catch ex As Exception
            ' Any database or conversion error is shown to the user and swallowed. The Finally
            ' block still closes the connection.
            MsgBox(ex.Message)

        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Calls the GET_FUND_NO stored procedure for the current employee code and shows the returned
    ''' fund number and date.
    ''' </summary>
    Private Sub GetFundNo()
        Dim da As SqlClient.SqlDataReader

        Try
            sqlconn.Open()

            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[GET_FUND_NO]"
            cmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            da = cmd.ExecuteReader()

            ' If the procedure returns no row, both boxes keep their previous text and no message
            ' is shown.
            If da.Read = True Then
                TbxFundNo.Text = da.Item("FUND_NO").ToString
                TbxFUND_DATE.Text = da.Item("FUND_DATE").ToString

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the required fields in order: employee code, name and group code. It stops at the
    ''' first empty one, showing a message and moving focus there, and returns False.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        ' The comparison is against an exact empty string, so a code made only of spaces passes
        ' this check.
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If TbxPNAME.Text = "" Then
            MsgBox("กรุณากรอก ชื่อ-สกุล ก่อนสั่งบันทึก")
            TbxPNAME.Focus()
            Return False
        End If

        If LueGCODE.Text = "" Then
            MsgBox("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก")
            LueGCODE.Focus()
            Return False
        End If

        ' Reached only when all three required fields hold some text.
        Return True
    End Function

End Class
