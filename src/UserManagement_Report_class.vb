''' <summary>
''' Loads users joined to their group names into tbl_pengguna, filtered by LIKE patterns built from
''' the arguments, and hands ret_hasil to the same GetExecute call. The id and nama arguments are
''' wrapped in "%" and doubled "%%" is collapsed, so "" becomes "%" and matches everything, while
''' "ab" becomes "%ab%". In aktif, "Aktif" is mapped to "Y" and "Pasif" to "N" before "%" is
''' appended. A group of "Seluruh" becomes "%", matching any group; any other group text is matched
''' as typed, with no wildcard added. escape_sql doubles backslashes and single quotes before each
''' value is inlined.
''' </summary>
Public Class UserManagement_Report_class
    Public ret_hasil As String = ""
    Public Sub get_pengguna(ByRef tbl_pengguna As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String, ByVal group_nama As String)
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        group_nama = Replace(group_nama, "Seluruh", "%")
        lib_data_remote.GetExecute("SELECT " & _
                                   "   B.nama AS nama_group, " & _
                                   "   A.id, " & _
                                   "   A.nama, " & _
                                   "   A.active, " & _
                                   "   A.input_by, " & _
                                   "   A.input_at, " & _
                                   "   A.update_by, " & _
                                   "   A.update_at " & _
                                   "FROM " & _
                                   "   tb_sys_usr A INNER JOIN " & _
                                   "   tb_sys_usr_grp B ON A.id_group = B.id " & _
                                   "WHERE " & _
                                   "   A.id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   A.nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   A.active LIKE '" & escape_sql(aktif) & "' AND " & _
                                   "   B.nama LIKE '" & escape_sql(group_nama) & "'", ret_hasil, tbl_pengguna)
    End Sub

    Private Function escape_sql(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
