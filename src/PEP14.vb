' Runs the PEP14_EXEC stored procedure once, using the year and date the user entered plus the
' logged-in user, but only after both boxes are filled and the user confirms. On success the save
' button is disabled for this form instance, and closing the form switches its MainMenu item back
' on.
Imports System.Data.SqlClient
Public Class PEP14

    Private Sub PEP14_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPEP14.Enabled = True
    End Sub

    Private Sub PEP14_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set here before BtnSave_Click opens sqlconn.
        Me.sqlconn.ConnectionString = Configuration.GetSqlConnString
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Checks run in order, so only the first empty box is reported and focused, and
        ' whitespace-only input counts as empty.
        If TbxYEAR.Text.Trim() = "" Then
            MsgBox("กรุณากรอก ปีที่ปรับ ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return
        End If
        If TbxDATE.Text.Trim() = "" Then
            MsgBox("กรุณากรอก วันที่ ก่อนสั่งบันทึก")
            TbxDATE.Focus()
            Return
        End If

        ' Cancel (Button2) is the default, so pressing Enter does not run the procedure.
        If MessageBox.Show("ต้องการดำเนินการใช่หรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand()
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[PEP14_EXEC]"
                cmd.Parameters.AddWithValue("@YEAR", Me.TbxYEAR.Text)
                ' The year is sent as raw text, while the date text goes through
                ' DateFunction.ThDate2DBDate first.
                cmd.Parameters.AddWithValue("@POS_DATE", DateFunction.ThDate2DBDate(Me.TbxDATE.Text))
                cmd.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)
                cmd.ExecuteNonQuery()
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
                ' The button is disabled only on success; after an error it stays enabled so the
                ' user can retry.
                Me.BtnSave.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' The connection closes whether or not the call failed, so a retry can open it
                ' again.
                sqlconn.Close()
            End Try
        End If
    End Sub
End Class
