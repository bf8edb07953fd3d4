' Edits one yearly row of CS_YEARLY_DAYOFF per PCODE, holding ten NW_HOUR values and a total.
' Picking a PCODE clears the fields and blanks the year, so LoadDetail loads the latest year
' stored for that code. Leaving the year box loads the typed year instead. Saving checks that both
' keys are filled, sends every field to PED04_PROC001 and reloads only after success. The shared
' sqlconn is opened and closed inside each database step, and BtnSave's caption shows ADD or
' UPDATE depending on whether the last load found a row.
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class PED04

#Region "Constants Variables"

#End Region

#Region "Form-Specific Validation"

#End Region

#Region "Private Sub"

    '//Clear control form always in mind เมื่อต้องการเคลียร์รายละเอียดต่าง ๆ ของแต่ละทรานแซคชั่น
    Private Sub ClearControl()
        ' Leaves TbxPCODE and TbxYEAR untouched, so each caller decides whether to blank the keys
        ' too.
        TbxNW_HOUR1.Text = ""
        TbxNW_HOUR2.Text = ""
        TbxNW_HOUR3.Text = ""
        TbxNW_HOUR4.Text = ""
        TbxNW_HOUR5.Text = ""
        TbxNW_HOUR6.Text = ""
        TbxNW_HOUR7.Text = ""
        TbxNW_HOUR8.Text = ""
        TbxNW_HOUR9.Text = ""
        TbxNW_HOUR10.Text = ""
        TbxNW_TOTAL.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnSave.Text = "ADD"
    End Sub

    '//Loads the detail reguarles to current selected master from database
    Private Sub LoadDetail()

        ' LoadDetail writes PCODE and YEAR back from the row it finds, so the boxes end up showing
        ' the stored values.
        Dim PCODE As String = TbxPCODE.Text.Trim
        Dim YEAR As String = TbxYEAR.Text.Trim

        ' With no year given, the largest year stored for the code is used. MAX always returns one
        ' row, so a code with no rows gives DBNull, whose ToString is an empty string, and YEAR
        ' stays empty.
        If YEAR = "" Then
            Try
                sqlconn.Open()
                Dim myCmd As SqlCommand = sqlconn.CreateCommand
                myCmd.CommandText = "select max(year) LAST_YEAR from CS_YEARLY_DAYOFF where PCODE = @PCODE"
                myCmd.Parameters.AddWithValue("@PCODE", PCODE)
                Dim myreader As SqlDataReader = myCmd.ExecuteReader

                If myreader.Read() Then
                    YEAR = myreader("LAST_YEAR").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing in Finally lets the second query reopen the connection even when this
                ' lookup failed.
                sqlconn.Close()
            End Try
        End If

        Try
            sqlconn.Open()

            Dim myCmd As SqlCommand = sqlconn.CreateCommand
            myCmd.CommandText = " select PCODE, [YEAR], NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_HOUR5  " & _
                                "	, NW_HOUR6, NW_HOUR7, NW_HOUR8, NW_HOUR9, NW_HOUR10, NW_TOTAL, [USER_ID], UPDATE_TIME  " & _
                                "from CS_YEARLY_DAYOFF  where PCODE = @PCODE    and YEAR = @YEAR "
            myCmd.Parameters.AddWithValue("@PCODE", PCODE)
            myCmd.Parameters.AddWithValue("@YEAR", YEAR)
            Dim myreader As SqlDataReader = myCmd.ExecuteReader

            ' Only the first matching row is read. When no row matches, the fields keep their
            ' current values, which callers have already cleared with ClearControl.
            If myreader.Read() Then
                TbxPCODE.Text = myreader("PCODE").ToString
                TbxYEAR.Text = myreader("YEAR").ToString

                TbxNW_HOUR1.Text = myreader("NW_HOUR1").ToString
                TbxNW_HOUR2.Text = myreader("NW_HOUR2").ToString
                TbxNW_HOUR3.Text = myreader("NW_HOUR3").ToString
                TbxNW_HOUR4.Text = myreader("NW_HOUR4").ToString
                TbxNW_HOUR5.Text = myreader("NW_HOUR5").ToString
                TbxNW_HOUR6.Text = myreader("NW_HOUR6").ToString
                TbxNW_HOUR7.Text = myreader("NW_HOUR7").ToString
                TbxNW_HOUR8.Text = myreader("NW_HOUR8").ToString
                TbxNW_HOUR9.Text = myreader("NW_HOUR9").ToString
                TbxNW_HOUR10.Text = myreader("NW_HOUR10").ToString
                TbxNW_TOTAL.Text = myreader("NW_TOTAL").ToString

                TbxUpdateUser.Text = myreader("USER_ID").ToString
                TbxUpdateTime.Text = myreader("UPDATE_TIME").ToString

                BtnSave.Text = "UPDATE"
            Else
                BtnSave.Text = "ADD"

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    '//Checks the value validity to save to database
    Private Function ValidateSave() As Boolean

        ' The untrimmed text is compared, so a value of only spaces passes this check.
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Set by SaveData and read by BtnSave_Click to decide whether to reload after saving.
    ''' </summary>
    Private saveSucceeded As Boolean

    '//Save current record to database
    Private Sub SaveData()
        ' Reset first so that any exception below leaves it False.
        saveSucceeded = False
        ' The add or update choice comes from TbxPCODE.IsDataExist, not from the button caption.
        ' IIf returns an Object that is converted to the String here.
        Dim action As String = IIf(TbxPCODE.IsDataExist, "U", "A")
        Try
            sqlconn.Open()
            Dim mycmd As SqlCommand = sqlconn.CreateCommand
            mycmd.CommandType = Data.CommandType.StoredProcedure
            '=====PED04_PROC001==//
            mycmd.CommandText = "[PED04_PROC001]"
            mycmd.Parameters.AddWithValue("@p_ACTION", action)
            mycmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            ' The year is sent as typed, while the code is trimmed.
            mycmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text)

            mycmd.Parameters.AddWithValue("@p_NW_HOUR1", GlobalFunction.ParamText(TbxNW_HOUR1.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR2", GlobalFunction.ParamText(TbxNW_HOUR2.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR3", GlobalFunction.ParamText(TbxNW_HOUR3.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR4", GlobalFunction.ParamText(TbxNW_HOUR4.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR5", GlobalFunction.ParamText(TbxNW_HOUR5.Text))

            mycmd.Parameters.AddWithValue("@p_NW_HOUR6", GlobalFunction.ParamText(TbxNW_HOUR6.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR7", GlobalFunction.ParamText(TbxNW_HOUR7.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR8", GlobalFunction.ParamText(TbxNW_HOUR8.Text))
            mycmd.Parameters.AddWithValue("@p_NW_HOUR9", GlobalFunction.ParamText(TbxNW_HOUR9.Text))


            mycmd.Parameters.AddWithValue("@p_NW_HOUR10", GlobalFunction.ParamText(TbxNW_HOUR10.Text))
            mycmd.Parameters.AddWithValue("@p_NW_TOTAL", GlobalFunction.ParamText(TbxNW_TOTAL.Text))

            ' No update time is sent. LoadDetail reads the stored user and time back after a
            ' successful save.
            mycmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            mycmd.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without throwing.
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub


#End Region

#Region "Form Load, Closing, Closed"

    Private Sub PED04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Enables the main menu entry again once this form is gone.
        My.Forms.MainMenu.NavPR_PED04.Enabled = True
    End Sub

    Private Sub PED04_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before InitControl hands sqlconn to TbxPCODE.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure

        TbxPCODE.InitControl(sqlconn, "PCODE", "CS_YEARLY_DAYOFF")
        ClearControl()

    End Sub

#End Region

#Region "TbxPCODE Events"

    ''' <summary>
    ''' Blanking the year makes LoadDetail choose the latest year for the new code. The Leave
    ''' handler below repeats the same steps.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()

        ' For an empty code the form is only cleared and nothing is queried.
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        TbxYEAR.Text = ""
        LoadDetail()

    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()

        If TbxPCODE.Text.Trim = "" Then Exit Sub
        TbxYEAR.Text = ""
        LoadDetail()

    End Sub

#End Region

#Region "Control Events"

    '//Saving the data (add/update)
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' Reloads to show the new user and time and to set the button caption. It is skipped
            ' when SaveData reported an error, so the typed values stay.
            If saveSucceeded Then LoadDetail()
        End If

    End Sub

    '//Clear form data
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click

        ' ClearControl keeps the keys, so they are blanked separately here.
        ClearControl()
        '//Focus to first textbox
        TbxPCODE.Text = ""
        TbxYEAR.Text = ""
        TbxPCODE.Focus()


    End Sub


#End Region

    Private Sub TbxYEAR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave

        ' An empty year keeps what is shown. PCODE is not checked here, so LoadDetail queries with
        ' whatever code is in TbxPCODE, even an empty one.
        If TbxYEAR.Text.Trim = "" Then Exit Sub

        ClearControl()
        LoadDetail()

    End Sub


End Class
