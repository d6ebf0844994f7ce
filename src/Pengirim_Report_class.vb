' Fills the caller's DataTable with sender master rows matching partial id and name plus a status
' prefix through lib_data_remote, passing ret_hasil along, with each value escaped before being
' concatenated into SQL.
Imports System.Data.OleDb
Imports ActDatabase

Public Class Pengirim_Report_class
    Public ret_hasil As String = ""

    Private Function aman_sql(ByVal nilai As String) As String
        ' Backslashes are doubled first so the quote doubling is not re-escaped; a'b becomes a''b.
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function

    Public Sub get_data(ByRef tbl_pengirim As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String)
        '=====================================
        'ambil data
        '=====================================
        '...standarisasi data
        id = Replace("%" + id + "%", "%%", "%")
        ' Empty input becomes "%%", collapsed to "%", so it matches every row.
        nama = Replace("%" + nama + "%", "%%", "%")
        ' Aktif maps to Y and Pasif to N; empty input gives "%", matching any status.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") + "%"
        With lib_data_remote
            .GetExecute("SELECT " + _
            "   * " + _
            "FROM " + _
            "   db_express.tb_exp_mst_snd " + _
            "WHERE " + _
            "   id LIKE '" + aman_sql(id) + "' AND " + _
            "   nama LIKE '" + aman_sql(nama) + "' AND " + _
            "   active LIKE '" + aman_sql(aktif) + "'", ret_hasil, tbl_pengirim)
        End With
    End Sub
End Class
