' Plain stand-in for the report engine's CrystalDecisions.Shared types (the engine is not rebuilt).
Namespace CrystalDecisions.[Shared]
    Public Interface IParameterField
    End Interface

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    ' Takes any printer RawKind.
    Public Enum PaperSize As Integer
        ''' <summary>
        ''' Only the default is named here; the library's enum also names the standard paper sizes.
        ''' </summary>
        DefaultPaperSize = 0
    End Enum
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReportSource
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String
    End Interface

    Public Interface ICachedReport
        Inherits ICachedReportSource
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(5)
    End Class
End Namespace
