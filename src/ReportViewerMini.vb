''' <summary>
''' A Crystal viewer embedded in a screen. InitReport keeps the report once (in Load); each view
''' collects parameters with AddParameterWithValue, then ViewReport applies them with the
''' program's database logon and shows the report.
''' </summary>
Public Class ReportViewerMini

    Private _report As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private ReadOnly _parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Keeps the report that ViewReport shows.
    ''' </summary>
    Public Sub InitReport(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        _report = report
    End Sub

    ''' <summary>
    ''' Forgets the parameters collected and clears the view.
    ''' </summary>
    Public Sub ClearReport()
        _parameters.Clear()
        Me.CrystalReportViewer1.ReportSource = Nothing
    End Sub

    ''' <summary>
    ''' Adds a parameter value; adding the same name again replaces the earlier value.
    ''' </summary>
    Public Sub AddParameterWithValue(ByVal name As String, ByVal value As Object)
        _parameters(name) = value
    End Sub

    ''' <summary>
    ''' Gives the report the program's logon and the parameters collected, then shows it. Does
    ''' nothing before InitReport.
    ''' </summary>
    Public Sub ViewReport()
        If _report Is Nothing Then
            Exit Sub
        End If
        _report.SetDatabaseLogon(Configuration.CFUser, Configuration.CFPasswd, Configuration.CFDataSource, Configuration.CFDatabase)
        For Each p As KeyValuePair(Of String, Object) In _parameters
            _report.SetParameterValue(p.Key, p.Value)
        Next
        Me.CrystalReportViewer1.ReportSource = _report
    End Sub
End Class
