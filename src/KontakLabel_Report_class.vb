''' <summary>
''' Reads the destination rows from db_express.tb_exp_mst_des that have one given id, sorted by
''' tipe_layanan then id, into the caller's table for a contact label report.
''' </summary>
Public Class KontakLabel_Report_class
    Public ret_hasil As String = ""
    Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String)
        lib_data_remote.GetExecute("SELECT " & _
                                   "   * " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_des " & _
                                   "WHERE " & _
                                   "   id = '" & sql_text(id) & "' " & _
                                   "ORDER BY " & _
                                   "   tipe_layanan, " & _
                                   "   id", ret_hasil, tbl_tujuan)
    End Sub
    ''' <summary>
    ''' Doubles each backslash and single quote so a value can sit inside a single-quoted SQL
    ''' literal. For example, O'Brien becomes O''Brien.
    ''' </summary>
    Private Shared Function sql_text(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
