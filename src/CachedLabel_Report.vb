' Supplies Label_Report to the Crystal report cache through ICachedReport, in the same way
' CachedAmplop_Report supplies Amplop_Report. The cache reads the fixed answers below for whether
' the report is cacheable, whether logon information is shared and how long entries live, and
' calls CreateReport for new instances. Setters ignore their values, so behaviour changes only by
' editing these members or overriding them.
Option Explicit On 

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedLabel_Report
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False, so database logon information is not shared between cached instances
            ' of this report.
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As Label_Report = New Label_Report
        ' Copying Site places the new report in the same container as this component.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key is produced internally 
        ' when this function returns null or empty string.
        Dim key As String = Nothing

        ' Nothing is returned for every request, so no request detail enters the cache key.
        Return key
    End Function

End Class
