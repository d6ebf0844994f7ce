''' <summary>
'''     A class that provides a strongly typed report source using report ''G_Toll_Report''.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedG_Toll_Report
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
#Region "Constructor"
    ''' <summary>
    ''' The constructor takes no arguments and keeps no state, so every property below returns a
    ''' fixed value and each CreateReport call starts from a fresh report object.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region
    
#Region "Properties"
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Constant true, and the setter discards any assigned value, so caching cannot be
            ' switched off on an instance; only a subclass overriding this Overridable property
            ' can change it.
            Return true
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
    
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
    
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Returns the library's own default timeout constant rather than a value stored in
            ' this class.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
#End Region
    
#Region "Methods"
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As G_Toll_Report = New G_Toll_Report
        ' Copying Site gives the new report the same component site, so a report created at design
        ' time sees the same container and designer services as this component.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key stays Nothing for every request, and the request argument is never read.
        Dim key As String = Nothing
        Return key
    End Function
#End Region
    
End Class
