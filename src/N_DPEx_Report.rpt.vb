' Binds the N_DPEx_Report report to code and wraps it for report caching. N_DPEx_Report names the
' embedded .rpt resource and exposes its sections and eleven parameter fields as typed properties,
' each looked up by position. CachedN_DPEx_Report creates a new N_DPEx_Report on every
' CreateReport call and answers the ICachedReport settings with fixed values. Because every
' accessor indexes by position, the order of sections and parameters inside the .rpt file must
' stay in step with these properties.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel



Public Class N_DPEx_Report
    Inherits ReportClass

''' <summary>
''' Short name of the report resource. The setter discards assignments, so the value is fixed.
''' </summary>
Public Overrides Property ResourceName() As String
    Get
        Return "N_DPEx_Report.rpt"
    End Get
    Set(ByVal value As String)
        ' Do nothing
    End Set
End Property

''' <summary>
''' Always answers true, and assignments are ignored.
''' </summary>
Public Overrides Property NewGenerator() As Boolean
	Get
		Return true
	End Get
	Set
	' Do nothing
	End Set
End Property

''' <summary>
''' Namespace-qualified name of the embedded resource. It must match the resource name the report
''' file is embedded under, so renaming the file or the root namespace means changing this string
''' too.
''' </summary>
Public Overrides Property FullResourceName() As String
  Get
    Return "Express.N_DPEx_Report.rpt"
  End Get
  Set(ByVal value As String)
    ' Do nothing
  End Set
End Property

Public Sub New()
  MyBase.New
End Sub

''' <summary>
''' Section accessors map to ReportDefinition.Sections by zero-based position. Section1 is index 0
''' and Section5 is index 6, with the group header at 2 and the group footer at 4. Adding, removing
''' or reordering a section in the report shifts these indices, and each property would then return
''' a different section.
''' </summary>
<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(0)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(1)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(2)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(3)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(4)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(5)
End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
Get
  Return Me.ReportDefinition.Sections(6)
End Get
End Property


''' <summary>
''' Parameter accessors index DataDefinition.ParameterFields from 0 (nama_perusahaan) to 10
''' (origin_code). If the report's parameter order changes, a value set through one of these
''' properties lands in a different parameter.
''' </summary>
<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_nama_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(0)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_alamat_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(1)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_kota_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(2)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_provinsi_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(3)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_negara_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(4)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_kode_pos_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(5)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_telepon_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(6)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_fax_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(7)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_e_mail_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(8)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_website_perusahaan() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(9)
    End Get
End Property

<Browsable(False),  _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
Public ReadOnly Property Parameter_origin_code() As CrystalDecisions.Shared.IParameterField
    Get
        Return Me.DataDefinition.ParameterFields(10)
    End Get
End Property

End Class

''' <summary>
''' Cache wrapper for N_DPEx_Report with the same fixed settings as CachedM_CityLink_Report:
''' cacheable, database logon info not shared, and the default timeout.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedN_DPEx_Report
    Inherits Component
    Implements ICachedReport

  ''' <summary>
  ''' Builds a fresh report on each call and passes along this component's Site, so the report sits
  ''' in the same container as the wrapper.
  ''' </summary>
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As N_DPEx_Report = New N_DPEx_Report
    rpt.Site = Me.Site
    Return rpt
  End Function

  ''' <summary>
  ''' Fixed at true, and assignments are discarded.
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(Value As Boolean)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Fixed at false, and assignments are discarded.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(Value As Boolean)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Uses CachedReportConstants.DEFAULT_TIMEOUT, and assigning a different TimeSpan has no effect.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(Value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Returns Nothing for every request, so the request argument is unused.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key as string = Nothing
    Return key
  End Function
End Class
