''' <summary>
''' Lists, numbers, inserts, updates and deletes rows of db_express.tb_exp_mst_eks by building SQL
''' text and running it through lib_data_remote.GetExecute. Caller-supplied strings pass through
''' sql_text before being placed inside single quotes, while var_user_id and lib_setting.GetDateTime
''' are concatenated as they are. Every call writes its outcome into the shared ret_hasil field, so
''' it reflects only the latest call. get_code proposes an id one above the highest stored one,
''' which can then be passed to set_data for an insert.
''' </summary>
Public Class Ekspedisi_Operation_class
    ''' <summary>
    ''' Result text filled in by GetExecute; each method overwrites it and nothing here resets it
    ''' between calls.
    ''' </summary>
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value cannot close its quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil; Nothing yields empty text. The % and _ characters pass through
    ''' unchanged, so they still act as LIKE wildcards in get_data.
    ''' </summary>
    Private Shared Function sql_text(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)

        ' Wraps each filter in % and collapses doubled %, so "" becomes "%" and matches
        ' everything, "AB" becomes "%AB%", and "%AB" becomes "%AB%" rather than "%%AB%".
        id = Replace("%" + id + "%", "%%", "%")
        nama = Replace("%" + nama + "%", "%%", "%")

        ' "All" turns into a bare wildcard; any other value is compared with LIKE without added
        ' wildcards, so it must match the stored value exactly.
        If active = "All" Then active = "%"
        ' The inner join leaves out rows whose id_currency has no matching row in tb_set_cur.
        lib_data_remote.GetExecute("SELECT " + _
                                   "    A.*, " + _
                                   "    B.nama as nama_currency " + _
                                   "FROM " + _
                                   "    db_express.tb_exp_mst_eks A " + _
                                   "inner join " + _
                                   "    db_cures.tb_set_cur B " + _
                                   "on A.id_currency = B.id " + _
                                   "WHERE " + _
                                   "    A.id LIKE '" + sql_text(id) + "' " + _
                                   "AND " + _
                                   "    A.nama LIKE '" + sql_text(nama) + "' " + _
                                   "AND " + _
                                   "    A.active LIKE '" + sql_text(active) + "'", ret_hasil, tbl_ekspedisi)
    End Sub

    Public Function get_code() As String

        Dim _result As String
        Dim tbl_kode As New DataTable
        lib_data_remote.GetExecute("SELECT " + _
                                   "   A.id " + _
                                   "FROM " + _
                                   "   db_express.tb_exp_mst_eks A " + _
                                   "ORDER BY " + _
                                   "   A.id DESC LIMIT 1", ret_hasil, tbl_kode)
        ' Only the single highest id is fetched, because the query sorts descending with LIMIT 1.
        If tbl_kode.Rows.Count > 0 Then
            Try
                ' Adds one to the top id and left-pads to three characters: "007" gives 8 and then
                ' "008". Right keeps only the last three characters, and an id that CInt cannot
                ' convert lands in the Catch and gives "001".
                _result = Right("000" + CStr(CInt(tbl_kode.Rows(0).Item(0)) + 1), 3)
            Catch ex As Exception
                _result = "001"
            End Try
        Else
            ' An empty table starts numbering at "001".
            _result = "001"
        End If

        Return _result
    End Function

    Public Sub set_data(ByVal id As String, ByVal no_account As String, ByVal nama As String, ByVal kontak As String, ByVal alamat As String, ByVal kota As String, ByVal provinsi As String, ByVal negara As String, ByVal kode_pos As String, ByVal telepon As String, ByVal fax As String, ByVal e_mail As String, ByVal website As String, ByVal id_currency As String, ByVal cara_bayar As String, ByVal active As String, ByVal operation As String)
        ' "Simpan" inserts, "Ubah" updates by id, and any other text, including empty, deletes the
        ' row with that id.
        Select Case operation
            Case "Simpan"
                ' No column list is given, so the values must follow the table's column order:
                ' sixteen fields, then the user id and timestamp pair twice.
                lib_data_remote.GetExecute("INSERT INTO db_express.tb_exp_mst_eks VALUES ('" + sql_text(id) + "','" + sql_text(no_account) + "','" + sql_text(nama) + "','" + sql_text(kontak) + "','" + sql_text(alamat) + "','" + sql_text(kota) + "','" + sql_text(provinsi) + "','" + sql_text(negara) + "','" + sql_text(kode_pos) + "','" + sql_text(telepon) + "','" + sql_text(fax) + "','" + sql_text(e_mail) + "','" + sql_text(website) + "','" + sql_text(id_currency) + "','" + sql_text(cara_bayar) + "','" + sql_text(active) + "','" + var_user_id + "','" + lib_setting.GetDateTime + "','" + var_user_id + "','" + lib_setting.GetDateTime + "')", ret_hasil)
            Case "Ubah"
                ' Leaves id and the creation user and time untouched, refreshing only the data
                ' fields plus update_by and update_at.
                lib_data_remote.GetExecute("UPDATE db_express.tb_exp_mst_eks SET " + _
                                           "   no_account = '" + sql_text(no_account) + "'," + _
                                           "   nama = '" + sql_text(nama) + "'," + _
                                           "   kontak = '" + sql_text(kontak) + "'," + _
                                           "   alamat = '" + sql_text(alamat) + "'," + _
                                           "   kota = '" + sql_text(kota) + "'," + _
                                           "   provinsi = '" + sql_text(provinsi) + "'," + _
                                           "   negara = '" + sql_text(negara) + "'," + _
                                           "   kode_pos = '" + sql_text(kode_pos) + "'," + _
                                           "   telepon = '" + sql_text(telepon) + "'," + _
                                           "   fax = '" + sql_text(fax) + "'," + _
                                           "   e_mail = '" + sql_text(e_mail) + "'," + _
                                           "   website = '" + sql_text(website) + "'," + _
                                           "   id_currency = '" + sql_text(id_currency) + "'," + _
                                           "   cara_bayar = '" + sql_text(cara_bayar) + "'," + _
                                           "   Active = '" + sql_text(active) + "'," + _
                                           "   update_by = '" + var_user_id + "'," + _
                                           "   update_at = '" + lib_setting.GetDateTime + "' " + _
                                           "WHERE " + _
                                           "   id='" + sql_text(id) + "'", ret_hasil)
            Case Else
                lib_data_remote.GetExecute("DELETE FROM db_express.tb_exp_mst_eks WHERE " + _
                                           "   id = '" + sql_text(id) + "'", ret_hasil)

        End Select
    End Sub


End Class
