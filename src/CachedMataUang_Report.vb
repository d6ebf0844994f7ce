' Wraps MataUang_Report as a cacheable Crystal Reports source. The caching layer reads the three
' fixed properties below and calls CreateReport whenever it needs a fresh report instance.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

'''<summary>
'''Summary description for CachedMataUang_Report.
'''</summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedMataUang_Report
	Inherits Component
	Implements ICachedReport

	Public Sub New()
	End Sub

	''' <summary>
	''' The setters here and on the two properties below discard the value, so these settings cannot
	''' change at run time: IsCacheable is always True and ShareDBLogonInfo is always False.
	''' </summary>
	<Browsable(False)> _
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal Value As Boolean)
		End Set
	End Property

	<Browsable(False)> _
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal Value As Boolean)
		End Set
	End Property

	<Browsable(False)> _
	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal Value As TimeSpan)
		End Set
	End Property

	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReportSource.CreateReport
		Dim rpt As MataUang_Report = New MataUang_Report
		' Passing on this component's Site gives the new report the same container services as its
		' wrapper.
		rpt.Site = Site
		Return rpt
	End Function

	''' <summary>
	''' Returning Nothing supplies no custom cache key.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReportSource.GetCustomizedCacheKey
		Dim key As String = Nothing
		Return key
	End Function
End Class
