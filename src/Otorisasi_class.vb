' Reads and rewrites the command-level permissions a user group has in the current software,
' identified by var_software_id. The get_ methods return the tab and module list, a module's ten
' command columns and the group's saved rows in tb_set_oto. Saving runs in order:
' clear_otorisasi_module and clear_otorisasi_tab remove the group's rows, and set_otorisasi_module
' inserts one row per module. set_otorisasi_tab then derives the tab rows from those module rows,
' so it must run last. Every method passes the same ret_hasil field, so a later call can replace
' an earlier call's result.
Option Explicit On
Public Class Otorisasi_class
    Public ret_hasil As String = ""  'Result of execute query

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted literal;
    ''' var_software_id and var_user_id are inserted without it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns one row per module with its tab name, limited to tabs of the current software;
    ''' because of the inner join, a tab with no modules does not appear.
    ''' </summary>
    Sub get_module(ByRef tbl_group_pengguna As DataTable)
        lib_data_remote.GetExecute("SELECT   " & _
                                  "  A.nama AS nama_tab,  " & _
                                  "  B.id AS id_module,  " & _
                                  "  B.nama AS nama_module" & _
                                  " FROM   " & _
                                  "  tb_sys_sfr_tab A INNER JOIN  " & _
                                  "  tb_sys_sfr_mdl B ON A.id = B.id_tab" & _
                                  " WHERE   " & _
                                  "  A.id_software = '" & var_software_id & "'", ret_hasil, tbl_group_pengguna)
    End Sub

    ''' <summary>
    ''' Returns only the ten command columns for the given module id, without the id itself, so the
    ''' caller must keep track of which module the row belongs to.
    ''' </summary>
    Sub get_command(ByRef tbl_group_pengguna As DataTable, ByVal id_module As String)
        lib_data_remote.GetExecute("SELECT   " & _
                                  "  cmd_1,  " & _
                                  "  cmd_2,  " & _
                                  "  cmd_3,  " & _
                                  "  cmd_4,  " & _
                                  "  cmd_5,  " & _
                                  "  cmd_6,  " & _
                                  "  cmd_7,  " & _
                                  "  cmd_8,  " & _
                                  "  cmd_9,  " & _
                                  "  cmd_10 " & _
                                  "FROM   " & _
                                  "  tb_sys_sfr_mdl" & _
                                  " WHERE   " & _
                                  "  id = '" & SqlText(id_module) & "'", ret_hasil, tbl_group_pengguna)
    End Sub

    ''' <summary>
    ''' Sorting by id_module returns one group's saved rows in the same order on every call.
    ''' </summary>
    Sub get_otorisasi_command(ByRef tbl_group_pengguna As DataTable, ByVal id_group_user As String)
        lib_data_remote.GetExecute("SELECT   " & _
                                  "  id_module,  " & _
                                  "  cmd_1,  " & _
                                  "  cmd_2,  " & _
                                  "  cmd_3,  " & _
                                  "  cmd_4,  " & _
                                  "  cmd_5,  " & _
                                  "  cmd_6,  " & _
                                  "  cmd_7,  " & _
                                  "  cmd_8,  " & _
                                  "  cmd_9,  " & _
                                  "  cmd_10  " & _
                                  "FROM   " & _
                                  "  tb_set_oto" & _
                                  " WHERE   " & _
                                  "  id_software = '" & var_software_id & "' AND   " & _
                                  "  id_group = '" & SqlText(id_group_user) & "'" & _
                                  " ORDER BY    " & _
                                  "  id_module", ret_hasil, tbl_group_pengguna)
    End Sub

    ''' <summary>
    ''' Deletes every module permission of the group for this software only, so rows for other
    ''' software stay. Calling it before set_otorisasi_module leaves only the newly inserted rows.
    ''' </summary>
    Sub clear_otorisasi_module(ByVal id_group_user As String)
        lib_data_remote.GetExecute("DELETE FROM tb_set_oto" & _
                                  " WHERE   " & _
                                  "  id_software = '" & var_software_id & "' AND   " & _
                                  "  id_group = '" & SqlText(id_group_user) & "'", ret_hasil)
    End Sub

    ''' <summary>
    ''' Does the same for the tab rows that set_otorisasi_tab creates, so the next derivation starts
    ''' empty.
    ''' </summary>
    Sub clear_otorisasi_tab(ByVal id_group_user As String)
        lib_data_remote.GetExecute("DELETE FROM tb_set_oto_tab" & _
                                  " WHERE   " & _
                                  "  id_software = '" & var_software_id & "' AND   " & _
                                  "  id_group = '" & SqlText(id_group_user) & "'", ret_hasil)
    End Sub

    Sub set_otorisasi_module(ByVal id_group_user As String, _
                             ByVal id_module As String, _
                             ByVal cmd_1 As String, _
                             ByVal cmd_2 As String, _
                             ByVal cmd_3 As String, _
                             ByVal cmd_4 As String, _
                             ByVal cmd_5 As String, _
                             ByVal cmd_6 As String, _
                             ByVal cmd_7 As String, _
                             ByVal cmd_8 As String, _
                             ByVal cmd_9 As String, _
                             ByVal cmd_10 As String)
        ' Values are positional with no column list: group, software, module, cmd_1 to cmd_10,
        ' then the current user and time. The order must therefore match the columns of
        ' tb_set_oto.
        lib_data_remote.GetExecute("INSERT INTO tb_set_oto VALUES (" & _
                                  "'" & SqlText(id_group_user) & "'," & _
                                  "'" & var_software_id & "'," & _
                                  "'" & SqlText(id_module) & "'," & _
                                  "'" & SqlText(cmd_1) & "'," & _
                                  "'" & SqlText(cmd_2) & "'," & _
                                  "'" & SqlText(cmd_3) & "'," & _
                                  "'" & SqlText(cmd_4) & "'," & _
                                  "'" & SqlText(cmd_5) & "'," & _
                                  "'" & SqlText(cmd_6) & "'," & _
                                  "'" & SqlText(cmd_7) & "'," & _
                                  "'" & SqlText(cmd_8) & "'," & _
                                  "'" & SqlText(cmd_9) & "'," & _
                                  "'" & SqlText(cmd_10) & "'," & _
                                  "'" & var_user_id & "'," & _
                                  "'" & lib_setting.GetDateTime & "')", ret_hasil)
    End Sub

    'tabulasi menu  wizard yang sudah di isi otorisasinya
    Sub set_otorisasi_tab(ByVal id_group_user As String)
        ' Builds the tab rows from the module rows already in tb_set_oto by joining module to tab.
        ' DISTINCT gives one row per tab, e.g. modules M1 and M2 in tab T yield a single row for
        ' T. A group with no module rows gets no tab rows.
        lib_data_remote.GetExecute("INSERT INTO tb_set_oto_tab (" & _
                                  "id_group, " & _
                                  "id_software, " & _
                                  "id_tab, " & _
                                  "update_by, " & _
                                  "update_at" & _
                                  ") SELECT DISTINCT   " & _
                                  "  '" & SqlText(id_group_user) & "' as id_group,   " & _
                                  "  C.id_software,   " & _
                                  "  C.id as id_tab,  " & _
                                  "  '" & var_user_id & "'," & _
                                  "  '" & lib_setting.GetDateTime & "'" & _
                                  " FROM   " & _
                                  "  tb_set_oto A INNER JOIN   " & _
                                  "  tb_sys_sfr_mdl B on A.id_module = B.id INNER JOIN   " & _
                                  "  tb_sys_sfr_tab C on B.id_tab = C.id" & _
                                  " WHERE   " & _
                                  "  C.id_software = '" & var_software_id & "' AND   " & _
                                  "  A.id_group = '" & SqlText(id_group_user) & "'", ret_hasil)
    End Sub
End Class
