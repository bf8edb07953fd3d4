' Stand-in for the Crystal Reports shared types (CrystalDecisions.Shared), which can't be had here.
' Only the type names the program uses; they carry nothing.

Namespace CrystalDecisions.Shared

    ''' <summary>A report parameter field.</summary>
    Public Interface IParameterField
    End Interface

    ''' <summary>Export settings (the program names the type only, for a toolbox bitmap attribute).</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>A report request, passed to ICachedReport.GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

End Namespace
