''' <summary>
''' The login screen. Loading connects to the server and fills the user combo. Login turns the
''' chosen name into an id, checks it with Login_class, stores the login on success and returns OK.
''' A saved connection dialog reloads everything with the new settings.
''' </summary>
Public Class Login_form
    Private lib_login As New Login_class
    Private lib_pengguna As New Pengguna_Browser_class

    Private Sub Login_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadPengguna()
    End Sub

    ''' <summary>
    ''' Connects with the settings of ActConfig.db and lists the active users. When remember is
    ''' "Y", the stored user and password are filled in.
    ''' </summary>
    Private Sub LoadPengguna()
        lib_login.set_connection()
        Dim tbl As New DataTable
        Dim nama As String = ""
        lib_login.get_remember(tbl)
        txtPassword.Text = ""
        ' AndAlso keeps row 0 from being read when the table is empty.
        If tbl.Rows.Count > 0 AndAlso lib_reform.SetYNToBoolean(tbl.Rows(0).Item("remember")) Then
            nama = lib_pengguna.get_nama_pengguna(Trim(tbl.Rows(0).Item("id")))
            txtPassword.Text = Trim(tbl.Rows(0).Item("password"))
        End If
        ' nama stays "" when nothing is remembered, so no user is preselected by name.
        lib_pengguna.get_combo(cboPengguna, "", "", nama)
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        If cboPengguna.Text = "" Then
            MsgBox("Pengguna harus diisi.", MsgBoxStyle.Critical, Text)
            Exit Sub
        End If
        ' The combo holds names; the id used for the check comes from Pengguna_Browser_class.
        Dim id As String = lib_pengguna.get_id_pengguna(cboPengguna.Text)
        If Not lib_login.login(id, txtPassword.Text) Then
            MsgBox("Pengguna atau password salah.", MsgBoxStyle.Critical, Text)
            Exit Sub
        End If
        ' The stored login is kept current; the remember flag stays as Pengaturan set it.
        Dim tbl As New DataTable
        lib_login.get_remember(tbl)
        ' When no stored row exists yet, the remember flag is written as "N".
        lib_login.set_remember(id, txtPassword.Text, If(tbl.Rows.Count > 0, Trim(tbl.Rows(0).Item("remember")), "N"))
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCari.Click
        Dim f As New Pengguna_Browser_form
        f.ShowDialog()
        If f.ret_nama <> "" Then cboPengguna.Text = f.ret_nama
    End Sub

    Private Sub btnKoneksi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKoneksi.Click
        Dim f As New Database_form
        ' Reloads only on OK, since LoadPengguna reconnects with the saved settings.
        If f.ShowDialog() = DialogResult.OK Then LoadPengguna()
    End Sub
End Class
