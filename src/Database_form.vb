''' <summary>
''' Lets the user view and edit the stored database connection settings. On load, the first row from
''' Database_class fills the four text boxes. Saving writes them back and sets DialogResult to OK
''' only when the save reports "SUKSES".
''' </summary>
Public Class Database_form
    Private lib_database As New Database_class

    Private Sub Database_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tbl As New DataTable
        lib_database.get_data(tbl)
        ' With no stored row, the boxes keep their designer values.
        If tbl.Rows.Count > 0 Then
            txtServer.Text = Trim(tbl.Rows(0).Item("server"))
            txtDatabase.Text = Trim(tbl.Rows(0).Item("database"))
            txtUserId.Text = Trim(tbl.Rows(0).Item("user_id"))
            txtPassword.Text = Trim(tbl.Rows(0).Item("password"))
        End If
    End Sub

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        lib_database.set_data(txtServer.Text, txtDatabase.Text, txtUserId.Text, txtPassword.Text)
        ' On any other result the dialog stays open with the error text shown, so the caller's
        ' ShowDialog does not return OK.
        If lib_database.ret_hasil <> "SUKSES" Then
            MsgBox("Error : Simpan gagal." & vbCrLf & lib_database.ret_hasil, MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
