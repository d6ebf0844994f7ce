' Builds a contact report. get_data turns the caller's filter text into LIKE patterns, joins each
' contact to its sender's name and fills the caller's table. ret_hasil is handed to GetExecute
' with it.
Imports ActDatabase

Public Class Kontak_Report_class
    Public ret_hasil As String
    Public Sub New()
        ret_hasil = ""
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted SQL literal. % and
    ''' _ are left alone and still act as LIKE wildcards.
    ''' </summary>
    Private Function aman_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function

    Public Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String, ByVal nama As String, ByVal kontak As String, ByVal active As String, ByVal nama_pengirim As String, ByVal area As String)
        ' Builds a contains match: "12" becomes "%12%", while empty input gives "%%", which
        ' collapses to "%" and matches every row.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        kontak = Replace("%" & kontak & "%", "%%", "%")
        ' "Aktif" becomes "Y%" and "Pasif" becomes "N%". The word "Seluruh", stripped below
        ' wherever it appears, leaves a bare "%" that matches any value.
        active = Replace(Replace(active, "Aktif", "Y"), "Pasif", "N") & "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") & "%"
        area = Replace(area, "Seluruh", "") & "%"

        lib_data_remote.GetExecute("" & _
                    "SELECT " & _
                    "   A.*, " & _
                    "   B.nama as pengirim " & _
                    "FROM " & _
                    "   db_express.tb_exp_mst_des A INNER JOIN " & _
                    "   db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id " & _
                    "WHERE " & _
                    "   A.id LIKE '" & aman_sql(id) & "' AND " & _
                    "   A.nama LIKE '" & aman_sql(nama) & "' AND " & _
                    "   A.kontak LIKE '" & aman_sql(kontak) & "' AND " & _
                    "   B.nama LIKE '" & aman_sql(nama_pengirim) & "' AND " & _
                    "   A.tipe_layanan LIKE '" & aman_sql(area) & "' AND " & _
                    "   A.active LIKE '" & aman_sql(active) & "' " & _
                    "ORDER BY " & _
                    "   A.tipe_layanan, " & _
                    "   A.id", ret_hasil, tbl_tujuan)
    End Sub
End Class
