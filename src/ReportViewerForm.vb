''' <summary>
''' A window showing one Crystal report. On Load the report gets the program's database logon and
''' the given parameter values, then the viewer shows it. The menu opens one per click.
''' </summary>
Public Class ReportViewerForm

    Private ReadOnly _report As CrystalDecisions.CrystalReports.Engine.ReportClass
    Private ReadOnly _parameters As Hashtable

    ''' <summary>
    ''' reportCode is the bracketed code of the title (e.g. "PER00"); title becomes the caption.
    ''' parameters maps parameter names to values (the menu passes an empty one).
    ''' </summary>
    Public Sub New(ByVal reportCode As String, ByVal report As CrystalDecisions.CrystalReports.Engine.ReportClass, ByVal parameters As Hashtable, ByVal title As String)
        InitializeComponent()

        _report = report
        _parameters = If(parameters, New Hashtable)
        Me.Text = title
    End Sub

    Private Sub ReportViewerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The report logs on with the same server, database and user as the program.
            _report.SetDatabaseLogon(Configuration.CFUser, Configuration.CFPasswd, Configuration.CFDataSource, Configuration.CFDatabase)
            For Each entry As DictionaryEntry In _parameters
                _report.SetParameterValue(CStr(entry.Key), entry.Value)
            Next
            Me.CrystalReportViewer1.ReportSource = _report
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
