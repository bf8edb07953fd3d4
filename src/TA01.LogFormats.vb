' Loads a log file chosen by the user into DataTable1, cleans it and shows it in GridControl1, and
' sets default off hours from a status choice. The button handler relies on LoadCSV2 to fill
' DataTable1 first, then adds audit columns, strips quotes from each row and stamps it with
' branch, login user and time. The nested record classes describe FileHelpers layouts for a
' tab-delimited log and a comma-delimited log.
Imports DevExpress.XtraGrid.Views.Base
Imports FileHelpers

Partial Public Class TA01
    Inherits System.Windows.Forms.Form

    Private Sub BTbxExcelFile2_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTbxExcelFile2.ButtonClick

        If e.Button Is BTbxExcelFile2.Properties.Buttons(0) Then
            If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                BTbxExcelFile2.Text = OpenFileDialog1.FileName
                LoadCSV2(BTbxExcelFile2.Text.Trim, DataTable1)
                ' Adding a column whose name already exists would throw, so this check has to come
                ' before the three Add calls.
                If DataTable1.Columns.Contains("UPDATE_USER") Then Exit Sub ' the read failed
                DataTable1.Columns.Add("BRANCH")
                DataTable1.Columns.Add("UPDATE_USER")
                DataTable1.Columns.Add("UPDATE_TIME", System.Type.GetType("System.DateTime"))

                ' These columns are unlocked because writing to a ReadOnly column throws, and the
                ' loop below rewrites them.
                DataTable1.Columns("USER_ID").ReadOnly = False
                DataTable1.Columns("EVENT_TIME").ReadOnly = False
                DataTable1.Columns("USER_NAME").ReadOnly = False
                DataTable1.Columns("DEPARTMENT").ReadOnly = False
                DataTable1.Columns("TERMINAL_ID").ReadOnly = False

                For Each dtRow As DataRow In DataTable1.Rows

                    ' Double quotes are removed, so a cell holding "A12" ends up as A12.
                    dtRow("EVENT_TIME") = dtRow("EVENT_TIME").ToString.Replace("""", "")
                    dtRow("USER_ID") = dtRow("USER_ID").ToString.Replace("""", "")
                    dtRow("USER_NAME") = dtRow("USER_NAME").ToString.Replace("""", "")
                    dtRow("DEPARTMENT") = dtRow("DEPARTMENT").ToString.Replace("""", "")
                    dtRow("TERMINAL_ID") = dtRow("TERMINAL_ID").ToString.Replace("""", "")

                    dtRow("BRANCH") = CboBranch.Text
                    dtRow("UPDATE_USER") = Configuration.LoginUser
                    dtRow("UPDATE_TIME") = Date.Now
                Next
                GridControl1.DataSource = DataTable1
                GridView1.Columns("EVENT_TIME").DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            End If
        End If

    End Sub

    ''' <summary>
    ''' FileHelpers maps fields in declaration order, skips the first seven lines and parses
    ''' EVENT_TIME with the given date pattern.
    ''' </summary>
    <DelimitedRecord(vbTab), IgnoreFirst(7)> _
    Public Class AuthenticationLOG
        <FieldConverter(ConverterKind.Date, "yyyy-MM-dd HH:mm:ss")> Public EVENT_TIME As Date
        Public USER_ID As String
        Public USER_NAME As String
        Public DEPARTMENT As String
        Public TERMINAL_ID As String
        Public TERMINAL_NAME As String
        Public AUTHEN_TYPE As String
        Public RESULT As String
        Public FUNCTION_KEY As String

    End Class

    ''' <summary>
    ''' Only the single header line is skipped, and EVENT_TIME stays a string, so no date parsing
    ''' happens here.
    ''' </summary>
    <DelimitedRecord(","), IgnoreFirst(1)> _
    Public Class AuthenticationLOG2
        Public EVENT_TIME As String
        Public USER_ID As String
        Public USER_NAME As String
        Public DEPARTMENT As String
        Public TERMINAL_ID As String
    End Class

    Private Sub GLueStatus_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GLueStatus.EditValueChanged
        ' Codes are compared as strings: "5" sets 1.0 and any unlisted or empty value sets 0.0.
        Select Case GLueStatus.EditValue
            Case "1", "2", "3", "4", "7", "8", "9", "10", "11"
                GTbxOFF_HOUR.EditValue = 8.0
            Case "5", "6"
                GTbxOFF_HOUR.EditValue = 1.0
            Case Else
                GTbxOFF_HOUR.EditValue = 0.0
        End Select
    End Sub

End Class
