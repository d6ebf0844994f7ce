''' <summary>
''' Saves a new password on the tb_sys_usr row chosen by user_id, trimmed and escaped first,
''' recording var_user_id and lib_setting.GetDateTime as updater and time; GetExecute's status lands
''' in ret_hasil.
''' </summary>
Public Class GantiPassword_class
    Public ret_hasil As String = ""

    Public Sub set_password(ByVal user_id As String, ByVal password As String)
        lib_data_remote.GetExecute("UPDATE tb_sys_usr " & _
                                   "SET    password = '" & escape_sql(Trim(password)) & "', " & _
                                   "  update_by = '" & var_user_id & "', " & _
                                   "  update_at = '" & lib_setting.GetDateTime & "' " & _
                                   "WHERE    id = '" & escape_sql(user_id) & "'", _
                                   ret_hasil)
    End Sub

    Private Function escape_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
