''' <summary>
''' Edits the twelve period rows of a bonus year stored in CS_ROUND. On load, the form sets the
''' connection string, defaults the year box to the current year and loads that year. Leaving the
''' year box clears the screen and reloads. Save checks the year, sends every row of DataTable1 to a
''' stored procedure inside one transaction, and reloads after a commit. The saveSucceeded field is
''' the only link between SaveData and the save button handler.
''' </summary>
Public Class PED09

    ''' <summary>
    ''' SaveData sets this to True only after Commit, and BtnSave_Click reads it right after
    ''' SaveData returns.
    ''' </summary>
    Private saveSucceeded As Boolean = False

    ''' <summary>
    ''' DataSet1.Clear removes the rows from every table in the dataset, and the audit boxes are
    ''' emptied so that no stale user or time stays on screen.
    ''' </summary>
    Private Sub ClearControl()
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

        Me.DataSet1.Clear()

    End Sub

    Private Sub LoadDetail()
        Try
            Dim SQLAdapter As New SqlClient.SqlDataAdapter

            ' The connection is closed here, so Fill opens it and closes it again by itself.
            SQLAdapter.SelectCommand = sqlconn.CreateCommand
            ' Style 103 returns the dates as dd/mm/yyyy text, and SaveData passes that text back
            ' through DateFunction.ThDate2DBDate.
            SQLAdapter.SelectCommand.CommandText = " select BONUS_YEAR, PERIOD_NO, convert(varchar(10),BEGIN_DATE,103) BEGIN_DATE, convert(varchar(10),END_DATE,103) END_DATE  " & _
           vbTab & ", convert(varchar(10),BEGIN_DATE1,103) BEGIN_DATE1, convert(varchar(10),END_DATE1,103) END_DATE1, MONTH1, YEAR1  " & _
           vbTab & ", convert(varchar(10),BEGIN_DATE2,103) BEGIN_DATE2, convert(varchar(10),END_DATE2,103) END_DATE2, MONTH2, YEAR2  " & _
           vbTab & ", [USER_ID], UPDATE_TIME  " & _
           "from CS_ROUND  " & _
           "where BONUS_YEAR = @BONUS_YEAR  " & _
           "order by PERIOD_NO "
            SQLAdapter.SelectCommand.Parameters.AddWithValue("@BONUS_YEAR", Me.TbxYEAR.Text.Trim)

            ' Clearing first stops Fill from adding this year's rows after the rows of the year
            ' shown before.
            Me.DataTable1.Clear()
            SQLAdapter.Fill(Me.DataTable1)

            ' A year with no rows gets twelve new rows with PERIOD_NO 1 to 12 and every other
            ' column null, so the user can fill them in. The audit boxes stay blank from
            ' ClearControl.
            If Me.DataTable1.Rows.Count = 0 Then

                For i As Integer = 1 To 12

                    Dim dRow As DataRow = Me.DataTable1.NewRow
                    dRow("PERIOD_NO") = i
                    Me.DataTable1.Rows.Add(dRow)
                Next
            Else
                ' The audit values come only from the first row, which is the lowest PERIOD_NO
                ' because of the order by.
                Me.TbxUpdateUser.Text = Me.DataTable1.Rows(0)("USER_ID").ToString
                Me.TbxUpdateTime.Text = Me.DataTable1.Rows(0)("UPDATE_TIME").ToString

            End If


        Catch ex As Exception
            ' After an error the table can be left empty, since it was cleared before Fill.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The only check is an empty year box, which shows a message and puts focus back on the box.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        If Me.TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            Me.TbxYEAR.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub SaveData()

        ' This is reset first so that an earlier success cannot trigger a reload after this call
        ' fails.
        saveSucceeded = False
        Try
            ' The connection is opened by hand because BeginTransaction needs an open connection.
            Me.sqlconn.Open()
            Dim sqltran As SqlClient.SqlTransaction

            sqltran = sqlconn.BeginTransaction
            Dim sqlcomm As SqlClient.SqlCommand
            sqlcomm = sqlconn.CreateCommand
            sqlcomm.Connection = sqlconn
            sqlcomm.Transaction = sqltran
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PED09_PROC001]"
            sqlcomm.Parameters.AddWithValue("@p_BONUS_YEAR", Me.TbxYEAR.Text.Trim)
            ' The parameters are made once, and only their values change for each row in the loop
            ' below.
            sqlcomm.Parameters.Add("@p_PERIOD_NO", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_BEGIN_DATE", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_END_DATE", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_BEGIN_DATE1", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_END_DATE1", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_MONTH1", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_YEAR1", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_BEGIN_DATE2", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_END_DATE2", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_MONTH2", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.Add("@p_YEAR2", SqlDbType.VarChar, 255)
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            ' One procedure call runs for each row, including untouched blank rows. An exception
            ' before Commit skips it, and the Close in Finally then rolls the open transaction
            ' back.
            For Each nrow As DataRow In Me.DataTable1.Rows

                sqlcomm.Parameters("@p_PERIOD_NO").Value = nrow("PERIOD_NO").ToString
                ' A null cell turns into an empty string through ToString before it is converted.
                sqlcomm.Parameters("@p_BEGIN_DATE").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("BEGIN_DATE").ToString))
                sqlcomm.Parameters("@p_END_DATE").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("END_DATE").ToString))
                sqlcomm.Parameters("@p_BEGIN_DATE1").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("BEGIN_DATE1").ToString))
                sqlcomm.Parameters("@p_END_DATE1").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("END_DATE1").ToString))
                sqlcomm.Parameters("@p_MONTH1").Value = GlobalFunction.ParamText(nrow("MONTH1").ToString)
                sqlcomm.Parameters("@p_YEAR1").Value = GlobalFunction.ParamText(nrow("YEAR1").ToString)
                sqlcomm.Parameters("@p_BEGIN_DATE2").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("BEGIN_DATE2").ToString))
                sqlcomm.Parameters("@p_END_DATE2").Value = GlobalFunction.ParamText(DateFunction.ThDate2DBDate(nrow("END_DATE2").ToString))
                sqlcomm.Parameters("@p_MONTH2").Value = GlobalFunction.ParamText(nrow("MONTH2").ToString)
                sqlcomm.Parameters("@p_YEAR2").Value = GlobalFunction.ParamText(nrow("YEAR2").ToString)
                sqlcomm.ExecuteNonQuery()

            Next
            sqltran.Commit()
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection closes on both success and failure.
            Me.sqlconn.Close()
        End Try


    End Sub


    Private Sub PED09_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This enables the main menu entry again.
        My.Forms.MainMenu.NavPR_PED09.Enabled = True
    End Sub

    Private Sub PED09_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The connection string has to be set before LoadDetail uses the connection.
        Me.sqlconn.ConnectionString = Configuration.GetSqlConnString
        Call ClearControl()
        Me.TbxYEAR.Text = Date.Now.Year.ToString
        Call LoadDetail()

    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' An empty year keeps the screen as it is. Any other value throws away unsaved edits and
        ' reloads.
        If Me.TbxYEAR.Text = "" Then Exit Sub
        Call ClearControl()
        Call LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() = False Then Exit Sub
        Call SaveData()
        ' The reload runs only when the save succeeded, so unsaved grid edits stay on screen
        ' after a failure.
        If saveSucceeded Then Call LoadDetail()

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Only the rows and the audit boxes are cleared, and the year text stays.
        Call ClearControl()
    End Sub
End Class
