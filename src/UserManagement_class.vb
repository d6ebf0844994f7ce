''' <summary>
''' Supplies paged user rows and a matching total count from the same filter, so callers can size
''' pages against the row count. Both methods build the patterns alike: id and nama become "%text%",
''' and aktif maps "Aktif"/"Pasif" to "Y"/"N" plus "%". For the group, "Seluruh" is removed and "%"
''' appended, so "Seluruh" matches all groups and "Fin" becomes the prefix "Fin%". get_data sorts by
''' group id, then user id, and inlines limit and offset, so limit 20 with offset 40 yields rows
''' 41–60. get_hitung_data returns 0 when no row comes back, otherwise total_data from the first
''' row.
''' </summary>
Public Class UserManagement_class
    Public ret_hasil As String = ""
    Public Sub get_data(ByRef tbl_pengguna As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String, ByVal nama_group As String, ByVal limit As Integer, ByVal offset As Integer)
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        nama_group = Replace(nama_group, "Seluruh", "") & "%"
        lib_data_remote.GetExecute("SELECT " & _
                                   "   B.nama AS department_nama, " & _
                                   "   A.id, " & _
                                   "   A.nama, " & _
                                   "   A.active, " & _
                                   "   A.input_by, " & _
                                   "   A.input_at, " & _
                                   "   A.update_by, " & _
                                   "   A.update_at " & _
                                   "FROM " & _
                                   "   tb_sys_usr A INNER JOIN " & _
                                   "   tb_sys_usr_grp B ON A.id_group = B.Id " & _
                                   "WHERE " & _
                                   "   A.id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   A.nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   A.active LIKE '" & escape_sql(aktif) & "' AND " & _
                                   "   B.nama LIKE '" & escape_sql(nama_group) & "' " & _
                                   "ORDER BY " & _
                                   "   B.id, " & _
                                   "   A.id " & _
                                   "LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_pengguna)
    End Sub
    Public Function get_hitung_data(ByRef tbl_pengguna As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String, ByVal nama_group As String) As Integer
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        nama_group = Replace(nama_group, "Seluruh", "") & "%"
        lib_data_remote.GetExecute("SELECT " & _
                                   "   COUNT(A.id) AS total_data " & _
                                   "FROM " & _
                                   "   tb_sys_usr A INNER JOIN " & _
                                   "   tb_sys_usr_grp B ON A.id_group = B.Id " & _
                                   "WHERE " & _
                                   "   A.id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   A.nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   A.active LIKE '" & escape_sql(aktif) & "' AND " & _
                                   "   B.nama LIKE '" & escape_sql(nama_group) & "'", ret_hasil, tbl_pengguna)
        If tbl_pengguna.Rows.Count = 0 Then Return 0
        get_hitung_data = tbl_pengguna.Rows(0).Item("total_data")
    End Function

    Private Function escape_sql(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
