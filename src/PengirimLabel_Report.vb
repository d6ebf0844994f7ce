' Typed wrapper around a Crystal Reports document. It names the embedded .rpt resource that holds
' the layout and gives named accessors to the report's sections and parameter fields. Each
' accessor reads ReportDefinition.Sections or DataDefinition.ParameterFields at a fixed position.
' The names therefore stay correct only while the .rpt keeps the same order of sections and
' parameters. The property setters ignore assigned values, so the resource settings are fixed by
' their getters.
Imports System.ComponentModel

'''<summary>
'''Summary description for PengirimLabel_Report.
'''</summary>
Public Class PengirimLabel_Report
Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is the short resource name of the report definition, and it stays
    ''' "PengirimLabel_Report.rpt" whatever is assigned.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PengirimLabel_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns True no matter what is assigned, because the setter does nothing.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' This is the namespace-qualified manifest name, with the Express prefix, and it has to match
    ''' the name under which the .rpt is embedded in the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Express.PengirimLabel_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Section Report Objects"

	''' <summary>
	''' Browsable(False) hides these accessors from the property grid, and
	''' DesignerSerializationVisibility.Hidden stops the designer from writing code for them. Each
	''' getter reads the live ReportDefinition by position, so Section1 is whatever section comes
	''' first in the .rpt.
	''' </summary>
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

	''' <summary>
	''' The names do not follow index order: DetailSection3 is position 3, ahead of DetailSection1
	''' at 4 and DetailSection2 at 5. Pick a detail section by its index, not by the number in its
	''' name.
	''' </summary>
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

	''' <summary>
	''' Section4 and Section5 take the last two positions, 6 and 7, of the eight sections this class
	''' addresses.
	''' </summary>
	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

	<Browsable(False), _
	 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

#End Region

''' <summary>
''' Parameter accessors map to DataDefinition.ParameterFields by position, starting at 0 here. The
''' property name repeats the parameter's name, but only the index decides which field is returned,
''' so adding or reordering parameters in the .rpt shifts every accessor after that point.
''' </summary>
<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_nama_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(0)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_alamat_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(1)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_kota_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(2)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_provinsi_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(3)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_negara_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(4)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_kode_pos_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(5)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_telepon_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(6)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_fax_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(7)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_e_mail_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(8)
End Get
End Property


<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_website_perusahaan() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(9)
End Get
End Property


''' <summary>
''' This is the highest index used, 10, so the class expects the .rpt to define at least eleven
''' parameter fields in this order.
''' </summary>
<Browsable(False), _
 DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Parameter_origin_code() As CrystalDecisions.Shared.IParameterField
Get
    Return Me.DataDefinition.ParameterFields(10)
End Get
End Property

End Class
