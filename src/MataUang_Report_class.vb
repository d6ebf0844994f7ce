''' <summary>
''' Searches db_cures.tb_set_cur by partial id, partial name and status, and fills the caller's
''' DataTable through lib_data_remote.GetExecute together with ret_hasil. Each text is wrapped in %
''' wildcards, with a doubled % collapsed, so an empty id becomes "%" and matches every row. Status
''' "Aktif" becomes "Y%", "Pasif" becomes "N%" and an empty status becomes "%". escape_sql runs on
''' each value before it is concatenated.
''' </summary>
Public Class MataUang_Report_class
    Public ret_hasil As String

    Public Sub New()
        ret_hasil = ""
    End Sub

    Public Sub get_data(ByRef tbl_currency As System.Data.DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String)
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(aktif, "Aktif", "Y")
        aktif = Replace(aktif, "Pasif", "N")
        aktif = aktif & "%"

        lib_data_remote.GetExecute("SELECT " & _
                                   "   * " & _
                                   "FROM " & _
                                   "   db_cures.tb_set_cur " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active LIKE '" & escape_sql(aktif) & "'", _
                                   ret_hasil, tbl_currency)
    End Sub

    Private Function escape_sql(ByVal nilai As String) As String
        ' --- escape karakter khusus sebelum dimasukkan ke query
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
