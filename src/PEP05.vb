' Runs one database procedure over a date range entered on the form. On load, the form sets the
' connection string on the shared sqlconn. The save button checks that both date boxes have text
' and asks for confirmation. It then opens sqlconn, calls PEP05_EXEC with both converted dates and
' LoginUser, and closes the connection on every path. Closing the form turns MainMenu.NavPEP05
' back on.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class PEP05

    Private Sub PEP05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Makes the menu entry usable again once this form closes.
        MainMenu.NavPEP05.Enabled = True
    End Sub

    Private Sub PEP05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' BtnSave_Click relies on this string being set before it calls Open.
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If TbxBEGIN_DATE.Text.Trim() = "" Then
            MsgBox("กรุณากรอก วันที่เริ่มต้น ก่อนสั่งบันทึก")
            TbxBEGIN_DATE.Focus()
            Return
        End If

        If TbxEND_DATE.Text.Trim() = "" Then
            MsgBox("กรุณากรอก วันที่สิ้นสุด ก่อนสั่งบันทึก")
            TbxEND_DATE.Focus()
            Return
        End If

        ' Button2 (Cancel) is the default, so pressing Enter does not run the procedure; any
        ' answer other than OK returns before the database is touched.
        If (MessageBox.Show("ต้องการดำเนินการใช่หรือไม่?", "ยืนยันการดำเนินการ", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.OK) Then
        Else
            Return
        End If

        Try
            'Open Connection
            sqlconn.Open()

            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PEP05_EXEC]"
            ' Both texts go through ThDate2DBDate; empty text was already rejected above.
            sqlcmd.Parameters.AddWithValue("@BDATE", ThDate2DBDate(TbxBEGIN_DATE.Text))
            sqlcmd.Parameters.AddWithValue("@EDATE", ThDate2DBDate(TbxEND_DATE.Text))
            sqlcmd.Parameters.AddWithValue("@USER_ID", LoginUser)
            sqlcmd.ExecuteNonQuery()

            MsgBox("ดำเนินการเรียบร้อยแล้ว")
            ' Reached only after ExecuteNonQuery succeeds, so a failure leaves the button enabled
            ' for another try.
            BtnSave.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' Closing in Finally returns sqlconn to a closed state after success or error, so the
            ' next click can Open it again.
            sqlconn.Close()

        End Try

    End Sub

End Class
