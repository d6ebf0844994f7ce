''' <summary>
'''     H_DHL_Report.
''' </summary>
''' <remarks>
''' </remarks>
Public Class H_DHL_Report
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
#Region "Constructor"
    ''' <summary>
    ''' Construction only runs the base ReportClass constructor; the report layout comes from the
    ''' embedded resource named by the name properties below, not from anything set up here.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region
    
#Region "Overrides"
    Public Overrides Property ResourceName() As String
        Get
            ' Bare file name of the report, and FullResourceName is this string with "Express." in
            ' front, so both strings must be edited together if the .rpt file is renamed.
            Return "H_DHL_Report.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            '''do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' Qualified name of the embedded report resource, built as the "Express." prefix plus
            ' the ResourceName value; the base class looks the report definition up by this name,
            ' so it has to match how the .rpt file is embedded.
            Return "Express.H_DHL_Report.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
#End Region
    
#Region "Sections"
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are taken by position, not by name: Section1 is index 0 and Section5 is
            ' index 6, with the group header at 2 and the group footer at 4, so adding, removing
            ' or reordering sections in the .rpt file shifts what every accessor returns.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Each getter reads ReportDefinition again on every call; no Section reference is
            ' stored in this class.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6 is the highest one used, so the layout must hold at least seven sections;
            ' with fewer, index 6 lies past the end of the collection.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
#End Region
    
#Region "Parameter Fields"
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_nama_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter fields are also looked up by position in DataDefinition.ParameterFields,
            ' from 0 for Parameter_nama_perusahaan up to 10 for Parameter_origin_code; the
            ' property name does not select the field, so if the first two parameters in the
            ' report were swapped, this accessor would return the field
            ' Parameter_alamat_perusahaan returned before.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_alamat_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_kota_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Example: Parameter_kota_perusahaan reads index 2, which is the third parameter
            ' because the collection is zero-based.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_provinsi_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_negara_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_kode_pos_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' The indices run from 0 to 10 with one accessor each and no gaps, so the report must
            ' define at least eleven parameters or Parameter_origin_code falls outside the
            ' collection.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_telepon_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_fax_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_e_mail_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_website_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_origin_code() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Highest index used; any parameter added to the report after this one has no typed
            ' accessor and must be reached through DataDefinition.ParameterFields directly.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
#End Region
    
End Class

''' <summary>
'''     A class that provides a strongly typed report source using report ''H_DHL_Report''.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedH_DHL_Report
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
#Region "Constructor"
    ''' <summary>
    ''' The constructor holds no state; every report this wrapper supplies comes from CreateReport.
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
            ' Fixed true with an ignored setter, so this wrapper always reports itself cacheable
            ' to the caching code that reads the interface.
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
            ' Reports false for every instance, and assigning it has no effect.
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
            ' The timeout is the library default constant; there is no field to change it per
            ' instance, only overriding the property in a subclass.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
#End Region
    
#Region "Methods"
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report object is created on each call and nothing is kept in this wrapper, so
        ' repeated calls return distinct documents.
        Dim rptDoc As H_DHL_Report = New H_DHL_Report
        ' Site is copied before returning so the report is attached to the same component site as
        ' the wrapper; when the wrapper is not sited, Site is Nothing and the report receives
        ' Nothing too.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request argument is unused; the function returns Nothing for every input.
        Dim key As String = Nothing
        Return key
    End Function
#End Region
    
End Class
