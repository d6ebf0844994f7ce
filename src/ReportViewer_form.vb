''' <summary>
''' Calls Zoom(1) on the Crystal Reports viewer when the form loads and on every resize.
''' </summary>
Public Class ReportViewer_form

    Private Sub Report_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Report_form_Resize(sender, e)
    End Sub

    Private Sub Report_form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CrystalReportViewer1.Zoom(1)
    End Sub
End Class
