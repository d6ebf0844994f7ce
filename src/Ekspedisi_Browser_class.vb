''' <summary>
''' Reads active expedition records from db_express.tb_exp_mst_eks through
''' lib_data_remote.GetExecute for a paged browser, a name combo box and id/name lookups. get_data
''' returns one page and get_hitung_data the matching total, both from the same order_by-driven LIKE
''' filter. Each query overwrites the shared ret_hasil status, and string values pass through
''' escape_sql before being quoted.
''' </summary>
Public Class Ekspedisi_Browser_class
    ''' <summary>
    ''' Receives the status text handed back by GetExecute, replaced on every query.
    ''' </summary>
    Public ret_hasil As String = ""

    Public Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal id As String, ByVal no_account As String, ByVal nama As String, ByVal limit As Integer, ByVal offset As Integer, ByVal order_by As String)
        ' Only the column named by order_by is filtered; the other two get '%', which matches any
        ' non-null value, and any order_by other than "id" or "nama" filters no_account.
        If order_by = "id" Then
            ' Wraps the text in wildcards and collapses doubles: "AB" gives "%AB%", "%AB" gives
            ' "%%AB%" then "%AB%", and "" gives "%%" then "%", matching every row.
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
            no_account = "%"
        ElseIf order_by = "nama" Then
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
            no_account = "%"
        Else
            id = "%"
            nama = "%"
            no_account = Replace("%" & no_account & "%", "%%", "%")
        End If

        ' Rows always come ordered by id whatever order_by says; with limit 20, page 3 needs
        ' offset 40.
        lib_data_remote.GetExecute("SELECT " & _
                                   "   id, " & _
                                   "   no_account, " & _
                                   "   nama " & _
                                   "FROM    db_express.tb_exp_mst_eks " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   no_account LIKE '" & escape_sql(no_account) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active = 'Y' " & _
                                   "ORDER BY id " & _
                                   "LIMIT " & limit & " " & _
                                   "OFFSET " & offset & "", _
                                   ret_hasil, tbl_ekspedisi)
    End Sub

    Public Function get_hitung_data(ByVal id As String, ByVal no_account As String, ByVal nama As String, ByVal order_by As String) As Integer
        Dim tbl_total As New DataTable

        ' Must stay identical to the filter in get_data so the total matches the rows paging walks
        ' through.
        If order_by = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
            no_account = "%"
        ElseIf order_by = "nama" Then
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
            no_account = "%"
        Else
            id = "%"
            nama = "%"
            no_account = Replace("%" & no_account & "%", "%%", "%")
        End If

        lib_data_remote.GetExecute("SELECT " & _
                                   "   COUNT(id) AS total_data " & _
                                   "FROM    db_express.tb_exp_mst_eks " & _
                                   "WHERE " & _
                                   "   id LIKE '" & escape_sql(id) & "' AND " & _
                                   "   no_account LIKE '" & escape_sql(no_account) & "' AND " & _
                                   "   nama LIKE '" & escape_sql(nama) & "' AND " & _
                                   "   active = 'Y' ", _
                                   ret_hasil, tbl_total)

        ' No row gives 0; otherwise the COUNT value is converted implicitly to Integer.
        If tbl_total.Rows.Count = 0 Then Return 0
        Return tbl_total.Rows(0).Item("total_data")
    End Function

    Public Sub set_combo(ByRef combo As ComboBox, ByVal nilai_pertama As String, ByVal nilai_default As String)
        Dim tbl_ekspedisi As New DataTable

        'Ambil semua data ekspedisi dari database.
        lib_data_remote.GetExecute("SELECT " & _
                                   "   nama " & _
                                   "FROM    db_express.tb_exp_mst_eks " & _
                                   "WHERE    active = 'Y' " & _
                                   "ORDER BY    nama", _
                                   ret_hasil, tbl_ekspedisi)

        'Hapus semua item pada combo ekspedisi.
        combo.Items.Clear()

        'Masukkan nilai pertama ke dalam combo ekspedisi.
        If nilai_pertama <> "" Then
            combo.Items.Add(nilai_pertama)
        End If

        'Masukkan semua data ekspedisi ke dalam combo ekspedisi.
        If tbl_ekspedisi.Rows.Count > 0 Then
            For baris = 0 To tbl_ekspedisi.Rows.Count - 1
                ' Names are trimmed so padded database values appear without trailing spaces.
                combo.Items.Add(Trim(tbl_ekspedisi.Rows(baris).Item(0)))
            Next
        End If

        'Masukkan nilai default.
        Try
            If nilai_default <> "" Then
                combo.Text = nilai_default
            Else
                combo.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' No active filter here, so inactive ids still resolve; gives the trimmed name of the first
    ''' row, or "" when none match.
    ''' </summary>
    Public Function get_nama_ekspedisi(ByVal id_ekspedisi As String) As String
        Dim tabel As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                                   "   nama " & _
                                   "FROM    db_express.tb_exp_mst_eks " & _
                                   "WHERE    id = '" & escape_sql(id_ekspedisi) & "'", _
                                   ret_hasil, tabel)

        If tabel.Rows.Count > 0 Then
            get_nama_ekspedisi = Trim(tabel.Rows(0).Item("nama"))
        Else
            get_nama_ekspedisi = ""
        End If
    End Function

    ''' <summary>
    ''' Exact name match without the active filter; when names repeat, the first returned row
    ''' decides the id.
    ''' </summary>
    Public Function get_id_ekspedisi(ByVal nama_ekspedisi As String) As String
        Dim tabel As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                                   "   id " & _
                                   "FROM    db_express.tb_exp_mst_eks " & _
                                   "WHERE    nama = '" & escape_sql(nama_ekspedisi) & "'", _
                                   ret_hasil, tabel)

        If tabel.Rows.Count > 0 Then
            get_id_ekspedisi = Trim(tabel.Rows(0).Item("id"))
        Else
            get_id_ekspedisi = ""
        End If
    End Function

    Private Function escape_sql(ByVal nilai As String) As String
        ' Backslashes are doubled before quotes, so a\b becomes a\\b and a'b becomes a''b inside
        ' the quoted literal.
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
