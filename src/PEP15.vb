' Validates the year and date boxes, asks for confirmation, then runs the PEP15_EXEC stored
' procedure with the year, converted date and logged-in user through the shared sqlconn, whose
' connection string Load sets.
Imports System.Data.SqlClient
Public Class PEP15
    Private Sub PEP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPEP15.Enabled = True
    End Sub

    Private Sub PEP15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before BtnSave_Click opens sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        ' Trimming makes whitespace-only input count as empty.
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปีที่ปรับ ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Exit Sub
        End If
        If TbxDATE.Text.Trim = "" Then
            MsgBox("กรุณากรอก วันที่ ก่อนสั่งบันทึก")
            TbxDATE.Focus()
            Exit Sub
        End If

        ' Cancel is the default button, so pressing Enter does nothing.
        If MessageBox.Show("ต้องการดำเนินการใช่หรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                sqlconn.Open()
                Dim cmd As SqlClient.SqlCommand
                cmd = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[PEP15_EXEC]"   'คำสั่ง ที่จะใช้สั่ง
                cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text)
                ' The typed date is converted by ThDate2DBDate before it is passed.
                cmd.Parameters.AddWithValue("@POS_DATE", DateFunction.ThDate2DBDate(TbxDATE.Text))
                cmd.Parameters.AddWithValue("@USER_ID", LoginUser)
                cmd.ExecuteNonQuery()
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
                ' Save stays enabled after a failure, so only a successful run blocks repeats.
                BtnSave.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing in Finally lets a later click reopen the connection.
                sqlconn.Close()
            End Try
        End If
    End Sub
End Class
