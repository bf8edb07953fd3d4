' Wraps the PER28 layout as a typed report with twelve sections and a single parameter, all looked
' up by fixed zero-based position. Its four group headers fill indices 3 to 6 in the order 1, 3,
' 2, 5. Its two group footers fill indices 8 and 9, as 2 then 1, so the number in a name says
' nothing about position. Any change to section order in the layout must be mirrored in these
' indices.
Imports System.ComponentModel

Public Class PER28_Report
   Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
   ''' <summary>
   ''' Supplies the embedded layout's name to the base class. Assigning to it has no effect.
   ''' </summary>
   Public Overrides Property ResourceName() As String
      Get
         Return "PER28_Report.rpt"
      End Get
      Set(ByVal value As String)
         ' do nothing
      End Set
   End Property

   ''' <summary>
   ''' Not shown in the property grid or written by the designer. Each read pulls the section at a
   ''' fixed index from the loaded layout.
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
   Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(3)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' GroupHeaderSection3 comes at index 4, before GroupHeaderSection2 at index 5.
         ' Renumbering these to follow their names would return the wrong sections.
         Return Me.ReportDefinition.Sections(4)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(5)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' GroupHeaderSection5 at index 6 is the last group header. There is no
         ' GroupHeaderSection4 property.
         Return Me.ReportDefinition.Sections(6)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(7)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' The footers run in reverse of their numbers: GroupFooterSection2 is at index 8 and
         ' GroupFooterSection1 is at index 9.
         Return Me.ReportDefinition.Sections(8)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(9)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(10)
      End Get
   End Property

   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' TSection8 at index 11 is the twelfth and last section, so the layout needs at least
         ' twelve sections for this read.
         Return Me.ReportDefinition.Sections(11)
      End Get
   End Property

   ''' <summary>
   ''' YEAR is the sole parameter, at index 0, as in PER27_Report.
   ''' </summary>
   <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_YEAR() As CrystalDecisions.Shared.IParameterField
      Get
         Return Me.DataDefinition.ParameterFields(0)
      End Get
   End Property

End Class
