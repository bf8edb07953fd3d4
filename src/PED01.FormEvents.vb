' Runs the employee-record form: it fills the lookup lists, then saves, deletes, restores, enrolls
' in the fund and prints a report for the employee code in TbxPCODE. Each database action opens
' the shared sqlconn and runs one stored procedure whose parameters come straight from the form's
' controls. It then shows either a success message or the exception text, and closes the
' connection in Finally. Load must run first, because it sets the connection string that every
' later call uses. After a change, the handlers call LoadDetail and GetFundNo so the form shows
' what is now stored.
Imports DevExpress.XtraEditors

Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class PED01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to False at the start of each SaveData and set True only after the procedure returns
    ''' without an exception; BtnSave_Click reads it to decide whether to reload.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        saveSucceeded = False

        ' Chooses "U" (update) when TbxPCODE reports an existing record for the typed code, and
        ' "A" otherwise.
        Dim p_SAVE_TYPE As String = IIf(TbxPCODE.IsDataExist, "U", "A")

        Try

            ' sqlconn is shared by every handler in this class, so it must be closed before
            ' another method opens it; the Finally below makes sure of that.
            sqlconn.Open()

            Dim command As SqlCommand
            command = sqlconn.CreateCommand

            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PED01_PROC001]"

            'Header
            command.Parameters.AddWithValue("@p_ACTION", p_SAVE_TYPE)

            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            command.Parameters.AddWithValue("@p_NUMBER", ParamText(TbxNUMBER.Text))

            'ชื่อ นามสกุล
            command.Parameters.AddWithValue("@p_FIRST_NAME", ParamText(TbxFIRST_NAME.Text))
            command.Parameters.AddWithValue("@p_PNAME", ParamText(TbxPNAME.Text))
            command.Parameters.AddWithValue("@p_ENG_TITLE", ParamText(TbxENG_TITLE.Text))
            command.Parameters.AddWithValue("@p_ENG_NAME", ParamText(TbxENG_NAME.Text))

            ' The first option of RdoSEX is sent as NULL and any other option as "*".
            command.Parameters.AddWithValue("@p_SEX_FLAG", IIf(RdoSEX.SelectedIndex = 0, DBNull.Value, "*"))

            command.Parameters.AddWithValue("@p_GCODE", ParamText(LueGCODE.Text))
            command.Parameters.AddWithValue("@p_GPOSITION", ParamText(TbxGPOSITION.Text))
            command.Parameters.AddWithValue("@p_GNAME", ParamText(TbxGNAME.Text))
            ' The year comes from the local machine clock at the moment of saving, not from any
            ' date typed on the form.
            command.Parameters.AddWithValue("@p_YEAR", ParamText(Date.Now.Year.ToString))

            'วันเกิด/ที่อยู่/วันเข้า
            command.Parameters.AddWithValue("@p_BIRTHDAY", ParamText(ThDate2DBDate(TbxBIRTHDAY.Text)))
            command.Parameters.AddWithValue("@p_ADDRESS", ParamText(TbxADDRESS.Text))
            command.Parameters.AddWithValue("@p_ADDRESS2", ParamText(TbxADDRESS2.Text))
            command.Parameters.AddWithValue("@p_DATE_HIRE1", ParamText(ThDate2DBDate(TbxDATE_HIRE1.Text)))
            command.Parameters.AddWithValue("@p_DATE_HIRE2", ParamText(ThDate2DBDate(TbxDATE_HIRE2.Text)))

            'เงินเดือน
            command.Parameters.AddWithValue("@p_ENG_AMT", ParamText(TbxENG_AMT.Text))    'เงินวิศวกร
            command.Parameters.AddWithValue("@p_POS_AMT", ParamText(TbxPOS_AMT.Text))    'เงินตำแหน่ง
            command.Parameters.AddWithValue("@p_ATM_AMT", ParamText(TbxATM_AMT.Text))    'เงิน อื่นๆ
            command.Parameters.AddWithValue("@p_SALARY", ParamText(TbxSALARY.Text))      'เงินเดือน

            command.Parameters.AddWithValue("@p_ACCT_NO", ParamText(TbxACCT_NO.Text))

            command.Parameters.AddWithValue("@p_CITIZEN_ID", ParamText(TbxCITIZEN_ID.Text))
            command.Parameters.AddWithValue("@p_TAX_ID", ParamText(TbxTAX_ID.Text))
            command.Parameters.AddWithValue("@p_SW_ID", ParamText(TbxSW_ID.Text))

            command.Parameters.AddWithValue("@p_ED_CODE", ParamText(LueED_CODE.Text))
            command.Parameters.AddWithValue("@p_ED_NAME", ParamText(TbxED_NAME.Text))
            command.Parameters.AddWithValue("@p_EMPLOYEE_CLASS", ParamText(TbxEMPLOYEE_CLASS.Text))
            command.Parameters.AddWithValue("@p_EMPLOYEE_TYPE", ParamText(TbxEMPLOYEE_TYPE.Text))

            ' Each check box becomes "*" when checked and NULL when not, the same marker used for
            ' the sex flag and the cancel flag.
            command.Parameters.AddWithValue("@p_OWN_FLAG", IIf(ChkOWN_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_FOREIGN_FLAG", IIf(ChkFOREIGN_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_SALARY_FLAG", IIf(ChkSALARY_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_OFFICE_FLAG", IIf(ChkOFFICE_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_HEAD_FLAG", IIf(ChkHEAD_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_ATM_FLAG", IIf(ChkATM_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_MB_FLAG", IIf(ChkMB_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_FUND_FLAG", IIf(ChkFUND_FLAG.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_SW_FLAG", IIf(ChkSW_FLAG.Checked, "*", DBNull.Value))

            ' The department levels are prefixes of the selected code. For GCODE "ABC1" this sends
            ' "A", "AB" and "ABC". A code shorter than three characters makes Substring throw, and
            ' the Catch shows the message, so nothing is saved.
            command.Parameters.AddWithValue("@p_DEP_GCODE", ParamText(LueGCODE.Text.Substring(0, 1)))
            command.Parameters.AddWithValue("@p_SEC_GCODE", ParamText(LueGCODE.Text.Substring(0, 2)))
            command.Parameters.AddWithValue("@p_SUB_GCODE", ParamText(LueGCODE.Text.Substring(0, 3)))
            command.Parameters.AddWithValue("@p_SUB_ED", DBNull.Value)

            command.Parameters.AddWithValue("@p_FUND_DATE", ParamText(ThDate2DBDate(TbxFUND_DATE.Text)))

            'อื่นๆ
            command.Parameters.AddWithValue("@p_RELIGION", ParamText(TbxRELIGION.Text))
            command.Parameters.AddWithValue("@p_EMPLOYEE_BRANCH", ParamText(TbxEMPLOYEE_BRANCH.Text))
            command.Parameters.AddWithValue("@p_CANCEL_FLAG", IIf(CbxCancel.Checked, "*", DBNull.Value))
            command.Parameters.AddWithValue("@p_OUT_DATE", ParamText(ThDate2DBDate(TbxCancelDate.Text)))

            command.Parameters.AddWithValue("@p_MC_CODE", ParamText(LueMC_CODE.Text))
            ' The photo parameter is declared explicitly as SqlDbType.Image rather than left for
            ' AddWithValue to infer from the stream value.
            command.Parameters.Add("@P_PHOTO", SqlDbType.Image)
            command.Parameters("@P_PHOTO").Value = ImageBox1.GetImageStream

            command.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            command.ExecuteNonQuery()

            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Calls PED01_PROC002 for the trimmed code. A failure is only shown, so BtnDelete_Click goes
    ''' on to reload either way.
    ''' </summary>
    Private Sub DeleteData()

        Try
            sqlconn.Open()

            Dim command As SqlCommand
            command = sqlconn.CreateCommand

            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PED01_PROC002]"

            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)

            command.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            command.ExecuteNonQuery()

            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Calls PED01_PROC003 for the trimmed code to bring a deleted record back. As with DeleteData,
    ''' errors are shown but not passed to the caller.
    ''' </summary>
    Private Sub ReUseData()

        Try
            sqlconn.Open()

            Dim command As SqlCommand
            command = sqlconn.CreateCommand

            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PED01_PROC003]"

            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)

            command.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            command.ExecuteNonQuery()

            MsgBox("เรียกข้อมูลกลับเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try


    End Sub

    Private Sub PED01_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the menu entry on MainMenu so the form can be opened again after it closes.
        MainMenu.NavPR_PED01.Enabled = True
    End Sub

    Private Sub PED01_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The connection string must be set before InitControl and the three lookups below use
        ' sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")


        ' Each lookup has its own Try, so one failing query still lets the others load. Fill opens
        ' and closes the closed connection by itself.
        Try
            Dim dataadapter As New SqlDataAdapter
            dataadapter.SelectCommand = sqlconn.CreateCommand

            dataadapter.SelectCommand.CommandText = "select ED_CODE, ED_NAME, BRANCH from CS_EDUCATION where cancel_flag is null"

            Dim datatable As New DataTable

            dataadapter.Fill(datatable)

            LueED_CODE.Properties.DataSource = datatable

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim dataadapter As New SqlDataAdapter
            dataadapter.SelectCommand = sqlconn.CreateCommand

            dataadapter.SelectCommand.CommandText = " select GCODE, GNAME, GPOSITION from CS_DEPARTMENT where CANCEL_FLAG is null order by GCODE "

            Dim datatable As New DataTable

            dataadapter.Fill(datatable)

            LueGCODE.Properties.DataSource = datatable

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'LUE_MC_CODE
        Try

            Dim dataadapter As New SqlDataAdapter
            dataadapter.SelectCommand = sqlconn.CreateCommand

            dataadapter.SelectCommand.CommandText = " select MC_CODE, MC_NAME from CS_MACHINE_CODE where CANCEL_FLAG is null order by MC_CODE "

            Dim datatable As New DataTable

            dataadapter.Fill(datatable)

            ' A first row with an empty code is inserted at index 0, so the machine lookup offers
            ' a blank choice ahead of the real codes.
            Dim datarow As DataRow = datatable.NewRow

            datarow("MC_CODE") = ""
            datarow("MC_NAME") = "ว่าง"

            datatable.Rows.InsertAt(datarow, 0)

            LueMC_CODE.Properties.DataSource = datatable
            LueMC_CODE.Properties.DisplayMember = "MC_CODE"
            LueMC_CODE.Properties.ValueMember = "MC_CODE"


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Attaches the report once here; btnViewReport_Click only clears its parameters and sets
        ' them again.
        ReportViewerMini1.InitReport(New PED01_Report)

        ClearControl()

    End Sub

    ''' <summary>
    ''' Both KeyChange and Leave clear the form first, so an empty code leaves the form cleared and
    ''' skips the loads.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()

        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        Else
            LoadDetail()
            GetFundNo()
        End If
    End Sub


    Private Sub TbxPCODE_Leave(sender As Object, e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()

        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        Else
            LoadDetail()
            GetFundNo()
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As System.EventArgs) Handles BtnSave.Click

        ' SaveData runs only when ValidateSave passes. GetFundNo runs after every attempted save,
        ' whether it succeeded or not.
        If ValidateSave() = True Then
            SaveData()
            ' Reloading after the save shows the stored values, including any fund number, instead
            ' of what was typed. After a failed save the typed values stay.
            If saveSucceeded Then LoadDetail()
            GetFundNo()
        End If

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click

        ' The button caption switches the button between restoring a deleted record and deleting
        ' the current one.
        If BtnDelete.Text = "RE-USE" Then
            ReUseData()
            LoadDetail()
            GetFundNo()
        Else
            If MessageBox.Show("ต้องการลบข้อมูลนี้ใช่หรือไม่?", "ยืนยันการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                ' After deletion the form is cleared and then reloaded, so it shows whatever the
                ' database still returns for the code.
                DeleteData()
                ClearControl()
                LoadDetail()
                GetFundNo()
            End If

        End If

    End Sub

    Private Sub LueED_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueED_CODE.Leave

        ' ItemIndex is -1 when no row of the lookup is selected; in that case the name and branch
        ' boxes keep their current text.
        If LueED_CODE.ItemIndex <> -1 Then
            TbxED_NAME.Text = LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex).ToString
            TbxED_BRANCH.Text = IIf(LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex) Is Nothing, "", LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex).ToString())
        End If

    End Sub

    Private Sub LueGCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueGCODE.Leave

        ' Copies the position and name of the selected department row into their text boxes, which
        ' SaveData later sends as @p_GPOSITION and @p_GNAME.
        If LueGCODE.ItemIndex <> -1 Then
            TbxGPOSITION.Text = LueGCODE.Properties.GetDataSourceValue("GPOSITION", LueGCODE.ItemIndex).ToString
            TbxGNAME.Text = LueGCODE.Properties.GetDataSourceValue("GNAME", LueGCODE.ItemIndex).ToString
        End If

    End Sub

    Private Sub BtnCreateFundNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreateFundNo.Click

        ' A fund date is required before CS_CREATE_FUND_NO is called; without one, focus moves to
        ' the date box and nothing is sent.
        If TbxFUND_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่เข้ากองทุนก่อน")
            TbxFUND_DATE.Focus()
            Exit Sub
        Else
            Try
                sqlconn.Open()

                Dim command As SqlCommand
                command = sqlconn.CreateCommand
                command.CommandType = CommandType.StoredProcedure
                command.CommandText = "[CS_CREATE_FUND_NO]"

                command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)

                command.Parameters.AddWithValue("@p_FUND_DATE", ThDate2DBDate(TbxFUND_DATE.Text.Trim))

                command.Parameters.AddWithValue("@p_USER_ID", LoginUser)
                command.ExecuteNonQuery()

                MsgBox("นำเข้ากองทุนเรียบร้อยแล้ว")

                ' The button is hidden only after a successful call, so it cannot be pressed again
                ' for this record from the current view.
                BtnCreateFundNo.Visible = False

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If

    End Sub

    Private Sub btnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewReport.Click

        ' The report's only parameter is the employee code, so printing is refused while that box
        ' is empty.
        If TbxPCODE.Text.Trim = "" Then
            MsgBox("กรุณากรอก [รหัสพนักงาน] ก่อนสั่งพิมพ์รายงาน")
            TbxPCODE.Focus()
            Exit Sub
        End If

        ReportViewerMini1.ClearReport()

        Try
            Me.Cursor = Cursors.WaitCursor

            'Set report parameter

            ReportViewerMini1.AddParameterWithValue("PCODE", TbxPCODE.Text.Trim)
            ReportViewerMini1.ViewReport()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            ' The wait cursor is reset in Finally so it is restored on every path. The tab switch
            ' below happens even when viewing failed.
            Me.Cursor = Cursors.Default
        End Try

        XtraTabControl1.SelectedTabPage = XtraTabPage2

    End Sub

    ''' <summary>
    ''' Any focus that arrives on the cancel check box is passed on to TbxENG_TITLE, so tabbing
    ''' skips the check box.
    ''' </summary>
    Private Sub CbxCancel_Enter(sender As Object, e As System.EventArgs) Handles CbxCancel.Enter
        TbxENG_TITLE.Focus()
    End Sub

    ''' <summary>
    ''' Focus that arrives on RdoSEX moves straight on to TbxRELIGION.
    ''' </summary>
    Private Sub RdoSEX_Enter(sender As Object, e As System.EventArgs) Handles RdoSEX.Enter
        TbxRELIGION.Focus()
    End Sub

    ''' <summary>
    ''' Focus that arrives on ChkOWN_FLAG moves straight on to TbxFUND_DATE.
    ''' </summary>
    Private Sub ChkOWN_FLAG_Enter(sender As Object, e As System.EventArgs) Handles ChkOWN_FLAG.Enter
        TbxFUND_DATE.Focus()
    End Sub

End Class
