' Wraps the embedded Label_Report.rpt as a typed ReportClass subclass, and CachedLabel_Report
' creates instances of it. The resource properties name the embedded definition, and the accessors
' read that definition by position. Eleven section accessors cover ReportDefinition.Sections 0
' through 10, and eleven parameter accessors cover DataDefinition.ParameterFields 0 through 10.
' The section layout assumed here matches Amplop_Report index for index, and any change to the
' order of sections or parameters in the .rpt must be mirrored in these indexes.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' Shares its parameter names and positions with A_TAS_Report and Amplop_Report, so code that fills
''' parameters by index works for all three.
''' </summary>
Public Class Label_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Adds no setup of its own; everything comes from ReportClass and the resource properties
    ''' below.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter ignores its value, so the report file name cannot be changed at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Set(ByVal value As String)
            ' Do nothing
        End Set
        Get
            Return "Label_Report.rpt"
        End Get
    End Property
    ''' <summary>
    ''' Always True; assignments are dropped, so the base-class flag cannot be turned off per
    ''' instance.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Must equal the manifest name of the embedded .rpt, including the 'Express.' prefix; renaming
    ''' the file or changing its namespace prefix needs the same change here.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Set(ByVal value As String)
            ' do nothing
        End Set
        Get
            Return "Express.Label_Report.rpt"
        End Get
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, so the designer neither shows
    ''' nor writes the section into code; the same pair marks every accessor in this class.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 is the first section in layout order; adding or removing a section in the
            ' .rpt shifts all later indexes, so these accessors would then return neighbouring
            ' sections.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection5 sits at index 3, before GroupHeaderSection2 at index 4, so the
            ' numbers in the header names do not give their positions.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Indexes 2 through 6 hold the five group headers, ending here just before Section3 at
            ' index 7.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The single group footer sits at index 8, followed by Section4 and Section5.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 10 is the highest section index used, so the report needs at least eleven
            ' sections for this accessor to work.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_nama_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            ' Each parameter is fetched by position; for example, if the .rpt listed the first two
            ' parameters the other way round, this property would return the field now reached
            ' through Parameter_alamat_perusahaan.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_alamat_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_kota_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_provinsi_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_negara_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_kode_pos_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_telepon_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_fax_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_e_mail_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_website_perusahaan() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Parameter_origin_code() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 10 is the last parameter with an accessor; a parameter added after it has to
            ' be read from DataDefinition.ParameterFields directly.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
End Class
