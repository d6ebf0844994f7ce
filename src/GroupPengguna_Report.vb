Option Strict Off
Option Explicit On

''' <summary>
''' Typed wrapper over the layout embedded as Express.GroupPengguna_Report.rpt.
''' </summary>
Public Class GroupPengguna_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter is empty, so the name stays fixed whatever a caller assigns.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' This is the bare layout file name; FullResourceName adds the "Express." namespace
            ' prefix.
            Return "GroupPengguna_Report.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True; as with the other properties, assigned values are dropped.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Has to match the full name of the embedded resource, namespace included.
            Return "Express.GroupPengguna_Report.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class
