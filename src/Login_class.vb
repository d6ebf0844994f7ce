''' <summary>
''' Handles connecting and logging in. set_connection has to run before any remote query so that
''' lib_data_remote points at the configured server. login then checks the user and fills the global
''' session values. get_remember and set_remember keep the last login in the local store at
''' var_path_config. ret_hasil holds the result text of the most recent query.
''' </summary>
Public Class Login_class
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Reads the connection from ActConfig.db into var_database_* and hands it to lib_data_remote.
    ''' </summary>
    Public Sub set_connection()
        Dim tbl As New DataTable
        Dim lib_database As New Database_class
        lib_database.get_data(tbl)
        ' The read's result is copied before the row check, so a caller sees it even when no row
        ' came back.
        ret_hasil = lib_database.ret_hasil
        ' With no stored row, the var_database_* values and the lib_data_remote connection keep
        ' whatever they held before.
        If tbl.Rows.Count = 0 Then Exit Sub
        var_database_server = Trim(tbl.Rows(0).Item("server"))
        var_database_database = Trim(tbl.Rows(0).Item("database"))
        var_database_user_id = Trim(tbl.Rows(0).Item("user_id"))
        var_database_password = Trim(tbl.Rows(0).Item("password"))
        lib_data_remote.Server = var_database_server
        lib_data_remote.Database = var_database_database
        lib_data_remote.UserID = var_database_user_id
        lib_data_remote.Password = var_database_password
    End Sub

    ''' <summary>
    ''' Checks the user against tb_sys_usr; on a match sets the session values that every screen
    ''' reads: the user and group, the company, the printer and the origin code.
    ''' </summary>
    Public Function login(ByVal id As String, ByVal password As String) As Boolean
        Dim tbl As New DataTable
        get_login(tbl, id, password)
        ' A wrong id, a wrong password and an inactive user all give no row, so all three return
        ' False alike.
        If tbl.Rows.Count = 0 Then Return False
        var_user_id = Trim(tbl.Rows(0).Item("id"))
        var_user_nama = Trim(tbl.Rows(0).Item("nama"))
        var_user_group_id = Trim(tbl.Rows(0).Item("id_group"))
        ' nama_group is NULL when the LEFT JOIN finds no group. ToString turns DBNull into "", so
        ' the user still logs in with an empty group name.
        var_user_group_nama = Trim(tbl.Rows(0).Item("nama_group").ToString())

        Dim tbl_profile As New DataTable
        Dim lib_profile As New Profil_class
        lib_profile.get_profile(tbl_profile)
        ' Profile, printer and origin values are set only when their rows exist; otherwise they
        ' keep earlier values, and login still returns True.
        If tbl_profile.Rows.Count > 0 Then
            With tbl_profile.Rows(0)
                var_company_id = Trim(.Item("id"))
                var_company_nama = Trim(.Item("nama"))
                var_company_address = Trim(.Item("alamat"))
                var_company_kota = Trim(.Item("kota"))
                var_company_provinsi = Trim(.Item("provinsi"))
                var_company_negara = Trim(.Item("negara"))
                var_company_kode_pos = Trim(.Item("kode_pos"))
                var_company_telepon = Trim(.Item("telepon"))
                var_company_fax = Trim(.Item("fax"))
                var_company_e_mail = Trim(.Item("e_mail"))
                var_company_website = Trim(.Item("website"))
            End With
        End If

        Dim tbl_printer As New DataTable
        Dim lib_printer As New Printer_class
        lib_printer.get_print_setup(tbl_printer)
        If tbl_printer.Rows.Count > 0 Then
            var_printer = Trim(tbl_printer.Rows(0).Item("printer"))
            var_printer_paper = Trim(tbl_printer.Rows(0).Item("paper"))
        End If

        Dim tbl_setup As New DataTable
        Dim lib_pengaturan As New Pengaturan_class
        lib_pengaturan.get_data(tbl_setup)
        If tbl_setup.Rows.Count > 0 Then var_origin_code = Trim(tbl_setup.Rows(0).Item("origin_code"))
        Return True
    End Function

    ''' <summary>
    ''' The active user with this id and password, with the name of its group; no row when they
    ''' don't match.
    ''' </summary>
    Public Sub get_login(ByRef tbl_user As DataTable, ByVal id As String, ByVal password As String)
        lib_data_remote.GetExecute("SELECT A.id, A.nama, A.id_group, B.nama AS nama_group " & _
                                   "FROM tb_sys_usr A LEFT JOIN tb_sys_usr_grp B ON A.id_group = B.id " & _
                                   "WHERE A.id = @p0 AND BINARY A.password = @p1 AND A.active = 'Y'", {id, password}, ret_hasil, tbl_user)
    End Sub

    ' The remembered login is one row of tb_sys_rem in the local store.
    Public Sub get_remember(ByRef tbl_remember As DataTable)
        ' Location is set before each local query so that it targets the config store.
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("SELECT id, password, remember FROM tb_sys_rem", ret_hasil, tbl_remember)
    End Sub

    Public Sub set_remember(ByVal id As String, ByVal password As String, ByVal remember As String)
        lib_data_local.Location = var_path_config
        ' The table is emptied first, so it holds only the latest login. ret_hasil ends up with
        ' the INSERT's result, overwriting the DELETE's.
        lib_data_local.GetExecute("DELETE FROM tb_sys_rem", ret_hasil)
        lib_data_local.GetExecute("INSERT INTO tb_sys_rem (id, password, remember) VALUES (@p0, @p1, @p2)", {id, password, remember}, ret_hasil)
    End Sub
End Class
