''' <summary>
''' Toolbox icon only. The bitmap is looked up by name in the assembly that holds ExportOptions, so
''' nothing at runtime depends on it.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedPER24_Report
Inherits System.ComponentModel.Component
Implements CrystalDecisions.ReportSource.ICachedReport

#Region " ICachedReportImplementation "

''' <summary>
''' Returns a new PER24_Report on every call, never a reused one. The component's Site is passed on
''' and is Nothing when the component is not sited.
''' </summary>
Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
      Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

      Dim rpt As New PER24_Report()
     rpt.Site = Me.Site
      Return rpt

End Function

Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
	    ' The default is to let the Report Source Base class handle
	    ' the customization of the Report Request key.
	    ' If you have a special need to customize the report caching
	    ' mechanism, code it here.
	    Dim key As String = Nothing
	    Return key
End Function

''' <summary>
''' Always True. The setter discards its value, so assignments have no effect.
''' </summary>
Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
	    Get
		    Return True
	    End Get
	    Set(ByVal Value As Boolean)
	    End Set
End Property

''' <summary>
''' Always False, so database logon info is not shared between reports. Assignments are discarded.
''' </summary>
Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
	    Get
		    Return False
	    End Get
	    Set(ByVal Value As Boolean)
	    End Set
End Property

Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
	    Get
		    Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
	    End Get
	    Set(ByVal Value As System.TimeSpan)
	    End Set
End Property

#End Region

End Class
