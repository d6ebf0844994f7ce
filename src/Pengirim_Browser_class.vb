' Looks up rows of db_express.tb_exp_mst_snd for a sender browser. get_data returns one page of id
' and nama, and get_hitung_data counts all matches for the same filter so the caller can size its
' paging. set_combo fills a ComboBox with active names, while get_nama and get_id map one value to
' the other. Every query is built as a string and run through lib_data_remote.GetExecute with the
' shared ret_hasil field, after text values pass through escape_sql.
Imports ActDatabase

Public Class Pengirim_Browser_class
    ' ============================================================================================================================
    ' SENDER BROWSER CLASS ::
    '   Class Browser Pengirim
    ' ============================================================================================================================
    Public ret_hasil As String

    ''' <summary>
    ''' ret_hasil starts empty here and is passed to every GetExecute call made by this instance.
    ''' </summary>
    Public Sub New()
        ret_hasil = ""
    End Sub

    ''' <summary>
    ''' order_by chooses which single column is searched. The value "id", in any case, filters on id
    ''' and lets nama match anything, while any other value filters on nama. For example, id "A1"
    ''' becomes "%A1%", and an empty search text becomes "%%", which collapses to "%" and matches
    ''' every row.
    ''' </summary>
    Public Sub get_data(ByRef tbl_pengirim As DataTable, _
                        ByVal id As String, _
                        ByVal nama As String, _
                        ByVal limit As Integer, _
                        ByVal offset As Integer, _
                        ByVal order_by As String)
        ' ----------------------------------------------------------------------------
        ' --- ambil data pengirim dari database sesuai parameter
        ' ----------------------------------------------------------------------------
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If

        ' Rows are ordered by id whatever order_by says, and limit and offset page through them;
        ' for example, limit 50 with offset 100 returns rows 101 to 150.
        lib_data_remote.GetExecute("SELECT " & _
                                   "   id, " & _
                                   "   nama " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_snd " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active = 'Y' " & _
                                   "ORDER BY " & _
                                   "   id " & _
                                   "LIMIT " & limit & " OFFSET " & offset & "", _
                                   ret_hasil, tbl_pengirim)
    End Sub

    Public Function get_hitung_data(ByVal id As String, _
                                    ByVal nama As String, _
                                    ByVal order_by As String) As Integer
        ' --- buat menghitung data hasil pencarian pengirim
        Dim tbl_hitung As New DataTable

        ' This filter must stay identical to the one in get_data, or the count will no longer
        ' match the rows that can be paged.
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If
        lib_data_remote.GetExecute("SELECT " & _
                                   "   COUNT(id) AS total_data " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_snd " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active = 'Y'", _
                                   ret_hasil, tbl_hitung)
        ' An empty result gives 0; otherwise the total_data column is converted to Integer on
        ' return.
        If tbl_hitung.Rows.Count = 0 Then Return 0
        Return tbl_hitung.Rows(0).Item("total_data")
    End Function


    Public Sub set_combo(ByRef combo As Windows.Forms.ComboBox, _
                         ByVal nilai_pertama As String, _
                         ByVal nilai_default As String)
        Dim tbl_data As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                                   "   nama " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_snd " & _
                                   "WHERE " & _
                                   "   active = 'Y' " & _
                                   "ORDER BY " & _
                                   "   nama", ret_hasil, tbl_data)
        combo.Items.Clear()
        ' An empty nilai_pertama adds no leading entry, so the database names start at index 0.
        If Not (nilai_pertama = "") Then
            combo.Items.Add(nilai_pertama)
        End If
        If tbl_data.Rows.Count > 0 Then
            For idx As Integer = 0 To (tbl_data.Rows.Count - 1)
                With combo
                    .Items.Add(Trim(tbl_data.Rows(idx).Item(0)))
                End With
            Next
        End If
        ' With no default and an empty list, setting SelectedIndex to 0 throws; the Catch discards
        ' the exception and leaves the combo with no selection.
        Try
            If Not (nilai_default = "") Then
                combo.Text = nilai_default
            Else
                combo.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function get_nama(ByVal id_pengirim As String) As String
        Dim tbl_data As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                                   "   nama " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_snd " & _
                                   "WHERE " & _
                                   "   id = '" & escape_sql(id_pengirim) & "'", ret_hasil, tbl_data)
        ' The id must match exactly, no active filter is applied, and a missing id yields an empty
        ' string instead of an error.
        If tbl_data.Rows.Count > 0 Then
            Return Trim(tbl_data.Rows(0).Item("nama"))
        Else
            Return ""
        End If
    End Function

    Public Function get_id(ByVal nama_pengirim As String) As String
        Dim tbl_data As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                                   "   id " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_snd " & _
                                   "WHERE " & _
                                   "   nama = '" & escape_sql(nama_pengirim) & "'", ret_hasil, tbl_data)
        ' Names are matched exactly, not with LIKE, and inactive rows are included. If several
        ' rows share a name, only the first row returned is used.
        If tbl_data.Rows.Count > 0 Then
            Return Trim(tbl_data.Rows(0).Item("id"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Doubles backslashes first and then single quotes, so O'Neil becomes O''Neil and a\b becomes
    ''' a\\b inside the quoted literal.
    ''' </summary>
    Private Function escape_sql(ByVal nilai As String) As String
        ' --- escape karakter khusus sebelum dimasukkan ke query
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
