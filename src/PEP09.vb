''' <summary>
''' Checks that both date boxes are filled, asks for confirmation, then runs the PEP09_EXEC stored
''' procedure for the entered date range and the logged-in user. Load sets the connection string on
''' sqlconn, which the save handler then uses; closing the form re-enables its MainMenu entry.
''' </summary>
Public Class PEP09

    Private Sub PEP09_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPEP09.Enabled = True
    End Sub

    Private Sub PEP09_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before any save, because BtnSave_Click opens sqlconn without setting its
        ' connection string.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Blank or whitespace-only dates stop the save; the date format itself is not checked
        ' here.
        If TbxBEGIN_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอก วันที่เริ่มต้น ก่อนสั่งบันทึก")
            TbxBEGIN_DATE.Focus()
            Exit Sub
        End If
        If TbxEND_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอก วันที่สิ้นสุด ก่อนสั่งบันทึก")
            TbxEND_DATE.Focus()
            Exit Sub
        End If
        ' Cancel is the default button, so pressing Enter does not run the procedure.
        If MessageBox.Show("ต้องการดำเนินการใช่หรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                sqlconn.Open()
                Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[PEP09_EXEC]"
                cmd.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(TbxBEGIN_DATE.Text))
                cmd.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(TbxEND_DATE.Text))
                cmd.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)
                cmd.ExecuteNonQuery()
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
                ' After a successful run the procedure cannot run again from this form; a failure
                ' leaves the button enabled for a retry.
                BtnSave.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing in Finally lets a retry open the connection again.
                sqlconn.Close()
            End Try
        Else
            Exit Sub
        End If
    End Sub
End Class
