' Wraps one Crystal Reports layout as a typed report class. The base class loads the layout from
' the embedded resource named by ResourceName, and read-only properties expose its ten sections
' and five parameter fields. Each section and parameter property reads the engine's collections by
' fixed zero-based position rather than by name, so the order here has to match the order in the
' layout. CachedPER24A_Report constructs this class on each CreateReport call, and these
' properties give callers direct handles on the report's sections and parameters.
Imports System.ComponentModel

Public Class PER24A_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    ''' <summary>
    ''' The base report class loads the layout through this name, so the string has to match the
    ''' .rpt embedded with this class. The setter ignores assignments, so the resource cannot be
    ''' redirected through this property.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PER24A_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps the property out of the property grid, and Hidden stops the designer
    ''' from writing it into generated code. The value is read from the loaded layout on every call
    ''' rather than stored, so there is nothing to save.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections is zero-based and ordered as in the layout, so TSection10 is the first
            ' section. If the layout gains or loses a section ahead of a position, the getter at
            ' that position returns a different section.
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
            ' GroupHeaderSection1 sits at index 3. The names do not encode position: TSection10
            ' comes first, TSection2 second and TSection7 third, so a maintainer must go by the
            ' index, not the number in the name.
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
            ' Index 9 is the last of the ten sections this class maps, so the layout must hold at
            ' least ten sections for this read.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property



    ''' <summary>
    ''' Parameter fields are also read by position: BDATE 0, BPCODE 1, EDATE 2, EPCODE 3, OFFDAYS 4.
    ''' Adding, removing or reordering a parameter in the layout shifts which field each property
    ''' returns.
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
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OFFDAYS() As CrystalDecisions.Shared.IParameterField
        Get
            ' OFFDAYS at index 4 is the fifth and last parameter. PER26_Report keeps the other
            ' four at the same indices but has no fifth.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

End Class
