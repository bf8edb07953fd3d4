' Wraps an embedded report layout in a typed report document and adds a component that supplies
' cacheable instances of it. Ten layout sections are read from the engine's section collection at
' fixed positions, matching the section layout of PER22_Report, while three parameter fields,
' OFF_FROM, OFF_TO and YEAR, take positions 0 to 2. Because every accessor depends on position,
' reordering items in the layout silently changes what each property returns. The cached component
' creates a new report on each request and keeps its caching settings constant.
Option Explicit On 

Imports System.ComponentModel

Public Class PER23_Report
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	''' <summary>
	''' Names the embedded layout the engine loads; the setter drops any value given to it.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "PER23_Report.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Kept out of the property grid and out of designer-generated code. Each section accessor
	''' returns one fixed zero-based position, so Sections(0) is the first section and Sections(9)
	''' the last of the ten read here.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection10() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(2)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(3)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(4)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(5)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(6)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(7)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' A second report footer at 8 pushes the last section to 9.
			Return ReportDefinition.Sections(8)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return ReportDefinition.Sections(9)
		End Get
	End Property

	''' <summary>
	''' This report takes three parameters in the order OFF_FROM, OFF_TO, YEAR at 0, 1 and 2; it has
	''' none of the date or code parameters of the other reports, so their indexes do not apply.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_OFF_FROM() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_OFF_TO() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_YEAR() As CrystalDecisions.Shared.IParameterField
		Get
			' YEAR is the third and last parameter field read here; a layout with fewer parameters
			' would leave no field at index 2.
			Return DataDefinition.ParameterFields(2)
		End Get
	End Property
End Class

''' <summary>
''' Component through which a caching report source can obtain this report, shown in the toolbox
''' with the report icon.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedPER23_Report
	Inherits Component
	Implements CrystalDecisions.ReportSource.ICachedReport

	''' <summary>
	''' Caching is fixed on; the setter throws NotSupportedException instead of storing a value.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal value As Boolean)
			Throw New NotSupportedException()
		End Set
	End Property

	''' <summary>
	''' False keeps database logon information from being shared through the cache, and the setter
	''' rejects changes.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal value As Boolean)
			Throw New NotSupportedException()
		End Set
	End Property

	''' <summary>
	''' Returns the library's default timeout constant; this class keeps no timeout of its own.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As TimeSpan)
			Throw New NotSupportedException()
		End Set
	End Property

	''' <summary>
	''' Creates a new report for each call and copies this component's Site onto it, so the report
	''' belongs to the same container when the component is sited.
	''' </summary>
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As BrimeLia.PER23_Report
		rpt = New BrimeLia.PER23_Report

		rpt.Site = Site

		Return rpt
	End Function

	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' Nothing is returned for every request; the request argument is not inspected.
		Dim key As String = Nothing

		Return key
	End Function
End Class
