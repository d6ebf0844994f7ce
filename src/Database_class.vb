''' <summary>
''' Reads and writes the connection settings in the tb_sys_con table of the local config store.
''' lib_data_local is pointed at var_path_config before each query, and ret_hasil receives each
''' call's result text.
''' </summary>
Public Class Database_class
    Public ret_hasil As String = ""

    Sub get_data(ByRef tbl_database As DataTable)
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("SELECT " & _
                                "     * " & _
                                "FROM " & _
                                "     tb_sys_con", ret_hasil, tbl_database)
    End Sub

    ''' <summary>
    ''' With no WHERE clause, every row of tb_sys_con gets these values; quotes are doubled so a
    ''' value like O'Brien is stored intact.
    ''' </summary>
    Sub set_data(ByVal server As String, ByVal database As String, ByVal user_id As String, ByVal password As String)
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("UPDATE tb_sys_con" & _
                                  " SET" & _
                                  "     server = '" & Replace(server, "'", "''") & "'," & _
                                  "    database = '" & Replace(database, "'", "''") & "'," & _
                                  "    user_id = '" & Replace(user_id, "'", "''") & "'," & _
                                  "    password='" & Replace(password, "'", "''") & "'", ret_hasil)
    End Sub
End Class
