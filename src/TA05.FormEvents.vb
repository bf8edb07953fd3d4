' Sets up a form that lists records through a stored procedure for a chosen date range. On load it
' reads the branch code into BRANCH and fills three month/year groups with the current month, each
' deriving a range from the 21st of that month to the 20th of the next. The export group
' recomputes its range when its month or year changes, and BtnList sends that range with BRANCH to
' fill DataTable1. The load handler must run first, because it sets sqlconn's connection string
' and BRANCH.
Imports System.Data.SqlClient
Imports EnterpriseDT.Net.Ftp

Partial Public Class TA05
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refresh repaints the list at once, so each message shows even while the caller keeps the UI
    ''' thread busy.
    ''' </summary>
    Private Sub UpdateLog(ByVal Msg As String)
        LbxLog.Items.Add(DateTime.Now.ToString("HH:mm:ss") & " - " & Msg)
        LbxLog.Refresh()
    End Sub

    ''' <summary>
    ''' Month 12 with year Y gives 21/12/Y to 20/01/(Y+1), and month 3 gives 21/03/Y to 20/04/Y.
    ''' </summary>
    Private Sub GenProcessDate(ByVal Month As Integer, ByVal Year As Integer, ByRef TbxBDate As DevExpress.XtraEditors.TextEdit, ByRef TbxEDate As DevExpress.XtraEditors.TextEdit)
        Dim EndMonth As Integer = IIf(Month = 12, 1, Month + 1)
        Dim EndYear As Integer = IIf(Month = 12, Year + 1, Year)
        TbxBDate.Text = "21/" & Month.ToString("00") & "/" & Year.ToString("0000")
        TbxEDate.Text = "20/" & EndMonth.ToString("00") & "/" & EndYear.ToString("0000")
    End Sub

    Private Sub TA05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavTA05.Enabled = True
    End Sub

    Private Sub TA05_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before Open. BRANCH comes from the first row flagged
        ' '*'; with no such row, BRANCH keeps its earlier value.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        FtpConnection1 = GlobalFunction.GetFTPConnection()
        Try
            sqlconn.Open()
            Dim comm As SqlCommand = sqlconn.CreateCommand
            comm.CommandText = "select WH_BRANCH from CS_BRANCH where USE_FLAG = '*'"
            Dim reader As SqlDataReader = comm.ExecuteReader
            If reader.Read Then
                BRANCH = reader("WH_BRANCH").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        TbxExMonth.Text = DateTime.Now.Month.ToString
        TbxExYear.Text = DateTime.Now.Year.ToString
        ' Val reads the number from the text, which is then passed to the Integer parameter.
        GenProcessDate(Val(TbxExMonth.Text), Val(TbxExYear.Text), TbxExBDATE, TbxExEDATE)

        TbxImMonth.Text = DateTime.Now.Month.ToString
        TbxImYear.Text = DateTime.Now.Year.ToString
        GenProcessDate(Val(TbxImMonth.Text), Val(TbxImYear.Text), TbxImBDATE, TbxImEDATE)

        TbxGetMonth.Text = DateTime.Now.Month.ToString
        TbxGetYear.Text = DateTime.Now.Year.ToString
        GenProcessDate(Val(TbxGetMonth.Text), Val(TbxGetYear.Text), TbxGetBDATE, TbxGetEDATE)
    End Sub

    ''' <summary>
    ''' A new month gives a new range at once.
    ''' </summary>
    Private Sub TbxExMonth_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxExMonth.EditValueChanged
        GenProcessDate(Val(TbxExMonth.Text), Val(TbxExYear.Text), TbxExBDATE, TbxExEDATE)
    End Sub

    ''' <summary>
    ''' A change of the year, or any edit to the end date, gives the dates derived from the month and
    ''' year again, so the period always follows them.
    ''' </summary>
    Private Sub TbxExEDATE_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxExEDATE.EditValueChanged, TbxExYear.EditValueChanged
        GenProcessDate(Val(TbxExMonth.Text), Val(TbxExYear.Text), TbxExBDATE, TbxExEDATE)
    End Sub

    Private Sub BtnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnList.Click
        Dim adapter As SqlDataAdapter
        Try
            adapter = New SqlDataAdapter
            adapter.SelectCommand = sqlconn.CreateCommand
            adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            adapter.SelectCommand.CommandText = "[CS_DAILY_DAYOFF_EXPORT]"
            ' Both dates in the text boxes go through DateFunction.ThDate2DBDate before they are
            ' sent.
            adapter.SelectCommand.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(TbxExBDATE.Text))
            adapter.SelectCommand.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(TbxExEDATE.Text))
            adapter.SelectCommand.Parameters.AddWithValue("@BRANCH", BRANCH)
            ' Fill adds rows to the table, so the rows from the last listing are cleared first.
            DataTable1.Clear()
            adapter.Fill(DataTable1)
            ' Export is enabled only when the listing returns rows. If the listing fails, the
            ' button keeps its earlier state.
            If DataTable1.Rows.Count > 0 Then
                BtnExport.Enabled = True
            Else
                BtnExport.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
