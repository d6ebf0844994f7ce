''' <summary>
''' Loads user groups, and the per-module rights of those groups, using one shared id, name and
''' status filter. ret_hasil carries the result text of the last query.
''' </summary>
Public Class GroupPengguna_Dialog_class
    Public ret_hasil As String = ""

    ' Filters as GroupPengguna_class: text inside wildcards, "Aktif" = Y, "Pasif" = N, empty = all.
    Private Function filter(ByVal id As String, ByVal nama As String, ByVal aktif As String) As Object()
        ' Example: aktif "Aktif" becomes "Y%", while "" becomes "%", which matches both states.
        ' The fourth value, var_software_id, is used only as @p3 by the rights query; the group
        ' query has no @p3.
        Return {"%" & id & "%", "%" & nama & "%", Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%", var_software_id}
    End Function

    Public Sub get_group_pengguna(ByRef tbl_group As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String)
        lib_data_remote.GetExecute("SELECT id, nama, active FROM tb_sys_usr_grp WHERE id LIKE @p0 AND nama LIKE @p1 AND active LIKE @p2 ORDER BY id", _
                                   filter(id, nama, aktif), ret_hasil, tbl_group)
    End Sub

    ' One row per module right of each group, with the tab and module names.
    Public Sub get_otorisasi_group_pengguna(ByRef tbl_otorisasi As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String)
        ' The inner joins leave out groups with no rights rows and rights whose module or tab has
        ' no match. B.id_software keeps only rights for the current software. Rows come ordered by
        ' group, then module id.
        lib_data_remote.GetExecute("SELECT A.id AS id_group, A.nama AS nama_group, D.nama AS nama_tab, C.id AS id_module, C.nama AS nama_module, " & _
                                   "B.cmd_1, B.cmd_2, B.cmd_3, B.cmd_4, B.cmd_5, B.cmd_6, B.cmd_7, B.cmd_8, B.cmd_9, B.cmd_10 " & _
                                   "FROM tb_sys_usr_grp A INNER JOIN tb_set_oto B ON A.id = B.id_group " & _
                                   "INNER JOIN tb_sys_sfr_mdl C ON B.id_module = C.id INNER JOIN tb_sys_sfr_tab D ON C.id_tab = D.id " & _
                                   "WHERE A.id LIKE @p0 AND A.nama LIKE @p1 AND A.active LIKE @p2 AND B.id_software = @p3 ORDER BY A.id, C.id", _
                                   filter(id, nama, aktif), ret_hasil, tbl_otorisasi)
    End Sub
End Class
