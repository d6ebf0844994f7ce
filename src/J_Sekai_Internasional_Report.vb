''' <summary>
'''     J_Sekai_Internasional_Report.
''' </summary>
''' <remarks>
''' </remarks>
Public Class J_Sekai_Internasional_Report
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
#Region "Constructor"
    ''' <summary>
    ''' Only runs the base constructor; which report this class loads is determined by
    ''' FullResourceName below, not by any constructor argument.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#End Region
    
#Region "Overrides"
    Public Overrides Property ResourceName() As String
        Get
            ' Unqualified file name; FullResourceName is this string with "Express." prepended.
            Return "J_Sekai_Internasional_Report.rpt"
        End Get
        Set
            '''''Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Fixed true; any assigned value is dropped.
            Return true
        End Get
        Set
            '''do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' The base class finds the embedded report definition by this name, so it must match
            ' how the .rpt file is embedded; editing ResourceName alone leaves the two names out
            ' of step.
            Return "Express.J_Sekai_Internasional_Report.rpt"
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
            ' All seven section getters index ReportDefinition.Sections by position, 0 to 6 in the
            ' order declared, so they depend on the .rpt keeping its sections in that order; a
            ' section inserted early shifts every later accessor.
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
            ' The group header at index 2 and the group footer at index 4 bracket Section3 at
            ' index 3.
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
            ' Each call re-reads the collection; no Section reference is stored in the class.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section4 at index 5 is the first section after the group footer.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 6 is the last section accessed, so a report with fewer than seven sections
            ' puts this getter out of range.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
#End Region
    
#Region "Parameter Fields"
    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_nama_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters are positional too: this is index 0 in DataDefinition.ParameterFields,
            ' not a lookup by the name nama_perusahaan, so the property name describes the
            ' expected field but does not enforce it.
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
            ' Trace: Parameter_kota_perusahaan reads ParameterFields(2), the third parameter in
            ' the report's definition order.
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
            ' Indices climb by one per accessor from 0 to 10, so inserting a parameter into the
            ' report at position 3 would make this getter and all later ones return the field
            ' their predecessor used to return.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_kode_pos_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Index 5, the sixth field; if this index is out of range, the report defines fewer
            ' than six parameters.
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
            ' Reads index 8, after the fax field at 7 and before the website field at 9.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_website_perusahaan() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Index 9, one before the last accessor; with exactly ten parameters in the report
            ' this getter still works while Parameter_origin_code does not.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_origin_code() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' Highest parameter index read; the report needs at least eleven parameters, and any
            ' beyond the eleventh can only be reached through DataDefinition.ParameterFields
            ' directly.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property
#End Region
    
End Class
