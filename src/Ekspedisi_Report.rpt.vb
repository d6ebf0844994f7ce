' Binds a report layout stored as an embedded resource to a typed class, and adds a component that
' hands that report to a caching report source. Ekspedisi_Report finds its layout through fixed
' resource names and exposes sections and parameter fields by position, so those indexes must
' follow the order in the layout. CachedEkspedisi_Report builds a fresh Ekspedisi_Report on each
' CreateReport call and reports fixed caching settings, discarding any value assigned to its
' properties.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' All report behavior comes from ReportClass; the members here only supply the resource names and
''' accessors by position.
''' </summary>
Public Class Ekspedisi_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The base class uses this name to find the embedded layout; the getter is fixed, so assigning
    ''' another name has no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Ekspedisi_Report.rpt"
        End Get
        Set(ByVal value As String)
            '在此处什么都不做
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '在此处什么都不做
        End Set
    End Property

    ''' <summary>
    ''' The same resource with its namespace prefix; if the layout file is renamed or moved, this
    ''' and ResourceName must change together.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Express.Ekspedisi_Report.rpt"
        End Get
        Set(ByVal value As String)
            '在此处什么都不做
        End Set
    End Property

    ''' <summary>
    ''' Sections come from ReportDefinition.Sections by index 0 to 6, and Browsable(False) with
    ''' hidden serialization keeps these accessors out of the property grid and generated designer
    ''' code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' The detail section is at position 4, after four earlier sections; adding or removing a
    ''' section in the layout shifts every index after it.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Parameter fields are also addressed by position, so reordering the parameters in the layout
    ''' would make Parameter_Perusahaan and Parameter_PrintBy return each other's field.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Parameter_Perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Parameter_PrintBy() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

End Class

    ''' <summary>
    ''' Inherits Component and has a toolbox bitmap so it can be placed on a designer surface and
    ''' offered to report sources that cache documents.
    ''' </summary>
    <ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
    Public Class CachedEkspedisi_Report
        Inherits Component
        Implements CrystalDecisions.ReportSource.ICachedReport

        Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
                '在此处什么都不做
            End Set
        End Property

        ''' <summary>
        ''' Returning False means cached instances do not share database logon details.
        ''' </summary>
        Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
                '在此处什么都不做
            End Set
        End Property

        Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
            Get
                Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set(ByVal value As TimeSpan)
                '在此处什么都不做
            End Set
        End Property

        ''' <summary>
        ''' Builds a new report on each call and copies this component's Site, so the report sits in
        ''' the same container.
        ''' </summary>
        Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
            Dim rpt As Ekspedisi_Report = New Ekspedisi_Report()
            rpt.Site = Me.Site
            Return rpt
        End Function

        ''' <summary>
        ''' Always returns Nothing, so no per-request key is supplied beyond the library's default.
        ''' </summary>
        Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

            Dim key As String = Nothing
            '可以使用RequestContext计算定制化cache key，如果
            '请求指定不同的cache key，则返回null
            Return key
        End Function

    End Class
