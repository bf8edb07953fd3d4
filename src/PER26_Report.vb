' Exposes the PER26 layout as a typed report. ResourceName tells the base report class which
' embedded .rpt to load, and read-only properties return its ten sections and four parameter
' fields. Sections share names and positions with PER24A_Report and PER25_Report, and the
' parameters match the first four of PER24A_Report. Each lookup uses a fixed zero-based index, so
' changing section or parameter order in the layout changes what these properties return without
' any compile error.
Imports System.ComponentModel

Public Class PER26_Report
   Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
   ''' <summary>
   ''' The base class resolves the layout by this resource name, so the string must stay in step
   ''' with the embedded file. Writes are ignored.
   ''' </summary>
   Public Overrides Property ResourceName() As String
      Get
         Return "PER26_Report.rpt"
      End Get
      Set(ByVal value As String)
         ' do nothing
      End Set
   End Property

   ''' <summary>
   ''' Kept off the property grid and out of designer-generated code. The property has no backing
   ''' field and returns whatever section the layout holds at that position.
   ''' </summary>
   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection10() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(0)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(1)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection7() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' TSection7 is at index 2 even though TSection10 and TSection2 come before it; the number
         ' in a section's name has no link to its position.
         Return Me.ReportDefinition.Sections(2)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(3)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(4)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(5)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(6)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(7)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(8)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' Index 9 is the tenth and final section mapped here, so the layout needs at least ten
         ' sections for this getter.
         Return Me.ReportDefinition.Sections(9)
      End Get
   End Property


   ''' <summary>
   ''' Parameter fields are returned by position: BDATE 0, BPCODE 1, EDATE 2, EPCODE 3.
   ''' </summary>
   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_BDATE() As CrystalDecisions.Shared.IParameterField
      Get
         Return Me.DataDefinition.ParameterFields(0)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_BPCODE() As CrystalDecisions.Shared.IParameterField
      Get
         Return Me.DataDefinition.ParameterFields(1)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_EDATE() As CrystalDecisions.Shared.IParameterField
      Get
         Return Me.DataDefinition.ParameterFields(2)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_EPCODE() As CrystalDecisions.Shared.IParameterField
      Get
         ' EPCODE at index 3 is the last parameter here. This report has nothing at index 4, where
         ' PER24A_Report keeps OFFDAYS.
         Return Me.DataDefinition.ParameterFields(3)
      End Get
   End Property

End Class
