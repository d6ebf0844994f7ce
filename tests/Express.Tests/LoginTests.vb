' The start: the login, the remembered login, the connection and the rights tabs, through
' Login_class, Database_class and Main_Otorisasi_class as Login_form and Main_form join them.
<Collection("Database")>
Public Class LoginTests
    ''' <summary>
    ''' Runs SQL directly over the remote connection and requires "SUKSES", so a fixture row can be
    ''' written without the operation classes.
    ''' </summary>
    Private Sub Pengguna(ByVal sql As String)
        Dim ret As String = ""
        lib_data_remote.GetExecute(sql, ret)
        Assert.Equal("SUKSES", ret)
    End Sub

    <Fact>
    Public Sub Login_administrator_mengisi_sesi_dan_kedua_menu()
        Dim lib_login As New Login_class
        ' A successful login fills the session globals: user id, group id and company name, the
        ' last compared with the trimmed profile name.
        Assert.True(lib_login.login("ADMIN", "admin"))
        Assert.Equal("ADMIN", var_user_id)
        Assert.Equal("ADMIN", var_user_group_id)
        Dim tbl As New DataTable
        Dim lib_profil As New Profil_class
        lib_profil.get_profile(tbl)
        Assert.Equal(Trim(tbl.Rows(0).Item("nama")), var_company_nama)
        Dim sistem As New ToolStripMenuItem, ekspedisi As New ToolStripMenuItem
        Dim lib_otorisasi As New Main_Otorisasi_class
        lib_otorisasi.get_otorisasi_tab("EXP.01", sistem)
        lib_otorisasi.get_otorisasi_tab("EXP.02", ekspedisi)
        Assert.True(sistem.Available And ekspedisi.Available)
    End Sub

    <Fact>
    Public Sub Login_ditolak_untuk_password_salah_pengguna_kosong_dan_pengguna_pasif()
        Pengguna("DELETE FROM tb_sys_usr WHERE id = 'TST.PASIF'")
        Pengguna("INSERT INTO tb_sys_usr VALUES ('TST.PASIF', 'Tes Pasif', 'rahasia', 'ADMIN', 'N', 'ADMIN', NOW(), 'ADMIN', NOW())")
        Try
            Dim lib_login As New Login_class
            Assert.False(lib_login.login("ADMIN", "salah"))
            ' Only the exact password: not in another case, nor with a space after it.
            Assert.False(lib_login.login("ADMIN", "Admin"))
            Assert.False(lib_login.login("ADMIN", "admin "))
            Assert.False(lib_login.login("", ""))
            Assert.False(lib_login.login("TST.PASIF", "rahasia"))
            ' The refused logins must leave var_user_id as it was before the test.
            Assert.Equal("ADMIN", var_user_id)
        Finally
            Pengguna("DELETE FROM tb_sys_usr WHERE id = 'TST.PASIF'")
        End Try
    End Sub

    <Fact>
    Public Sub Remember_disimpan_juga_tanpa_baris_sebelumnya()
        Dim lib_login As New Login_class
        Dim asal As New DataTable
        lib_login.get_remember(asal)
        ' Empties the local remember table so that the first set_remember runs with no earlier
        ' row; the second call must not add a second row.
        lib_data_local.GetExecute("DELETE FROM tb_sys_rem", lib_login.ret_hasil)
        Try
            lib_login.set_remember("ADMIN", "admin", "Y")
            lib_login.set_remember("ADMIN", "admin", "Y")
            Dim tbl As New DataTable
            lib_login.get_remember(tbl)
            Assert.Equal(1, tbl.Rows.Count)
            Assert.Equal({"ADMIN", "admin", "Y"}, tbl.Rows(0).ItemArray)
        Finally
            lib_data_local.GetExecute("DELETE FROM tb_sys_rem", lib_login.ret_hasil)
            ' Puts back the remember row read before the test, if there was one.
            If asal.Rows.Count > 0 Then lib_login.set_remember(asal.Rows(0).Item(0), asal.Rows(0).Item(1), asal.Rows(0).Item(2))
        End Try
    End Sub

    <Fact>
    Public Sub Koneksi_yang_disimpan_dipakai_pada_login_berikutnya()
        Dim lib_database As New Database_class
        Dim lib_login As New Login_class
        Dim asal As New DataTable
        lib_database.get_data(asal)
        Try
            ' Stores a wrong password for the connection, and set_connection rebuilds the
            ' connection from it, so the next login cannot reach the database.
            lib_database.set_data("localhost", var_database_database, var_database_user_id, "salah")
            Assert.Equal("SUKSES", lib_database.ret_hasil)
            lib_login.set_connection()
            Assert.False(lib_login.login("ADMIN", "admin"))
        Finally
            ' Restores the saved settings and rebuilds the connection again; the assertion after
            ' the Finally confirms that the restored connection logs in.
            With asal.Rows(0)
                lib_database.set_data(.Item("server"), .Item("database"), .Item("user_id"), .Item("password"))
            End With
            lib_login.set_connection()
        End Try
        Assert.True(lib_login.login("ADMIN", "admin"))
    End Sub
End Class
