''' <summary>
''' Reads sender records from db_express.tb_exp_mst_snd through lib_data_remote.GetExecute, filtered
''' by id, name and active flag, one page at a time, and counts the rows that match the same filter.
''' Both methods build the same LIKE patterns, so the count fits the paged query. GetExecute writes
''' into ret_hasil, which both methods share.
''' </summary>
Public Class Pengirim_class
    Public ret_hasil As String = ""

    Private Function sql_escape(ByVal value As String) As String
        ' Doubles backslashes and single quotes so the value stays inside its quoted SQL literal,
        ' e.g. O'Neil becomes O''Neil.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Sub get_data(ByRef tbl_pengirim As DataTable, ByVal id As String, ByVal nama As String, ByVal aktif As String, ByVal limit As Integer, ByVal offset As Integer)
        ' Wraps the value for a contains match: "A1" becomes "%A1%", and an empty value collapses
        ' "%%" to "%", matching every id.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' Maps Aktif and Pasif to the stored Y and N; the trailing % lets an empty value match any
        ' status.
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"

        lib_data_remote.GetExecute("SELECT " & _
                   "   id, " & _
                   "   nama, " & _
                   "   active, " & _
                   "   input_by, " & _
                   "   input_at, " & _
                   "   update_by, " & _
                   "   update_at" & _
                   " FROM " & _
                   "   db_express.tb_exp_mst_snd " & _
                   "WHERE " & _
                   "   id LIKE '" & sql_escape(id) & "' AND " & _
                   "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                   "   active LIKE '" & sql_escape(aktif) & "' " & _
                   "ORDER BY " & _
                   "   id " & _
                   "LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_pengirim)
    End Sub

    Function get_hitung_data(ByVal id As String, ByVal nama As String, ByVal aktif As String) As Integer
        Dim tb As New DataTable

        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        aktif = Replace(Replace(aktif, "Aktif", "Y"), "Pasif", "N") & "%"

        lib_data_remote.GetExecute("SELECT " & _
                  "   COUNT(id) AS total_data" & _
                  " FROM " & _
                  "   db_express.tb_exp_mst_snd " & _
                  "WHERE " & _
                  "   id LIKE '" & sql_escape(id) & "' AND " & _
                  "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                  "   active LIKE '" & sql_escape(aktif) & "'", ret_hasil, tb)

        ' With no rows, Rows(0) would throw, so this returns 0 instead.
        If tb.Rows.Count = 0 Then Return 0
        Return CInt(tb.Rows(0)("total_data"))
    End Function
End Class
