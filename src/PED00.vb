' A form for viewing and editing one CS_DEPARTMENT row, keyed by the code in TbxGCODE. When the
' code changes or the code box loses focus, the form clears the detail fields and LoadDetail reads
' the row. That read sets the Save button to ADD or UPDATE and the Delete button to DELETE or
' RE-USE. The button handlers then call stored procedures with the trimmed code and the login
' user. Every database method opens the shared sqlconn itself and closes it in Finally, so calls
' must not overlap.
Imports System.Data.SqlClient

Public Class PED00

    ''' <summary>
    ''' Resets the detail fields and returns the buttons to add mode. It leaves TbxGCODE alone, so
    ''' the key survives; BtnClear_Click empties it separately.
    ''' </summary>
    Private Sub ClearControl()
        Me.CbxCancel.Checked() = False
        Me.TbxCancelDate.Text = ""
        Me.TbxGNAME.Text = ""
        Me.TbxGNAME_ENG.Text = ""
        Me.TbxGPOSITION.Text = ""
        Me.TbxGPOSIT_ENG.Text = ""

        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

        Me.BtnSave.Text = "ADD"
        Me.BtnDelete.Visible = False
    End Sub

    ''' <summary>
    ''' Looks up the trimmed code. A found row fills the fields and switches to update mode; no row
    ''' leaves add mode. Any error is shown in a message box and the connection is still closed.
    ''' </summary>
    Private Sub LoadDetail()

        Try
            Me.sqlconn.Open()
            Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
            ' Style 103 turns CANCEL_DATE into day/month/year text, so the box shows a string
            ' rather than a DateTime.
            cmd.CommandText = " select GCODE, GNAME, GPOSITION, GNAME_ENG, GPOSIT_ENG, CANCEL_FLAG  " & vbTab _
                        & ", convert(varchar(10),CANCEL_DATE,103) CANCEL_DATE, USER_ID, UPDATE_TIME " _
                        & " from CS_DEPARTMENT " _
                        & " where GCODE = @GCODE "
            cmd.Parameters.AddWithValue("@GCODE", Me.TbxGCODE.Text.Trim)

            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Me.TbxGCODE.Text = dr.Item("GCODE").ToString()
                ' Only "*" counts as cancelled; any other value, including a NULL that ToString
                ' turns into "", leaves the box unchecked.
                Me.CbxCancel.Checked = IIf(dr.Item("CANCEL_FLAG").ToString() = "*", True, False)
                Me.TbxCancelDate.Text = dr.Item("CANCEL_DATE").ToString()
                Me.TbxGNAME.Text = dr.Item("GNAME").ToString()
                Me.TbxGNAME_ENG.Text = dr.Item("GNAME_ENG").ToString()
                Me.TbxGPOSITION.Text = dr.Item("GPOSITION").ToString()
                Me.TbxGPOSIT_ENG.Text = dr.Item("GPOSIT_ENG").ToString()

                Me.TbxUpdateUser.Text = dr.Item("USER_ID").ToString()
                Me.TbxUpdateTime.Text = dr.Item("UPDATE_TIME").ToString()

                Me.BtnSave.Text = "UPDATE"
                ' BtnDelete_Click branches on this label, so the label must follow the cancel
                ' flag.
                If Me.CbxCancel.Checked Then
                    Me.BtnDelete.Text = "RE-USE"
                Else
                    Me.BtnDelete.Text = "DELETE"
                End If
                Me.BtnDelete.Visible = True
            Else
                ' No matching row means the code is new, so a save will add it.
                Me.BtnSave.Text = "ADD"
                Me.BtnDelete.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The only input rule is a non-empty code. It checks the untrimmed text, so only a truly empty
    ''' box is rejected here.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        ''''''''''''''''''''' ตรวจสอบ Input ''''''''''''''''''''''''''
        If Me.TbxGCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสหน่วยงาน ก่อนสั่งบันทึก")
            Me.TbxGCODE.Focus()
            Return False
        End If


        Return True
    End Function

    ''' <summary>
    ''' Written by SaveData and read by BtnSave_Click to decide whether to reload.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        ' Reset first so that any failure before ExecuteNonQuery leaves it False.
        saveSucceeded = False
        Dim action As String
        ' "U" when the code box reports existing data, otherwise "A". Both actions go to the same
        ' procedure.
        If Me.TbxGCODE.IsDataExist Then ' แก้ไข
            action = "U"
        Else 'เพิ่มใหม่
            action = "A"
        End If

        Try
            Me.sqlconn.Open()
            Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PED00_PROC001]"
            cmd.Parameters.AddWithValue("@p_ACTION", action)
            cmd.Parameters.AddWithValue("@p_GCODE", Me.TbxGCODE.Text.Trim)

            cmd.Parameters.AddWithValue("@p_GNAME", GlobalFunction.ParamText(Me.TbxGNAME.Text))
            cmd.Parameters.AddWithValue("@p_GNAME_ENG", GlobalFunction.ParamText(Me.TbxGNAME_ENG.Text))
            cmd.Parameters.AddWithValue("@p_GPOSITION", GlobalFunction.ParamText(Me.TbxGPOSITION.Text))
            cmd.Parameters.AddWithValue("@p_GPOSIT_ENG", GlobalFunction.ParamText(Me.TbxGPOSIT_ENG.Text))
            cmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            cmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without throwing.
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs PED00_PROC002 for the current code. BtnDelete_Click asks for confirmation first.
    ''' </summary>
    Private Sub DeleteData()

        Try
            Me.sqlconn.Open()
            Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PED00_PROC002]"
            cmd.Parameters.AddWithValue("@p_GCODE", Me.TbxGCODE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            cmd.ExecuteNonQuery()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs PED00_PROC003. It is reached only when the button reads RE-USE, which means the loaded
    ''' row was flagged cancelled.
    ''' </summary>
    Private Sub ReUseData()

        Try
            Me.sqlconn.Open()
            Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PED00_PROC003]"
            cmd.Parameters.AddWithValue("@p_GCODE", Me.TbxGCODE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            cmd.ExecuteNonQuery()
            MsgBox("เรียกข้อมูลกลับเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.sqlconn.Close()
        End Try
    End Sub

    Private Sub PED00_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the menu entry for this form back on once the form closes.
        My.Forms.MainMenu.NavPR_PED00.Enabled = True
    End Sub

    Private Sub PED00_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before InitControl hands sqlconn to the code box and
        ' before any lookup runs.
        Me.sqlconn.ConnectionString = Configuration.GetSqlConnString
        Me.TbxGCODE.PopUpTextBox.BackColor = Color.Azure
        Me.TbxGCODE.InitControl(Me.sqlconn, "GCODE", "GCODE, GNAME", "CS_DEPARTMENT")

        ClearControl()
    End Sub

    Private Sub TbxGCODE_KeyChange(ByVal key As String) Handles TbxGCODE.KeyChange
        ' Clearing first stops fields from the previous code from staying on screen when the new
        ' code has no row.
        ClearControl()
        If Me.TbxGCODE.Text.Trim = "" Then
            Exit Sub
        End If

        LoadDetail()
    End Sub

    Private Sub TbxGCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxGCODE.Leave
        ' Same refresh as a key change, so leaving the box also loads the detail.
        ClearControl()
        If Me.TbxGCODE.Text.Trim = "" Then
            Exit Sub
        End If

        LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Not ValidateSave() Then
            Exit Sub
        End If

        SaveData()
        ' Reloading shows the new update user and time and switches the button to UPDATE after an
        ' add. After a failed save the typed values stay.
        If saveSucceeded Then LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' Needed because ClearControl keeps the code.
        Me.TbxGCODE.Text = ""
        Me.TbxGCODE.Focus()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' LoadDetail sets this label from the cancel flag.
        If Me.BtnDelete.Text = "RE-USE" Then
            ReUseData()
            LoadDetail()
        Else
            If MessageBox.Show("ต้องการลบข้อมูลนี้ใช่หรือไม่?", "ยืนยันการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                DeleteData()
                ' Clearing before reloading means that if the row no longer comes back, the form
                ' ends in add mode with empty fields.
                ClearControl()
                LoadDetail()
            End If
        End If

    End Sub
End Class
