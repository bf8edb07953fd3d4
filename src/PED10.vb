' Lets a user view and edit the number of working days for each month of one year in CS_WORK_DAY.
' On load, and whenever the year box is left with a value, LoadDetail fills DataTable1 for that
' year, or seeds twelve blank month rows when none exist. Saving sums every row's QTY_DAY and then
' calls PED10_PROC001 once per row inside a single transaction. The saveSucceeded flag tells the
' click handler whether to reload.
Imports System.Data.SqlClient

Public Class PED10

    Private Sub ClearControl()
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        DataSet1.Clear()
    End Sub

    Private Sub LoadDetail()
        Try
            Dim da As New SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            da.SelectCommand.CommandText = " select [YEAR], [MONTH], QTY_DAY, TOTAL_DAY, [USER_ID], UPDATE_TIME " & _
            " from CS_WORK_DAY " & _
            " where [YEAR] = @YEAR " & _
            " order by [MONTH] "
            da.SelectCommand.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)


            DataTable1.Clear()
            ' Fill opens and closes the connection itself when it is closed, so LoadDetail needs
            ' no explicit Open.
            da.Fill(DataTable1)

            If DataTable1.Rows.Count = 0 Then
                ' กำหนดค่าเริ่มต้น เดือน 1- 12 เป็นค่าว่าง 
                For i As Integer = 1 To 12
                    Dim dr As DataRow = DataTable1.NewRow
                    dr.Item("MONTH") = i
                    DataTable1.Rows.Add(dr)
                Next
            Else
                ' Rows are ordered by month, so the audit fields shown come from the earliest
                ' month found.
                TbxUpdateUser.Text = DataTable1.Rows(0).Item("USER_ID").ToString
                TbxUpdateTime.Text = DataTable1.Rows(0).Item("UPDATE_TIME").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ValidateSave() As Boolean
        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Set False at the start of each save and True only after Commit; BtnSave_Click reads it right
    ''' after SaveData returns.
    ''' </summary>
    Private saveSucceeded As Boolean

    Private Sub SaveData()
        saveSucceeded = False
        Dim sumQtyDay As Integer = 0
        For Each R As DataRow In DataTable1.Rows
            ' Val turns a blank or non-numeric cell into 0, so months 20 and 22 with ten blanks
            ' give 42.
            sumQtyDay += Val(R("QTY_DAY").ToString)
        Next


        Try
            sqlconn.Open()
            Dim tx As SqlTransaction = sqlconn.BeginTransaction
            Dim sqlComm As SqlCommand = sqlconn.CreateCommand
            sqlComm.Connection = sqlconn
            sqlComm.Transaction = tx
            sqlComm.CommandType = CommandType.StoredProcedure

            sqlComm.CommandText = "[PED10_PROC001]"
            sqlComm.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            ' The month and quantity parameters are created once and their values are reset for
            ' each row, so one command is reused for all rows.
            sqlComm.Parameters.Add("@p_MONTH", SqlDbType.VarChar, 255)
            sqlComm.Parameters.Add("@p_QTY_DAY", SqlDbType.VarChar, 255)
            ' The same yearly total is sent with every month's call.
            sqlComm.Parameters.AddWithValue("@p_TOTAL_DAY", sumQtyDay)
            sqlComm.Parameters.AddWithValue("@p_USER_ID", LoginUser)

            For Each R As DataRow In DataTable1.Rows
                sqlComm.Parameters("@p_MONTH").Value = R("MONTH").ToString
                sqlComm.Parameters("@p_QTY_DAY").Value = R("QTY_DAY").ToString
                sqlComm.ExecuteNonQuery()
            Next

            tx.Commit()
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PED10_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPR_PED10.Enabled = True
    End Sub

    Private Sub PED10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection string must be set here before LoadDetail or SaveData uses sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
        ClearControl()

        TbxYEAR.Text = DateTime.Now.Year.ToString

        LoadDetail()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' An empty year leaves the current rows in place rather than querying.
        If TbxYEAR.Text = "" Then Exit Sub
        ClearControl()
        LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' Reloads only after a successful save, so the user's rows stay after a failure.
            If saveSucceeded Then LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' The table is left empty until the year box is left again, which reloads it.
        ClearControl()
    End Sub

End Class
