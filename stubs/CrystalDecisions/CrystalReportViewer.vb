' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer), which can't be had here.
' It shows the report plainly as text: its resource name, each parameter with its value, and the server and database of its logon.

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control

        Private ReadOnly _box As New System.Windows.Forms.TextBox()
        Private _reportSource As Object

        Public Sub New()
            _box.Multiline = True
            _box.ReadOnly = True
            _box.WordWrap = False
            _box.ScrollBars = System.Windows.Forms.ScrollBars.Both
            _box.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(_box)
        End Sub

        ''' <summary>The report shown: a ReportDocument, or Nothing (clears).</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                _box.Text = Describe(value)
            End Set
        End Property

        ''' <summary>The text shown.</summary>
        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
            End Set
        End Property

        Private Shared Function Describe(source As Object) As String
            If source Is Nothing Then Return ""
            Dim report = TryCast(source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            ' A string such as a report file path, which the Crystal Reports viewer would open and
            ' render as a report, is only echoed here as text after "Report: ".
            If report Is Nothing Then Return "Report: " & source.ToString()

            Dim sb As New Text.StringBuilder()
            sb.Append("Report: ").Append(report.ResourceName).Append(vbCrLf)
            sb.Append("Parameters:").Append(vbCrLf)
            For Each entry As DictionaryEntry In report.ParameterValues
                sb.Append("  ").Append(entry.Key).Append(" = ").Append(FormatValue(entry.Value)).Append(vbCrLf)
            Next
            sb.Append("Server: ").Append(report.LogonServerName).Append(vbCrLf)
            sb.Append("Database: ").Append(report.LogonDatabaseName).Append(vbCrLf)
            Return sb.ToString()
        End Function

        Private Shared Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is String Then Return DirectCast(value, String)
            Dim items = TryCast(value, IEnumerable)
            If items Is Nothing Then Return Convert.ToString(value)
            Dim parts As New List(Of String)()
            For Each item In items
                parts.Add(FormatValue(item))
            Next
            Return String.Join(", ", parts)
        End Function
    End Class

End Namespace
