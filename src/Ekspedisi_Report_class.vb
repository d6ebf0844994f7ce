' Searches tb_exp_mst_eks by partial id, partial name and status prefix, and loads id and nama,
' ordered by id, into the caller's DataTable through lib_data_remote.
Imports System.Data
Public Class Ekspedisi_Report_class
    Public ret_hasil As String = ""
    Public Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)

        ' Wraps filters in wildcards and collapses doubled ones: "AB" becomes "%AB%", and an empty
        ' value becomes "%", which matches every row.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' "Aktif" becomes "Y%", "Pasif" becomes "N%", and an empty value becomes "%", which
        ' applies no status filter.
        active = Replace(Replace(active, "Aktif", "Y"), "Pasif", "N") & "%"

        lib_data_remote.GetExecute( _
            "SELECT id, nama FROM db_express.tb_exp_mst_eks " & _
            "WHERE " & _
            "id LIKE '" & escape_sql(id) & "' AND " & _
            "nama LIKE '" & escape_sql(nama) & "' AND " & _
            "active LIKE '" & escape_sql(active) & "' " & _
            "ORDER BY id ", _
            ret_hasil, _
            tbl_ekspedisi _
        )

    End Sub

    Private Function escape_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
