' Reads a log CSV file into a DataTable through FileHelpers, with the record class setting the
' columns, and shows the rows in a grid. On load the form sets the SQL connection string and the
' date box, builds one status lookup table for two editors, and sets up the report viewer. Picking
' a file reads it into DataTable1, adds BRANCH, UPDATE_USER and UPDATE_TIME columns, fills them on
' every row and binds the table to GridControl1.
Imports FileHelpers

Partial Public Class TA01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The AuthenticationLOG layout sets the columns, and ByRef lets the caller's variable take the
    ''' new table; on any exception the message is shown and DT keeps its previous value.
    ''' </summary>
    Private Sub LoadCSV(ByVal CSVFile As String, ByRef DT As DataTable)
        Try

            Dim engine As FileHelperEngine
            engine = New FileHelperEngine(GetType(AuthenticationLOG))


            DT = engine.ReadFileAsDT(CSVFile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as LoadCSV but with the AuthenticationLOG2 record layout.
    ''' </summary>
    Private Sub LoadCSV2(ByVal CSVFile As String, ByRef DT As DataTable)
        Try

            Dim engine As FileHelperEngine

            engine = New FileHelperEngine(GetType(AuthenticationLOG2))

            DT = engine.ReadFileAsDT(CSVFile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TA01_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Enables the NavTA01 entry on MainMenu whenever this form closes.
        My.Forms.MainMenu.NavTA01.Enabled = True

    End Sub

    Private Sub TA01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        TbxDATE.Text = DateFunction.THDateNow()

        ' Status codes are strings, with the empty code first; 17, 18 and 21–98 are not listed;
        ' the same table object feeds both ResLueStatus and GLueStatus.
        Dim dt As New DataTable
        dt.Columns.Add("STATUS_CODE")
        dt.Columns.Add("STATUS_NAME")
        dt.Rows.Add(New String() {"", "ปกติ"})
        dt.Rows.Add(New String() {"1", "ลากิจ"})
        dt.Rows.Add(New String() {"2", "ลาป่วย"})
        dt.Rows.Add(New String() {"3", "ขาด"})
        dt.Rows.Add(New String() {"4", "พักงาน"})
        dt.Rows.Add(New String() {"5", "สาย"})
        dt.Rows.Add(New String() {"6", "ลืม"})
        dt.Rows.Add(New String() {"7", "ปนง."})
        dt.Rows.Add(New String() {"8", "เข้า รพ."})
        dt.Rows.Add(New String() {"9", "ลาคลอด"})
        dt.Rows.Add(New String() {"10", "อุปสมบท"})
        dt.Rows.Add(New String() {"11", "ทหาร"})
        dt.Rows.Add(New String() {"12", "พนักงานออก"})
        dt.Rows.Add(New String() {"13", "สแกนไม่ติด"})
        dt.Rows.Add(New String() {"14", "พักร้อน"})
        dt.Rows.Add(New String() {"15", "ไม่แจ้ง OT"})
        dt.Rows.Add(New String() {"16", "ปฏิบัติงานนอกสถานที่"})
        dt.Rows.Add(New String() {"19", "OT"})
        dt.Rows.Add(New String() {"20", "โอทีเที่ยง"})
        dt.Rows.Add(New String() {"99", "ABNORMAL"})

        ResLueStatus.DataSource = dt
        GLueStatus.Properties.DataSource = dt

        ' A distance of 0 shrinks the first panel to nothing.
        Me.SplitContainer1.SplitterDistance = 0

        Me.ReportViewerMini1.InitReport(New TA01_Report)
    End Sub


    Private Sub BTbxExcelFile_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTbxExcelFile.ButtonClick
        ' Only the editor's first button opens the file picker; any other button does nothing
        ' here.
        If e.Button Is BTbxExcelFile.Properties.Buttons(0) Then
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                BTbxExcelFile.Text = OpenFileDialog1.FileName

                LoadCSV(BTbxExcelFile.Text.Trim, DataTable1)
                ' On a failed read LoadCSV leaves DataTable1 as it was (it already has these columns).
                If DataTable1.Columns.Contains("UPDATE_USER") Then Exit Sub

                ' The columns are added after the file is read.
                DataTable1.Columns.Add("BRANCH")
                DataTable1.Columns.Add("UPDATE_USER")
                DataTable1.Columns.Add("UPDATE_TIME", Type.GetType("System.DateTime"))
                ' Made writable so the loop below can rewrite USER_ID in place.
                DataTable1.Columns("USER_ID").ReadOnly = False
                For Each row As DataRow In DataTable1.Rows

                    ' Every apostrophe is stripped, so "'00123" becomes "00123".
                    row("USER_ID") = row("USER_ID").ToString.Replace("'", "")
                    row("BRANCH") = Me.CboBranch.Text
                    row("UPDATE_USER") = Configuration.LoginUser
                    ' Date.Now is read once per row, so rows can differ by a few milliseconds.
                    row("UPDATE_TIME") = Date.Now
                Next

                GridControl1.DataSource = DataTable1
                ' Expects the grid to have an EVENT_TIME column after binding.
                GridView1.Columns("EVENT_TIME").DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"

            End If
        End If
    End Sub

End Class
