' Looks up an employee code's rows in CS_EMPLOYEE2 and shows the USER_ID of the newest one. Load
' sets the connection string on sqlconn and binds TbxPCODE to CS_EMPLOYEE. KeyChange and Leave
' both clear the form and then call LoadDetail only when the trimmed code is non-empty. LoadDetail
' opens sqlconn itself and closes it in Finally, so callers must not leave it open.
Imports System.Data.SqlClient
Public Class PED22

    ''' <summary>
    ''' Leaves TbxPCODE's text alone, so the typed code survives a reload. Only BtnClear empties it.
    ''' </summary>
    Private Sub ClearControl()
        DataSet1.Clear()
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    Private Sub LoadDetail()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' The style-103 text dates would sort by day first, so day 31 would rank above day 1
            ' of the next month. The raw TRANS_DATE is therefore also selected as ODT for
            ' ordering.
            cmd.CommandText = " select PCODE, convert(varchar(10),TRANS_DATE,103) TRANS_DATE, TRANS_DATE ODT, TRANS_TIME, TRANS_TYPE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG  " & _
                                "	, GCODE, GPOSITION, GNAME, YEAR, convert(varchar(10),BIRTHDAY,103) BIRTHDAY, AGE, ADDRESS, ADDRESS2  " & _
                                "	, convert(varchar(10),DATE_HIRE1,103) DATE_HIRE1, convert(varchar(10),DATE_HIRE2,103) DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO  " & _
                                "	, CITIZEN_ID, TAX_ID, SW_ID, EM.ED_CODE, EM.ED_NAME, EM.CANCEL_FLAG, convert(varchar(10),EM.OUT_DATE,103) CANCEL_DATE  " & _
                                "	, MB_OK_FLAG, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG  " & _
                                "	, SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG, MB_FLAG, FUND_FLAG, SW_FLAG  " & _
                                "	, EM.USER_ID, convert(varchar(10),FUND_DATE,103) FUND_DATE, RELIGION, EMPLOYEE_BRANCH  " & _
                                "from CS_EMPLOYEE2 EM  " & _
                                "where PCODE = @PCODE  " & _
                                "order by ODT DESC, TRANS_TIME DESC"
            cmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)

            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            ' Fill appends rows, so without this a second lookup would keep the previous code's
            ' rows.
            DataTable1.Clear()
            da.Fill(DataTable1)

            ' Row 0 has the latest ODT and, within that date, the latest TRANS_TIME.
            If DataTable1.Rows.Count > 0 Then
                TbxUpdateUser.Text = DataTable1.Rows(0)("USER_ID").ToString
            Else
                MsgBox("ไม่พบรายการที่เรียกดู")
                TbxPCODE.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even if Open or Fill throws, so the next lookup can open sqlconn again.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PED22_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPR_PED22.Enabled = True
    End Sub

    Private Sub PED22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_EMPLOYEE")
        ClearControl()
    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub

    ''' <summary>
    ''' A single edit can raise both KeyChange and Leave, running the lookup twice. Clearing first
    ''' keeps the results from mixing.
    ''' </summary>
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub


End Class
