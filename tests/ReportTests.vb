Imports System.Reflection
Imports System.Text.RegularExpressions
Imports DevExpress.XtraNavBar

''' <summary>
''' The menu's report links, PED01's print tab and TA01's report. The Crystal stand-in's
''' viewer shows the report's resource name, its parameters and the server and database of its logon.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Builds the two lines that end every expected viewer text from the connection string that
    ''' BrimeLia.Configuration returns, so the expected server and database follow the configuration
    ''' in use.
    ''' </summary>
    Private Shared Function Logon() As String
        Dim b As New SqlConnectionStringBuilder(BrimeLia.Configuration.GetSqlConnString())
        Return "Server: " & b.DataSource & vbCrLf & "Database: " & b.InitialCatalog
    End Function

    ''' <summary>
    ''' Reads the open viewer forms on the UI thread; a snapshot taken before opening and one taken
    ''' after differ by exactly the viewers just opened.
    ''' </summary>
    Private Shared Function Viewers() As List(Of BrimeLia.ReportViewerForm)
        Return Run(Function() Application.OpenForms.OfType(Of BrimeLia.ReportViewerForm)().ToList())
    End Function

    ''' <summary>Items of the menu that are shown, have a handler and whose caption names a report ([PERxx], [BCRxx], [PRRxx]).</summary>
    Private Shared Function ReportItems(m As BrimeLia.MainMenu) As List(Of NavBarItem)
        ' The NavBarItem's private LinkClickedEvent field holds its click delegate and is Nothing
        ' when no handler is attached, so the filter below drops items that do nothing.
        Dim handlers = GetType(NavBarItem).GetField("LinkClickedEvent", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Maps each LinkLabel tagged with a NavBarItemLink to its item; Distinct counts an item
        ' linked from several labels once. A caption such as "[PER05A] x" matches the pattern,
        ' while "[PED01] x" does not.
        Return Run(Function() AllControls(m).OfType(Of LinkLabel)().
            Where(Function(l) TypeOf l.Tag Is NavBarItemLink).Select(Function(l) CType(l.Tag, NavBarItemLink).Item).
            Where(Function(i) i.Visible AndAlso Regex.IsMatch(i.Caption, "^\[(PER\d+A?|BCR\d+|PRR\d+)\]") AndAlso handlers.GetValue(i) IsNot Nothing).
            Distinct().ToList())
    End Function

    <Fact>
    Public Sub ReportLinks_EachOpensItsOwnViewer_WithItsTitleReportAndTheProgramsLogon()
        Dim m = App.Menu()
        Dim items = ReportItems(m)
        Assert.Equal(50, items.Count) ' all but NavPER09, which no group links
        For Each item In items
            ' Takes the bracketed code, so "[BCR03] x" gives BCR03, which must both start the
            ' viewer title and name the file BCR03_Report.rpt.
            Dim code = Regex.Match(item.Caption, "^\[(\w+)\]").Groups(1).Value
            Dim before = Viewers()
            ' Opening the same item twice must yield two separate viewers rather than one reused
            ' viewer; the count check below relies on this.
            App.Open(Of Form)(Function(x) item)
            App.Open(Of Form)(Function(x) item)
            Dim opened = Viewers().Except(before).ToList()
            Assert.Equal(2, opened.Count)
            For Each v In opened
                Assert.StartsWith("[" & code & "]", Run(Function() v.Text))
                ' With no parameters the "Parameters:" line is followed directly by the logon
                ' lines, each line ending in CRLF.
                Assert.Equal("Report: " & code & "_Report.rpt" & vbCrLf & "Parameters:" & vbCrLf & Logon() & vbCrLf,
                             Run(Function() v.CrystalReportViewer1.Text))
            Next
            ' The two viewers must not share one report source object.
            Assert.NotSame(Run(Function() opened(0).CrystalReportViewer1.ReportSource), Run(Function() opened(1).CrystalReportViewer1.ReportSource))
            ' Passing the code as the message makes a failure name the report whose item was left
            ' disabled.
            Assert.True(Run(Function() item.Enabled), code)
            ' Closing both viewers keeps open forms from piling up across all the report items.
            Run(Sub() opened.ForEach(Sub(v) v.Close()))
        Next
    End Sub

    <Fact>
    Public Sub PED01_Print_ShowsPED01ReportForTheEmployee_NoCodeSaysSo()
        Const code As String = "R11001"
        App.Scalar("INSERT INTO CS_EMPLOYEE (PCODE, FIRST_NAME, PNAME) VALUES (@p0, @p1, @p2)", code, "นาย", "ทดสอบ รายงาน")
        Dim f = App.Open(Of BrimeLia.PED01)(Function(m) m.NavPR_PED01)
        Try
            ' Printing before any code is entered must show a message and leave the viewer text
            ' empty.
            Run(Sub() f.btnViewReport.PerformClick())
            Assert.Equal("กรุณากรอก [รหัสพนักงาน] ก่อนสั่งพิมพ์รายงาน", LastSaid())
            Assert.Equal("", Run(Function() f.ReportViewerMini1.CrystalReportViewer1.Text))

            ' Typing the code and Enter loads the employee, as a user does; then the print button.
            Run(Sub() EnterCode(f.TbxPCODE, code))
            ' The name appearing confirms the row inserted above was loaded before printing.
            Assert.Equal("ทดสอบ รายงาน", Run(Function() f.TbxPNAME.Text))
            Run(Sub() f.btnViewReport.PerformClick())
            ' With a code, the single PCODE parameter is listed, indented two spaces, before the
            ' logon lines.
            Assert.Equal("Report: PED01_Report.rpt" & vbCrLf & "Parameters:" & vbCrLf & "  PCODE = " & code & vbCrLf & Logon() & vbCrLf,
                         Run(Function() f.ReportViewerMini1.CrystalReportViewer1.Text))
            Assert.Same(f.XtraTabPage2, Run(Function() f.XtraTabControl1.SelectedTabPage))
        Finally
            ' Closing in Finally runs even when an assertion fails, so later tests do not meet
            ' this form still open.
            Run(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub TA01_Report_PassesBranchScanDateAndShowAll()
        Dim f = App.Open(Of BrimeLia.TA01)(Function(m) m.NavTA01)
        Try
            Run(Sub()
                    f.CboBranch.Text = "R11"
                    ' This text becomes SCAN_DATE = 2024-03-05 below, so the field is read as
                    ' day/month/year.
                    f.TbxDATE.Text = "05/03/2024"
                    f.ChkShowAll.Checked = True
                    f.XtraTabControl1.SelectedTabPage = f.XtraTabPage3
                    f.BtnViewReport.PerformClick()
                End Sub)
            ' '0' is the report's value for showing all (TA01.Buttons.vb sends SHOW_ALL '0' when ChkShowAll is checked).
            Assert.Equal("Report: TA01_Report.rpt" & vbCrLf & "Parameters:" & vbCrLf & "  BRANCH = R11" & vbCrLf &
                         "  SCAN_DATE = 2024-03-05" & vbCrLf & "  SHOW_ALL = 0" & vbCrLf & Logon() & vbCrLf,
                         Run(Function() f.ReportViewerMini1.CrystalReportViewer1.Text))
            Run(Sub()
                    f.ChkShowAll.Checked = False
                    f.BtnViewReport.PerformClick()
                End Sub)
            ' Unchecking ChkShowAll flips SHOW_ALL to 1; the other parameters are unchanged, so
            ' only that line is checked.
            Assert.Contains("  SHOW_ALL = 1" & vbCrLf, Run(Function() f.ReportViewerMini1.CrystalReportViewer1.Text))
        Finally
            Run(Sub() f.Close())
        End Try
    End Sub
End Class
