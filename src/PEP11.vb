' Provides a form for looking up an employee in CS_EMPLOYEE by PCODE and switching that employee's
' MB_FLAG mark. Entering a key in TbxPCODE clears the detail fields, then LoadDetail fills them
' from the single matching row. Save checks the key, runs an UPDATE through SaveData, and reloads
' the row only when a row was changed. Every database method opens the shared sqlconn and closes
' it in Finally, so none of them can be called while another is running.
Imports System.Data.SqlClient

Public Class PEP11

    ''' <summary>
    ''' Leaves TbxPCODE untouched so a load can follow with the key still present. Resets the
    ''' caption to SAVE, which LoadDetail changes only when a row is found.
    ''' </summary>
    Private Sub ClearControl()
        TbxPNAME.Text = ""
        TbxNUMBER.Text = ""
        TbxGCODE.Text = ""
        TbxGNAME.Text = ""
        ChkMB_FLAG.Checked = False
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnSave.Text = "SAVE"
    End Sub
    Private Sub LoadEmployeeDetail(ByVal PCode As String)
        Try
            sqlconn.Open()

            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandText = " select PCODE, NUMBER, PNAME, GCODE, GPOSITION, GNAME, OWN_FLAG, FOREIGN_FLAG, CANCEL_FLAG " & _
                                    " from CS_EMPLOYEE " & _
                                     " where PCODE = @PCODE "
            sqlcomm.Parameters.AddWithValue("@PCODE", PCode)

            Dim reader As SqlDataReader = sqlcomm.ExecuteReader
            If reader.Read Then
                TbxPCODE.Text = reader("PCODE").ToString
                TbxPNAME.Text = reader("PNAME").ToString
                TbxNUMBER.Text = reader("NUMBER").ToString
                TbxGCODE.Text = reader("GCODE").ToString
                TbxGNAME.Text = reader("GNAME").ToString

                BtnSave.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    Private Sub LoadDetail()
        Dim PCode As String = TbxPCODE.Text.Trim
        Try
            sqlconn.Open()

            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandText = " select PCODE, NUMBER, PNAME, GCODE, GPOSITION, GNAME, OWN_FLAG, FOREIGN_FLAG, MB_FLAG, CANCEL_FLAG" & _
                                    ", USER_ID, UPDATE_TIME " & _
                                    " from CS_EMPLOYEE " & _
                                     " where PCODE = @PCODE "
            sqlcomm.Parameters.AddWithValue("@PCODE", PCode)

            Dim reader As SqlDataReader = sqlcomm.ExecuteReader
            ' If no row matches, the fields stay as ClearControl left them and the caption stays
            ' SAVE.
            If reader.Read Then
                TbxPCODE.Text = reader("PCODE").ToString
                TbxPNAME.Text = reader("PNAME").ToString
                TbxNUMBER.Text = reader("NUMBER").ToString
                TbxGCODE.Text = reader("GCODE").ToString
                TbxGNAME.Text = reader("GNAME").ToString
                ' Only the literal "*" counts as set. A NULL reads as "" through ToString, so the
                ' box is unchecked.
                ChkMB_FLAG.Checked = IIf(reader("MB_FLAG").ToString = "*", True, False)
                TbxUpdateUser.Text = reader("USER_ID").ToString
                TbxUpdateTime.Text = reader("UPDATE_TIME").ToString
                BtnSave.Text = "UPDATE"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Set by SaveData and read by BtnSave_Click to decide whether to reload.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        ' Reset first so that a success from an earlier save cannot trigger a reload after this
        ' one fails.
        saveSucceeded = False
        Try
            sqlconn.Open()

            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            ' Only the flag and audit columns change and no row is ever inserted, so the employee
            ' must already exist. UPDATE_TIME comes from the server clock, not the client's.
            sqlcomm.CommandText = " UPDATE CS_EMPLOYEE " & _
                                  "  	SET MB_FLAG =  @MB_FLAG " & _
                                  " 	, USER_ID = @USER_ID " & _
                                  " 	, UPDATE_TIME = GETDATE() " & _
                                  " WHERE PCODE = @PCODE "
            sqlcomm.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            ' An unchecked box stores NULL rather than an empty string, which matches how
            ' LoadDetail reads "*" back.
            sqlcomm.Parameters.AddWithValue("@MB_FLAG", IIf(ChkMB_FLAG.Checked = True, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@USER_ID", LoginUser)
            ' Zero affected rows means no employee has this PCODE.
            If sqlcomm.ExecuteNonQuery() = 0 Then
                MsgBox("ไม่พบรหัสพนักงานนี้ ไม่สามารถบันทึกข้อมูลได้")
            Else
                saveSucceeded = True
                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

#Region "FORM"
    Private Sub PEP11_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPEP11.Enabled = True
    End Sub
    Private Sub PEP11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection string must be set before InitControl receives sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()

        TbxPCODE.PopUpTextBox.BackColor = Color.Azure

        'PCODE, must set unique value for 1 records
        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_EMPLOYEE")
    End Sub
#End Region

#Region "CONTROLS"
    ''' <summary>
    ''' When the key changes and focus leaves, this handler and the Leave handler both run, so the
    ''' row is cleared and read twice.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        'NOTE keychange fire after lost focus but before leave.
        ClearControl()
        If TbxPCODE.Text.Trim <> "" Then
            LoadDetail()
        End If
    End Sub
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        'NOTE keychange fire after lost focus but before leave.
        ClearControl()
        If TbxPCODE.Text.Trim <> "" Then
            LoadDetail()
        End If
    End Sub
#End Region

#Region "BUTTON"
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' ClearControl does not clear the key, so it is emptied here before focus returns to it.
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' Reload after saving so the screen shows the stored user and server time, and the
            ' button caption changes to UPDATE. After a failed save the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub
#End Region

End Class
