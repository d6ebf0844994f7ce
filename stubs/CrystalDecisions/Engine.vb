' Plain stand-in for the report engine (not rebuilt; no .rpt layout exists): a report renders as
' plain text of its name, printer, paper, parameters and data rows. The viewer shows that text and
' PrintToPrinter writes it to a file in the print folder: EXPRESS_PRINT_DIR, else the temp folder.
Imports System.ComponentModel
Imports System.Text
Imports CrystalDecisions.[Shared]

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
    End Class

    Public Class Sections
        Private ReadOnly items As New Dictionary(Of Integer, Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If Not items.ContainsKey(index) Then items(index) = New Section()
                Return items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    Public Class ParameterField
        Implements IParameterField
    End Class

    Public Class ParameterFields
        Private ReadOnly items As New Dictionary(Of Integer, IParameterField)

        Default Public ReadOnly Property Item(ByVal index As Integer) As IParameterField
            Get
                If Not items.ContainsKey(index) Then items(index) = New ParameterField()
                Return items(index)
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFields()
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
        Public Property PaperOrientation As PaperOrientation
        Public Property PaperSize As PaperSize
    End Class

    Public Class ReportDocument
        Inherits Component

        Private data As DataTable
        Private ReadOnly parameters As New SortedDictionary(Of Integer, Object)

        Public ReadOnly Property ReportDefinition As New ReportDefinition()
        Public ReadOnly Property DataDefinition As New DataDefinition()
        Public ReadOnly Property PrintOptions As New PrintOptions()

        Public Sub SetDataSource(ByVal table As DataTable)
            data = table
        End Sub

        ''' <summary>
        ''' Does nothing here, while the library's Refresh reloads the report's data.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        ' Releases the data and parameters; the report is not used again after this.
        Public Sub Close()
            data = Nothing
            parameters.Clear()
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal value As Object)
            parameters(index) = value
        End Sub

        Friend Function Render() As String
            Dim text As New StringBuilder()
            text.AppendLine(Me.GetType().Name)
            text.AppendLine("Printer: " & PrintOptions.PrinterName)
            text.AppendLine("Paper: " & CInt(PrintOptions.PaperSize) & " " & PrintOptions.PaperOrientation.ToString())
            Dim last As Integer = If(parameters.Count = 0, -1, parameters.Keys.Max())
            For i As Integer = 0 To last
                Dim value As Object = Nothing
                parameters.TryGetValue(i, value)
                text.AppendLine("Parameter " & i & ": " & If(value Is Nothing OrElse IsDBNull(value), "", value.ToString()))
            Next
            If data IsNot Nothing Then
                For Each row As DataRow In data.Rows
                    Dim fields As New List(Of String)
                    For Each column As DataColumn In data.Columns
                        fields.Add(column.ColumnName & "=" & row(column).ToString())
                    Next
                    text.AppendLine(String.Join(" | ", fields))
                Next
            End If
            Return text.ToString()
        End Function

        ''' <summary>
        ''' collated, startPage and endPage are ignored, and every copy holds the whole text, unlike
        ''' the library, which prints only the given page range.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal copies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
            Dim folder As String = Environment.GetEnvironmentVariable("EXPRESS_PRINT_DIR")
            If String.IsNullOrEmpty(folder) Then folder = IO.Path.GetTempPath()
            IO.Directory.CreateDirectory(folder)
            Dim name As String = IO.Path.Combine(folder, Me.GetType().Name & "_" & Now.ToString("yyyyMMdd_HHmmss_fff"))
            For copy As Integer = 1 To copies
                IO.File.WriteAllText(name & "_" & copy & ".txt", Render())
            Next
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    ' Shows the report's text.
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly view As New System.Windows.Forms.TextBox()
        Private source As Object

        Public Sub New()
            view.Multiline = True
            view.ReadOnly = True
            view.ScrollBars = System.Windows.Forms.ScrollBars.Both
            view.WordWrap = False
            view.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(view)
        End Sub

        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' These only store their values; unlike the library viewer, the group tree, selection
        ''' formulas and close button change nothing on screen.
        ''' </summary>
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ViewTimeSelectionFormula As String

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                view.Text = If(TypeOf value Is CrystalDecisions.CrystalReports.Engine.ReportDocument, CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).Render().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf), "")
            End Set
        End Property

        ''' <summary>
        ''' Ignores the factor, unlike the library viewer, which zooms the shown report.
        ''' </summary>
        Public Sub Zoom(ByVal factor As Integer)
        End Sub
    End Class
End Namespace
