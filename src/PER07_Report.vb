''' <summary>
''' Typed wrapper for the PER07 report. It names the layout only; no section or parameter
''' properties, because no code reads them.
''' </summary>
Public Class PER07_Report
   Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
   ''' <summary>
   ''' Must match the embedded resource name. The setter discards any value.
   ''' </summary>
   Public Overrides Property ResourceName() As String
      Get
         Return "PER07_Report.rpt"
      End Get
      Set(ByVal value As String)
         ' do nothing
      End Set
   End Property
End Class
