Imports ActDatabase
''' <summary>
''' Builds SQL text for listing, adding, changing and deleting rows of tb_sys_usr, and passes each
''' statement to lib_data_remote.GetExecute together with the shared ret_hasil field. get_data fills
''' the caller's DataTable with users joined to their group name, filtered by LIKE patterns.
''' set_data picks insert, update or delete from an operation word. Every text value goes through
''' sql_escape before it is placed inside quotes.
''' </summary>
Public Class UserManagement_Operation_class
    'Deklarasi variable objek class
    Public ret_hasil As String = ""

    'Escape nilai teks untuk query SQL
    Private Shared Function sql_escape(value As String) As String
        ' Nothing is returned as it is, and the & operator then treats it as an empty string in
        ' the query.
        If value Is Nothing Then
            Return value
        End If
        ' Backslashes are doubled first, then single quotes, so O'Brien\x becomes O''Brien\\x.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    'Get data
    Public Sub get_data(ByRef tbl_pengguna As DataTable, id As String, nama As String, active As String)
        id = "%" + id + "%"
        nama = "%" + nama + "%"

        ' "All" becomes "%" so any active value matches; other values match exactly unless they
        ' hold wildcards.
        If active = "All" Then
            active = "%"
        End If

        id = Replace(id, "%%", "%")
        nama = Replace(nama, "%%", "%")

        lib_data_remote.GetExecute("SELECT" &
        "    a.Id," &
        "    a.Nama," &
        "    a.Password," &
        "    a.id_group," &
        "    b.nama AS nama_group," &
        "    a.active," &
        "    a.input_by," &
        "    a.input_at," &
        "    a.update_by," &
        "    a.update_at " &
        "FROM" &
        "    tb_sys_usr a INNER JOIN" &
        "    tb_sys_usr_grp b ON a.id_group = b.id " &
        "WHERE" &
        "    a.id LIKE '" & sql_escape(id) & "' AND" &
        "    a.nama LIKE '" & sql_escape(nama) & "' AND" &
        "    a.active LIKE '" & sql_escape(active) & "'", ret_hasil, tbl_pengguna)
    End Sub

    'Set Data
    Public Sub set_data(id As String, nama As String, password As String, id_group As String, active As String, operation As String)
        ' "Simpan" inserts, "Ubah" updates by Id, and any other word, including an empty one,
        ' deletes the row with that Id.
        Select Case operation
            Case "Simpan"
                'Tambah data baru
                lib_data_remote.GetExecute("INSERT INTO tb_sys_usr VALUES ('" & sql_escape(id) & "','" & sql_escape(nama) & "','" & sql_escape(password) & "','" & sql_escape(id_group) & "','" & sql_escape(active) & "','" & sql_escape(var_user_id) & "','" & lib_setting.GetDateTime & "','" & sql_escape(var_user_id) & "','" & lib_setting.GetDateTime & "')", ret_hasil)
            ' input_by and input_at keep the values they had.
            Case "Ubah"
                'Ubah data yang ada
                lib_data_remote.GetExecute("UPDATE tb_sys_usr SET" &
                "    nama = '" & sql_escape(nama) & "', " &
                "  password = '" & sql_escape(password) & "', " &
                "  id_group = '" & sql_escape(id_group) & "', " &
                "  active = '" & sql_escape(active) & "', " &
                "  update_by = '" & sql_escape(var_user_id) & "', " &
                "  update_at = '" & lib_setting.GetDateTime & "' " &
                "WHERE" &
                "    Id = '" & sql_escape(id) & "'", ret_hasil)
            Case Else
                'delete
                lib_data_remote.GetExecute("DELETE FROM tb_sys_usr WHERE " &
                "   Id='" & sql_escape(id) & "'", ret_hasil)
        End Select
    End Sub
End Class
