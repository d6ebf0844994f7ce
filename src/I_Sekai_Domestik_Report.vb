''' <summary>
'''     I_Sekai_Domestik_Report.
''' </summary>
''' <remarks>
''' </remarks>
Public Class I_Sekai_Domestik_Report
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
#Region "Constructor"
    ''' <summary>
    ''' No initialisation beyond the base class; the report definition is tied to this type only
    ''' through the resource names returned below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region
    
#Region "Overrides"
    Public Overrides Property ResourceName() As String
        Get
            ' File name of the embedded report, without the "Express." prefix that
            ' FullResourceName adds.
            Return "I_Sekai_Domestik_Report.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Fixed true; the empty setter means an assignment leaves the value unchanged.
            Return true
        End Get
        Set
            '''do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' Has to equal the embedded resource name exactly, that is "Express." followed by the
            ' ResourceName string; changing one without the other makes the two disagree about
            ' which .rpt this class wraps.
            Return "Express.I_Sekai_Domestik_Report.rpt"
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
            ' Section accessors are positional: Section1 through Section5 and the group header and
            ' footer map to indices 0 to 6 in ReportDefinition.Sections in their declared order,
            ' so the names stay accurate only while the .rpt keeps that section order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2: the group header comes after the first two sections, and its footer is at
            ' index 4 with Section3 between them at index 3.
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
            ' Nothing is cached; each read indexes ReportDefinition.Sections again rather than
            ' using a stored reference.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section4 at index 5 comes right after the group footer, so it follows the grouped
            ' part of the layout.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The highest section index used is 6, so the layout needs at least seven sections for
            ' this getter to stay within range.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
#End Region
    
#Region "Parameter Fields"
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_nama_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters, like sections, are picked by index in DataDefinition.ParameterFields
            ' rather than by name, so this accessor returns the first parameter whatever it is
            ' called in the report.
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
            ' Trace: reading Parameter_kota_perusahaan evaluates ParameterFields(2), the third
            ' field, because the collection is zero-based.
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
            ' The eleven accessors cover indices 0 to 10 in order, with no index skipped or
            ' reused.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_kode_pos_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_telepon_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Reordering, inserting or deleting a parameter in the .rpt at or before index 6
            ' changes which field this accessor and every later one returns, while the property
            ' names here stay the same.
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
            ' Index 8, so this accessor depends on the eight parameters before it staying in
            ' place.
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
            ' Last typed accessor; the report must define at least eleven parameters or index 10
            ' lies past the end of the collection.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

#End Region
    
End Class

''' <summary>
'''     A class that provides a strongly typed report source using report ''I_Sekai_Domestik_Report''.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedI_Sekai_Domestik_Report
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
#Region "Constructor"
    ''' <summary>
    ''' Component constructor with nothing to set up; the wrapper's behaviour is fixed by the
    ''' property getters and the two functions below.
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
            ' Reports cacheable for every instance; a subclass can override this Overridable
            ' property, but setting it on an instance changes nothing.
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
            ' Likewise fixed at false, with an ignored setter.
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
            ' Delegates to the library default rather than storing a TimeSpan, so the timeout
            ' cannot be changed per instance.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
#End Region
    
#Region "Methods"
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report object is created per call; nothing here reuses an earlier one.
        Dim rptDoc As I_Sekai_Domestik_Report = New I_Sekai_Domestik_Report
        ' Passing Site along keeps the new report under the same site as this component, or leaves
        ' it Nothing when the component is unsited.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request, and the request argument is not consulted.
        Dim key As String = Nothing
        Return key
    End Function
#End Region
    
End Class
