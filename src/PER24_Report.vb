' Exposes an embedded report layout as a typed report document whose sections and parameter fields
' are reached through position-based properties. Ten sections are read at the same positions as
' PER22_Report, with the second report footer at 8 and the last section at 9. Six parameter fields
' follow the order BDATE, BPCODE, EDATE, EPCODE, OFFDAYS, BRANCH, which matches PER21_Report for
' the first four and then adds two more.
Option Explicit On 

Imports System.ComponentModel

Public Class PER24_Report
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	''' <summary>
	''' The getter gives the embedded layout's resource name, and the setter ignores assignments so
	''' the engine always loads this layout.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "PER24_Report.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property

	''' <summary>
	''' Hidden from the property grid and from designer serialization. Each accessor returns the
	''' section at one zero-based position, so inserting or removing a section in the layout shifts
	''' every accessor after it.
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
			' Index 8 is the second report footer, which puts TSection8 at 9 rather than 8.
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
	''' Parameters are read by position: BDATE 0, BPCODE 1, EDATE 2, EPCODE 3. This order matches
	''' PER21_Report but not PER22_Report, where BDATE is at 2.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BDATE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BPCODE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_EDATE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(2)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_EPCODE() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(3)
		End Get
	End Property

	''' <summary>
	''' OFFDAYS takes position 4, after the date and code fields, and BRANCH follows it at 5; the
	''' layout must list six parameters for both to be found.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_OFFDAYS() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(4)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
	Public ReadOnly Property Parameter_BRANCH() As CrystalDecisions.Shared.IParameterField
		Get
			Return DataDefinition.ParameterFields(5)
		End Get
	End Property
End Class
