''' <summary>
''' Settings form for the remember-login flag and the origin code. On load it reads the remembered
''' login row, keeps its trimmed id and password in private fields, and shows origin_code from the
''' first settings row, skipping either step when its table is empty. Saving writes the flag back
''' with those stored credentials, then writes the origin code and closes. Closing without saving
''' writes nothing.
''' </summary>
Public Class Pengaturan_form

    Private user_id As String = ""
    Private password As String = ""
    Dim lib_login As New Login_class
    Dim lib_preferences As New Pengaturan_class

    Private Sub Preferences_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim tbl As New DataTable
        lib_login.get_remember(tbl)
        If tbl.Rows.Count > 0 Then
            chkRemember.Checked = lib_reform.SetYNToBoolean(tbl.Rows(0).Item("remember"))
            user_id = Trim(tbl.Rows(0).Item("id"))
            password = Trim(tbl.Rows(0).Item("password"))
        End If
        Dim tbl_data As New DataTable
        lib_preferences.get_data(tbl_data)
        If tbl_data.Rows.Count > 0 Then

            txtOriginCode.Text = Trim(Trim(tbl_data.Rows(0).Item("origin_code")))

        End If
    End Sub

    Private Sub btnTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutup.Click
        Me.Close()
    End Sub


    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click

        lib_login.set_remember(user_id, password, lib_reform.SetBooleanToYN(chkRemember.Checked))
        lib_preferences.set_data(txtOriginCode.Text)
        Me.Close()
    End Sub

End Class
