' Runs a database procedure over a date range from a form. On load, the form's sqlconn gets its
' connection string. The save button checks both date boxes, asks for confirmation, then calls
' PEP06_EXEC with the converted dates and the login user. Closing the form re-enables its MainMenu
' entry.
Imports System.Data.SqlClient

Public Class PEP06

    Private Sub PEP06_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPEP06.Enabled = True
    End Sub

    Private Sub PEP06_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before BtnSave_Click opens sqlconn, which needs the connection string.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Whitespace-only text counts as blank, so both dates must hold visible text.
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
        ' Button2 makes Cancel the default, so pressing Enter does not run the procedure.
        If MessageBox.Show("ต้องการดำเนินการใช่หรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Try
                sqlconn.Open()
                Dim exec As SqlCommand = sqlconn.CreateCommand
                exec.CommandType = CommandType.StoredProcedure
                exec.CommandText = "[PEP06_EXEC]"
                exec.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(TbxBEGIN_DATE.Text))
                exec.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(TbxEND_DATE.Text))
                exec.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)
                exec.ExecuteNonQuery()
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
                ' After success the button stays off, which blocks a second run from this form;
                ' after a failure it stays on for a retry.
                BtnSave.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' The connection closes on success or failure, so a later click can open it again.
                sqlconn.Close()
            End Try
        End If
    End Sub
End Class
