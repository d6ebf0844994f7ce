Public Class Login_class
    Public ret_hasil As String = ""

    ''' <summary>
    ''' The active user with this id and password, with the name of its group; no row when they
    ''' don't match.
    ''' </summary>
    Public Sub get_login(ByRef tbl_user As DataTable, ByVal id As String, ByVal password As String)
        lib_data_remote.GetExecute("SELECT A.id, A.nama, A.id_group, B.nama AS nama_group " & _
                                   "FROM tb_sys_usr A LEFT JOIN tb_sys_usr_grp B ON A.id_group = B.id " & _
                                   "WHERE A.id = @p0 AND A.password = @p1 AND A.active = 'Y'", {id, password}, ret_hasil, tbl_user)
    End Sub

    ' The remembered login is one row of tb_sys_rem in the local store.
    Public Sub get_remember(ByRef tbl_remember As DataTable)
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("SELECT id, password, remember FROM tb_sys_rem", ret_hasil, tbl_remember)
    End Sub

    Public Sub set_remember(ByVal id As String, ByVal password As String, ByVal remember As String)
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("DELETE FROM tb_sys_rem", ret_hasil)
        lib_data_local.GetExecute("INSERT INTO tb_sys_rem (id, password, remember) VALUES (@p0, @p1, @p2)", {id, password, remember}, ret_hasil)
    End Sub
End Class
