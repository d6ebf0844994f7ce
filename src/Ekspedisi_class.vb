''' <summary>
''' Reads expedition records from a remote database, each joined to its currency name, filtered by
''' id, name and active status. get_data fills the caller's table with one page of rows, and
''' get_hitung_data counts every row that matches the same filter, so a caller can work out the
''' number of pages. Both methods turn their inputs into filter patterns the same way and must be
''' kept in step. ret_hasil is passed to every query call.
''' </summary>
Public Class Ekspedisi_class
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Doubles backslashes and single quotes so that the value stays inside a quoted SQL string
    ''' literal.
    ''' </summary>
    Private Function escape_sql(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Sub get_data(ByRef tbl_ekspedisi As DataTable, id As String, nama As String, aktif As String, limit As Integer, offset As Integer)
        ' Wrapping the value in % makes a contains-match, so "AB" becomes "%AB%". Empty input
        ' gives "%%", which collapses to "%" and matches everything.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' Maps the display words to the stored flags and appends % for a prefix-match: "Aktif"
        ' becomes "Y%", and empty input becomes "%", which matches any status.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        ' Paging depends on ORDER BY id. For example, limit 20 with offset 40 returns rows 41 to
        ' 60.
        lib_data_remote.GetExecute("SELECT " &
                                   "   A.id, " &
                                   "   A.no_account, " &
                                   "   A.nama, " &
                                   "   A.kontak, " &
                                   "   A.alamat, " &
                                   "   A.telepon, " &
                                   "   A.e_mail, " &
                                   "   B.nama as nama_currency, " &
                                   "   A.cara_bayar, " &
                                   "   A.active, " &
                                   "   A.input_by, " &
                                   "   A.input_at, " &
                                   "   A.update_by, " &
                                   "   A.update_at " &
                                   "FROM " &
                                   "   db_express.tb_exp_mst_eks A INNER JOIN " &
                                   "   db_cures.tb_set_cur B ON A.id_currency = B.id " &
                                   "WHERE " &
                                   "   A.id LIKE '" & escape_sql(id) & "' AND " &
                                   "   A.nama LIKE '" & escape_sql(nama) & "' AND " &
                                   "   A.active LIKE '" & escape_sql(aktif) & "' " &
                                   "ORDER BY " &
                                   "   A.id LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_ekspedisi)
    End Sub

    Function get_hitung_data(id As String, nama As String, aktif As String) As Integer
        Dim tbl_hitung As New DataTable
        ' These patterns repeat get_data's, so the count agrees with the rows it pages through.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"
        lib_data_remote.GetExecute("SELECT " &
                                   "   COUNT(A.id) AS total_data " &
                                   "FROM " &
                                   "   db_express.tb_exp_mst_eks A INNER JOIN " &
                                   "   db_cures.tb_set_cur B ON A.id_currency = B.id " &
                                   "WHERE " &
                                   "   A.id LIKE '" & escape_sql(id) & "' AND " &
                                   "   A.nama LIKE '" & escape_sql(nama) & "' AND " &
                                   "   A.active LIKE '" & escape_sql(aktif) & "'", ret_hasil, tbl_hitung)
        ' With no row returned, the count is 0 rather than an index error.
        If tbl_hitung.Rows.Count = 0 Then Return 0
        Return CInt(tbl_hitung.Rows(0)("total_data"))
    End Function


End Class
