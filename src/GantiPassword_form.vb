''' <summary>
''' Lets the logged-in user change their own password: loading shows the user name and clears both
''' fields, activation focuses the password box, and saving validates the two entries, then passes
''' var_user_id and the new password to GantiPassword_class. Success is judged by ret_hasil being
''' "SUKSES", which closes the form.
''' </summary>
Public Class GantiPassword_form
    Dim obj_err As New ErrorProvider
    Dim lib_password As New GantiPassword_class

    Private Sub ChangePassword_form_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtPassword.Focus()
    End Sub

    Private Sub ResetPassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPengguna.Text = var_user_nama
        txtPassword.Text = ""
        txtKonfirmasiPassword.Text = ""
    End Sub

    Private Sub btnKeluar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeluar.Click
        Me.Close()
    End Sub

    Private Function CekError() As Boolean
        ' Returns True when input is invalid; old error marks are cleared first so a corrected
        ' entry loses its icon.
        CekError = False
        obj_err.Clear()

        If txtPassword.Text = "" Or txtKonfirmasiPassword.Text = "" Or txtPassword.Text <> txtKonfirmasiPassword.Text Then
            obj_err.SetError(txtPassword, "Password tidak dapat divalidasi.")
            obj_err.SetError(txtKonfirmasiPassword, "Password tidak dapat divalidasi.")
            CekError = True
        End If
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If CekError() = False Then
            ' The untrimmed text is compared with the confirmation, but set_password trims it, so
            ' "abc " is stored as "abc".
            lib_password.set_password(var_user_id, txtPassword.Text)
            If lib_password.ret_hasil = "SUKSES" Then
                MsgBox("Password berhasil diubah.", vbInformation, My.Application.Info.ProductName)
                Me.Close()
            Else
                MsgBox("Gagal mengubah password.", vbCritical, var_software_nama)
            End If
        Else
            MsgBox("Mohon periksa kembali masukan anda.", vbCritical, Me.Text)
        End If
    End Sub
End Class
