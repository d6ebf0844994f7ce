''' <summary>
''' Reads and writes the settings table db_express.tb_exp_set_gnr through
''' lib_data_remote.GetExecute, and both calls share the ret_hasil field: get_data fills the
''' caller's DataTable with all columns, and set_data writes origin_code with single quotes doubled
''' so the value stays inside its SQL literal.
''' </summary>
Public Class Pengaturan_class
    Public ret_hasil As String = ""

    Public Sub get_data(ByRef tbl_setup As DataTable)
        lib_data_remote.GetExecute("SELECT " & _
                                   "    * " & _
                                   "FROM " & _
                                   "    db_express.tb_exp_set_gnr", _
                                 ret_hasil, tbl_setup)
    End Sub

    Public Sub set_data(origin_code As String)
        lib_data_remote.GetExecute("UPDATE db_express.tb_exp_set_gnr SET " & _
                                   "   origin_code = '" & Replace(origin_code, "'", "''") & "'", _
                                ret_hasil)
    End Sub

End Class
