' Provides a cacheable wrapper component for the M_CityLink_Report report. CreateReport builds a
' new report instance and hands it this component's Site. The other ICachedReport members return
' fixed answers, and every setter ignores its value, so the caching settings cannot be changed at
' run time.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedM_CityLink_Report
    Inherits Component
    Implements ICachedReport

  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As M_CityLink_Report = New M_CityLink_Report
    rpt.Site = Me.Site
    Return rpt
  End Function

  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
      ' Do nothing
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
      ' Do nothing
    End Set
  End Property

  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Returns Nothing instead of a key derived from the request, so the request argument is never
  ''' read.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key as string = Nothing
    Return key
  End Function
End Class
