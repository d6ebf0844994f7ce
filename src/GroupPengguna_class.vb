''' <summary>
''' Reads user groups from tb_sys_usr_grp through lib_data_remote.GetExecute: get_data fills a
''' caller's DataTable with one page of rows, and get_hitung_data counts the rows under the same
''' filters so a caller can work out the pages. Both methods turn the id, name and status filters
''' into identical LIKE patterns, and both pass the shared ret_hasil field to GetExecute.
''' </summary>
Public Class GroupPengguna_class
    Public ret_hasil As String
    Sub New()
        ret_hasil = ""
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted SQL
    ''' literal; % and _ are left alone and still act as LIKE wildcards.
    ''' </summary>
    Private Shared Function escape_sql(nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
    Public Sub get_data(ByRef tbl_grouppengguna As DataTable, id As String, nama As String, aktif As String, limit As Integer, offset As Integer)
        ' Wraps the filter for a contains-match, so "ab" becomes "%ab%"; an empty filter would
        ' give "%%", which the Replace collapses to "%", matching every id.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' Maps the labels to the stored flags, so "Aktif" becomes "Y%"; an empty value becomes "%"
        ' and matches any flag.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        ' Ordering by id keeps LIMIT/OFFSET pages consistent from one call to the next.
        lib_data_remote.GetExecute("" & _
                                   "SELECT " & _
                                   "   id, " & _
                                   "   nama, " & _
                                   "   active, " & _
                                   "   input_by, " & _
                                   "   input_at, " & _
                                   "   update_by, " & _
                                   "   update_at " & _
                                   "FROM " & _
                                   "   tb_sys_usr_grp " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active LIKE '" & escape_sql(aktif) & "' " & _
                                   "ORDER BY " & _
                                   "   id " & _
                                   "LIMIT " & limit & " OFFSET " & offset & _
                                   "", ret_hasil, tbl_grouppengguna)
    End Sub
    ''' <summary>
    ''' Builds its patterns exactly as get_data does, so the count matches the rows get_data can
    ''' page through.
    ''' </summary>
    Public Function get_hitung_data(id As String, nama As String, aktif As String) As Integer
        Dim tbl As New DataTable
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        lib_data_remote.GetExecute("" & _
                                   "SELECT " & _
                                   "   COUNT(id) AS total_data " & _
                                   "FROM " & _
                                   "   tb_sys_usr_grp " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active LIKE '" & escape_sql(aktif) & "'", ret_hasil, tbl)
        ' An empty result table yields 0 instead of reading a row that isn't there.
        If tbl.Rows.Count = 0 Then Return 0
        Return CInt(tbl.Rows(0)("total_data"))
    End Function
End Class
