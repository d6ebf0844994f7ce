''' <summary>
''' Reads rows of db_cures.tb_set_cur through lib_data_remote.GetExecute, filtered on id, nama and
''' active with LIKE patterns. get_data fills the caller's table with one page ordered by id, and
''' get_hitung_data counts every match under the same filter for paging. Both leave GetExecute's
''' result text in ret_hasil.
''' </summary>
Public Class MataUang_class
    Public ret_hasil As String = ""
    Private Function sql_escape(nilai As String) As String
        ' Backslashes are doubled before quotes; % and _ stay wildcards.
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
    Public Sub get_data(ByRef tbl_currency As DataTable, id As String, nama As String, aktif As String, limit As Integer, offset As Integer)
        ' Wraps in % and collapses %%, so "US" becomes "%US%" and empty becomes "%", matching all.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' Maps Aktif/Pasif to Y/N as a prefix match; empty matches any status.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        lib_data_remote.GetExecute("SELECT " & _
                            "   * " & _
                            "FROM " & _
                            "   db_cures.tb_set_cur " & _
                            "WHERE " & _
                            "   id LIKE '" & sql_escape(id) & "' AND " & _
                            "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                            "   active LIKE '" & sql_escape(aktif) & "' ORDER BY id LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_currency)
    End Sub
    Public Function get_hitung_data(id As String, nama As String, aktif As String) As Integer
        Dim hitung_tbl As New DataTable
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        lib_data_remote.GetExecute("SELECT " & _
                            "   COUNT(id) AS total_data " & _
                            "FROM " & _
                            "   db_cures.tb_set_cur " & _
                            "WHERE " & _
                            "   id LIKE '" & sql_escape(id) & "' AND " & _
                            "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                            "   active LIKE '" & sql_escape(aktif) & "'", ret_hasil, hitung_tbl)
        ' An empty result, such as from a failed query, counts as zero.
        If hitung_tbl.Rows.Count = 0 Then Return 0
        Return hitung_tbl.Rows(0).Item("total_data")
    End Function
End Class
