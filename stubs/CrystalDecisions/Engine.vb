' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine), which can't be had here.
' A report keeps the resource name, parameter values and database logon it is given; no .rpt layout is loaded or drawn.

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: its resource name, the parameter values and the database logon given to it.</summary>
    Public Class ReportDocument
        Inherits ComponentModel.Component

        Private _resourceName As String
        Private ReadOnly _parameters As New Specialized.OrderedDictionary(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _reportDefinition As New ReportDefinition()
        Private ReadOnly _dataDefinition As New DataDefinition()

        ''' <summary>The name of the embedded .rpt resource (the typed report classes override it).</summary>
        Public Overridable Property ResourceName As String
            Get
                Return _resourceName
            End Get
            Set(value As String)
                _resourceName = value
            End Set
        End Property

        ''' <summary>Sets a parameter's value; setting the same name again (in any case) replaces the value in its place.</summary>
        Public Sub SetParameterValue(name As String, value As Object)
            _parameters(name) = value
        End Sub

        ''' <summary>The parameter values given, name to value, in the order first given (read-only view).</summary>
        Public ReadOnly Property ParameterValues As Specialized.OrderedDictionary
            Get
                Return _parameters.AsReadOnly()
            End Get
        End Property

        ''' <summary>Keeps the server and database (the viewer shows them); the user and password are not used.</summary>
        Public Sub SetDatabaseLogon(user As String, password As String, server As String, database As String)
            _logonServer = server
            _logonDatabase = database
        End Sub

        Private _logonServer, _logonDatabase As String

        Public ReadOnly Property LogonServerName As String
            Get
                Return _logonServer
            End Get
        End Property

        Public ReadOnly Property LogonDatabaseName As String
            Get
                Return _logonDatabase
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property
    End Class

    ''' <summary>Base of the typed report classes (PERxx_Report).</summary>
    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions()
    End Class

    ''' <summary>A section of the layout; with no layout, it is an empty placeholder.</summary>
    Public Class Section
    End Class

    ''' <summary>The sections by position; an index past the end adds placeholders up to it.</summary>
    Public Class Sections
        Private ReadOnly _items As New List(Of Section)()

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                While _items.Count <= index
                    _items.Add(New Section())
                End While
                Return _items(index)
            End Get
        End Property
    End Class

    ''' <summary>A parameter field of the layout; with no layout, it is an empty placeholder.</summary>
    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField
    End Class

    ''' <summary>The parameter fields by position; an index past the end adds placeholders up to it.</summary>
    Public Class ParameterFieldDefinitions
        Private ReadOnly _items As New List(Of ParameterFieldDefinition)()

        Default Public ReadOnly Property Item(index As Integer) As ParameterFieldDefinition
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                While _items.Count <= index
                    _items.Add(New ParameterFieldDefinition())
                End While
                Return _items(index)
            End Get
        End Property
    End Class

End Namespace
