Public Class GroupPengguna_Dialog_form
    ''' <summary>
    ''' The report chosen: "" when closed without printing, "1" the group list, "2" the rights of
    ''' the filtered groups, "3" the rights of the selected group.
    ''' </summary>
    Public ret_hasil As String = ""

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click
        If optGroup.Checked Then
            ret_hasil = "1"
        ElseIf optOtorisasi.Checked Then
            ret_hasil = "2"
        Else
            ret_hasil = "3"
        End If
        Me.Close()
    End Sub

    Private Sub btnTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutup.Click
        Me.Close()
    End Sub
End Class
