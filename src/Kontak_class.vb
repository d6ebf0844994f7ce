''' <summary>
''' Reads destination contacts joined to their senders, either one page at a time or as a total
''' count, using the same six filters turned into LIKE patterns. get_data fills the caller's
''' DataTable with a page ordered by service type and id. get_hitung_data runs the matching COUNT so
''' paging can be sized. Both pass the shared ret_hasil field to lib_data_remote.GetExecute.
''' </summary>
Public Class Kontak_class
    Public ret_hasil As String = ""
    Public Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String, ByVal nama As String, ByVal kontak As String, ByVal aktif As String, ByVal nama_pengirim As String, ByVal area As String, ByVal limit As Integer, ByVal offset As Integer)
        ' Wrapping in % gives a substring match, and collapsing doubled % turns an empty id into a
        ' single "%" that matches anything; "ab" becomes "%ab%".
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        kontak = Replace("%" & kontak & "%", "%%", "%")
        ' "Aktif" becomes Y and "Pasif" becomes N, then a trailing % makes it a prefix match.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") + "%"
        ' "Seluruh" is erased, so the pattern becomes "%" and matches every sender; any other name
        ' matches as a prefix.
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") & "%"
        area = Replace(area, "Seluruh", "") & "%"
        lib_data_remote.GetExecute("SELECT    A.tipe_layanan,    A.id,    A.nama,    A.kontak,    A.alamat,    B.nama as pengirim,    A.destination_code,    A.telepon,    A.e_mail,    A.active,    A.input_by,    A.input_at,    A.update_by,    A.update_at FROM    db_express.tb_exp_mst_des A INNER JOIN    db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id WHERE    A.id LIKE '" & escape_sql(id) & "' AND    A.nama LIKE '" & escape_sql(nama) & "' AND    A.kontak LIKE '" & escape_sql(kontak) & "' AND    B.nama LIKE '" & escape_sql(nama_pengirim) & "' AND    A.tipe_layanan LIKE '" & escape_sql(area) & "' AND    A.active LIKE '" & escape_sql(aktif) & "' ORDER BY    A.tipe_layanan,    A.id LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_tujuan)
    End Sub
    Public Function get_hitung_data(ByVal id As String, ByVal nama As String, ByVal kontak As String, ByVal aktif As String, ByVal nama_pengirim As String, ByVal area As String) As Integer
        Dim tbl_tujuan As New DataTable
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        kontak = Replace("%" & kontak & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") + "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") & "%"
        area = Replace(area, "Seluruh", "") & "%"
        lib_data_remote.GetExecute("SELECT    COUNT(A.id) AS total_data FROM    db_express.tb_exp_mst_des A INNER JOIN    db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id WHERE    A.id LIKE '" & escape_sql(id) & "' AND    A.nama LIKE '" & escape_sql(nama) & "' AND    A.kontak LIKE '" & escape_sql(kontak) & "' AND    B.nama LIKE '" & escape_sql(nama_pengirim) & "' AND    A.tipe_layanan LIKE '" & escape_sql(area) & "' AND    A.active LIKE '" & escape_sql(aktif) & "'", ret_hasil, tbl_tujuan)
        ' An empty result returns 0 instead of failing on Rows(0).
        If tbl_tujuan.Rows.Count = 0 Then Return 0
        Return tbl_tujuan.Rows(0).Item("total_data")
    End Function
    Private Shared Function escape_sql(ByVal nilai As String) As String
        ' Doubling backslashes and single quotes keeps the value inside its quoted SQL literal.
        If nilai Is Nothing Then Return ""
        Return nilai.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
