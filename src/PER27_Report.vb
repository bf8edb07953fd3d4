' Presents the PER27 layout as a typed report with six sections and one parameter, each found by
' fixed zero-based position. It has no group sections, so its shared section names sit lower than
' in the ten-section reports. For example, TSection9 is at index 3 here but at index 4 in
' PER24A_Report.
Imports System.ComponentModel

Public Class PER27_Report
   Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
   ''' <summary>
   ''' Names the embedded layout the base class loads. The setter discards assignments.
   ''' </summary>
   Public Overrides Property ResourceName() As String
      Get
         Return "PER27_Report.rpt"
      End Get
      Set(ByVal value As String)
         ' do nothing
      End Set
   End Property

   ''' <summary>
   ''' Hidden from the property grid and from designer serialization, since the value is read live
   ''' from the layout.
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
         Return Me.ReportDefinition.Sections(2)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(3)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(4)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' TSection8 is the last section, at index 5, four places below its index 9 in the
         ' ten-section reports.
         Return Me.ReportDefinition.Sections(5)
      End Get
   End Property

   ''' <summary>
   ''' YEAR is the only parameter, so it sits at index 0.
   ''' </summary>
   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_YEAR() As CrystalDecisions.Shared.IParameterField
      Get
         Return Me.DataDefinition.ParameterFields(0)
      End Get
   End Property

End Class
