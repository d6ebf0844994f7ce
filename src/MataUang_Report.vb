' Typed Crystal Reports class for the report held as the embedded resource MataUang_Report.rpt. It
' gives the engine that resource's name and exposes the report's sections and parameter fields as
' properties. Each of those properties is tied to a fixed position in the report definition.
Option Strict Off
Option Explicit On

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

Public Class MataUang_Report
	Inherits ReportClass

	Public Sub New()
	End Sub

	''' <summary>
	''' The setters of this and the other overridden properties are empty, so only the getter values
	''' take effect.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "MataUang_Report.rpt"
		End Get

		Set(ByVal value As String)
		End Set
	End Property

	Public Overrides Property NewGenerator() As Boolean
		Get
			Return True
		End Get

		Set(ByVal value As Boolean)
		End Set
	End Property

	''' <summary>
	''' The engine locates the embedded .rpt by this qualified name, so it must match the namespace
	''' and file name under which the resource is embedded.
	''' </summary>
	Public Overrides Property FullResourceName() As String
		Get
			Return "Express.MataUang_Report.rpt"
		End Get

		Set(ByVal value As String)
		End Set
	End Property

	''' <summary>
	''' Each section property returns a section by index, 0 through 6 in order. If sections are
	''' added, removed or reordered in the .rpt, these indexes must be updated, or the properties
	''' will return the wrong section.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section1() As Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property PageHeaderSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section2() As Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section3() As Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property DetailSection1() As Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section4() As Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section5() As Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property

	''' <summary>
	''' Parameter fields are also read by position, Perusahaan at 0 and PrintBy at 1, so callers
	''' that set them depend on that order in the report.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Parameter_Perusahaan() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Parameter_PrintBy() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(1)
		End Get
	End Property
End Class
