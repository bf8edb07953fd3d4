' Exposes an embedded report layout as a typed report document and offers a component that
' produces cacheable instances of it. Ten layout sections and five parameter fields are reached
' through properties that index the engine's collections by position, so each property is tied to
' where its item sits in the layout. Compared with PER21_Report, an extra report footer section
' sits at index 8, pushing the final section to 9, and the parameter order differs and adds a
' fifth field. The cached component fixes its caching settings and creates a new report for each
' CreateReport call.
Option Explicit On 

Imports System.ComponentModel

Public Class PER22A_Report
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	''' <summary>
	''' The getter names the embedded layout resource; the setter silently ignores new values, so
	''' the layout cannot be swapped through this property.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "PER22A_Report.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' These accessors are hidden from the property grid and from designer serialization. Each
	''' returns the section at a fixed zero-based position in ReportDefinition.Sections, so a change
	''' in the layout's section order must be matched here.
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
			' Index 8 is the second of two report footer sections here; because of it, the last
			' section is at 9, whereas in PER21_Report index 8 is already the last section.
			Return ReportDefinition.Sections(8)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Index 9 is the tenth and last section; a layout with only nine sections would leave
			' no section at this position.
			Return ReportDefinition.Sections(9)
		End Get
	End Property

	''' <summary>
	''' Parameters are read by position in the order BPCODE, EPCODE, BDATE, EDATE, BRANCH at 0 to 4;
	''' in PER21_Report index 0 is BDATE instead, so parameter indexes cannot be shared between the
	''' two reports.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BPCODE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_EPCODE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BDATE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(2)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_EDATE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(3)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BRANCH() As CrystalDecisions.Shared.IParameterField
		Get
			' BRANCH takes the fifth position, 4, after the two code and two date parameters.
			Return DataDefinition.ParameterFields(4)
		End Get
	End Property
End Class

''' <summary>
''' A designer-visible component that lets a caching report source obtain this report instead of
''' building it directly.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedPER22A_Report
	Inherits Component
	Implements CrystalDecisions.ReportSource.ICachedReport

	''' <summary>
	''' The getter always reports True and the setter throws NotSupportedException, so caching is
	''' fixed on unless a subclass overrides this property.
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
	''' Logon information is not shared, and attempts to change that are rejected with
	''' NotSupportedException.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal value As Boolean)
			Throw New NotSupportedException()
		End Set
	End Property

	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As TimeSpan)
			Throw New NotSupportedException()
		End Set
	End Property

	''' <summary>
	''' A new report is created on each call, and the component's Site is copied onto it so it joins
	''' the same container, if any.
	''' </summary>
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As BrimeLia.PER22A_Report
		rpt = New BrimeLia.PER22A_Report

		rpt.Site = Site

		Return rpt
	End Function

	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' The request is ignored and Nothing is returned in every case, so no request-specific
		' cache key is ever produced here.
		Dim key As String = Nothing

		Return key
	End Function
End Class
