' Edits one year's holiday list. LoadDetail fills DataTable1 with that year's CS_HOLIDAY rows, and
' the user edits them in the form. SaveData then replaces the whole year in one transaction: it
' deletes the year's rows and reinserts each remaining row through HOLIDAY_PROC001. The year comes
' from TbxYEAR, which is set to the current year on load and reloaded whenever the box loses focus
' with text in it. SaveData reports its outcome through saveSucceeded, which BtnSave_Click reads
' to decide whether to reload.
Imports System.Data.SqlClient
Public Class HOLIDAY
    Private Sub ClearControl()
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""
        Me.DataSet1.Clear()
    End Sub

    Private Sub LoadDetail()
        Try
            Dim sqlAdapter As New SqlClient.SqlDataAdapter
            sqlAdapter.SelectCommand = sqlconn.CreateCommand
            ' Style 103 gives dd/mm/yyyy text, so 13 April 2024 loads as "13/04/2024"; SaveData
            ' passes this text back through DateFunction.ThDate2DBDate.
            sqlAdapter.SelectCommand.CommandText = " SELECT CONVERT(VARCHAR(10),HOLIDAY_DATE,103) HOLIDAY_DATE, REM, USER_ID, UPDATE_TIME  " & _
                                                   " FROM CS_HOLIDAY  " & _
                                                   " WHERE YEAR(HOLIDAY_DATE) = @YEAR "
            sqlAdapter.SelectCommand.Parameters.AddWithValue("@YEAR", Me.TbxYEAR.Text.Trim)

            Me.DataTable1.Clear()
            ' Fill opens sqlconn itself when it is closed and closes it again afterwards.
            sqlAdapter.Fill(Me.DataTable1)

            ' The update user and time come from the first row only; a year with no rows leaves
            ' both boxes unchanged.
            If Me.DataTable1.Rows.Count <> 0 Then
                Me.TbxUpdateUser.Text = Me.DataTable1.Rows(0).Item("USER_ID").ToString()
                Me.TbxUpdateTime.Text = Me.DataTable1.Rows(0).Item("UPDATE_TIME").ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ValidateSave() As Boolean
        If Me.TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            Me.TbxYEAR.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    Private saveSucceeded As Boolean

    Private Sub SaveData()
        ' Reset first so that a failure at any step leaves it False for BtnSave_Click.
        saveSucceeded = False
        Try
            Me.sqlconn.Open()

            Dim strtran As SqlClient.SqlTransaction
            strtran = Me.sqlconn.BeginTransaction


            Dim sqlcmd0 As SqlClient.SqlCommand = Me.sqlconn.CreateCommand

            sqlcmd0.Connection = Me.sqlconn
            sqlcmd0.Transaction = strtran

            ' Removing the whole year first means rows deleted in the grid vanish from the table
            ' and edited rows are not stored twice on reinsert.
            sqlcmd0.CommandText = "delete CS_HOLIDAY where YEAR(HOLIDAY_DATE) = @YEAR"
            sqlcmd0.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            sqlcmd0.ExecuteNonQuery()

            Dim sqlcmd As SqlClient.SqlCommand = Me.sqlconn.CreateCommand
            sqlcmd.Connection = Me.sqlconn
            sqlcmd.Transaction = strtran

            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[HOLIDAY_PROC001]"

            ' The parameters are created once, and only their values change for each row.
            sqlcmd.Parameters.Add("@p_HOLIDAY_DATE", SqlDbType.VarChar, 255)
            sqlcmd.Parameters.Add("@p_REM", SqlDbType.VarChar, 255)
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            For Each lrowgrid As DataRow In Me.DataTable1.Rows
                ' Deleted rows are skipped because the delete above has already removed them.
                If lrowgrid.RowState <> DataRowState.Deleted Then
                    sqlcmd.Parameters("@p_HOLIDAY_DATE").Value = DateFunction.ThDate2DBDate(lrowgrid.Item("HOLIDAY_DATE").ToString)
                    sqlcmd.Parameters("@p_REM").Value = lrowgrid.Item("REM").ToString.Trim

                    sqlcmd.ExecuteNonQuery()
                End If
            Next

            ' Reached only when the delete and every insert succeeded; an uncommitted transaction
            ' is rolled back when the connection closes, so the year is replaced all at once or
            ' not at all.
            strtran.Commit()
            saveSucceeded = True
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch mySqlEx As Exception
            MsgBox(mySqlEx.Message)
        Finally
            Me.sqlconn.Close()
        End Try
    End Sub

    Private Sub HOLIDAY_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the menu entry for this form once it closes.
        MainMenu.NavHOLIDAY.Enabled = True
    End Sub

    Private Sub HOLIDAY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.sqlconn.ConnectionString = Configuration.GetSqlConnString()

        Me.ClearControl()
        Me.TbxYEAR.Text = Date.Now.Year.ToString
        Me.LoadDetail()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        If Me.TbxYEAR.Text <> "" Then
            Me.ClearControl()
            Me.LoadDetail()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Me.ValidateSave Then
            Me.SaveData()
            ' Reloads after a save so the grid shows what is stored; after a failed save the
            ' user's rows stay.
            If saveSucceeded Then Me.LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Me.ClearControl()
    End Sub

End Class
