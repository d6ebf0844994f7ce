''' <summary>
''' Searches, numbers, inserts, updates and deletes destination records in
''' db_express.tb_exp_mst_des. Every query goes through lib_data_remote.GetExecute, and each call is
''' given the shared ret_hasil field. Filter values and field values are escaped by sql_text before
''' they are placed in the SQL text.
''' </summary>
Public Class Kontak_Operation_class
    Public ret_hasil As String = ""
    Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)
        ' Wraps the filter in wildcards and collapses doubled percent signs. An empty id becomes
        ' "%" and matches every row, while "12" becomes "%12%".
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        ' "All" turns into a bare wildcard. Any other value is compared by LIKE with no added
        ' wildcards, so it acts as an exact match unless it contains % or _.
        If active = "All" Then active = "%"
        ' Because of the INNER JOIN, a destination whose id_pengirim has no row in tb_exp_mst_snd
        ' is left out. The sender's name comes back as nama_pengirim.
        lib_data_remote.GetExecute("SELECT  " & _
                                   "   A.*, " & _
                                   "   B.nama as nama_pengirim " & _
                                   "FROM  " & _
                                   "   db_express.tb_exp_mst_des A " & _
                                   "INNER JOIN " & _
                                   "    db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id " & _
                                   "WHERE  " & _
                                   "   A.id LIKE '" & sql_text(id) & "' AND  " & _
                                   "   A.nama LIKE '" & sql_text(nama) & "' AND  " & _
                                   "   A.active LIKE '" & sql_text(active) & "'", ret_hasil, tbl_tujuan)
    End Sub
    Function get_code() As String
        Dim tbl As New DataTable
        ' Fetches only the first id in descending order, which get_code treats as the latest
        ' number in use.
        lib_data_remote.GetExecute("SELECT " & _
                                   "   A.id " & _
                                   "FROM " & _
                                   "   db_express.tb_exp_mst_des A " & _
                                   "ORDER BY " & _
                                   "   A.id DESC LIMIT 1", ret_hasil, tbl)
        If tbl.Rows.Count > 0 Then
            Try
                ' Adds one to the numeric id and left-pads it with zeros. For example, "000123"
                ' gives 124 and then "000124"; Right keeps only the last six characters.
                get_code = Right("000000" & CStr(CInt(tbl.Rows(0).Item(0)) + 1), 6)
            Catch ex As Exception
                ' An id that CInt cannot convert falls back to the first code.
                get_code = "000001"
            End Try
        Else
            ' An empty table also starts numbering at "000001".
            get_code = "000001"
        End If
    End Function
    Sub set_data(ByVal id As String, ByVal destination_code As String, ByVal nama As String, ByVal kontak As String, ByVal alamat As String, ByVal kota As String, ByVal provinsi As String, ByVal negara As String, ByVal kode_pos As String, ByVal telepon As String, ByVal fax As String, ByVal e_mail As String, ByVal website As String, ByVal id_pengirim As String, ByVal area As String, ByVal active As String, ByVal operation As String)
        ' "Simpan" inserts and "Ubah" updates. Any other operation string deletes the row with
        ' this id.
        Select Case operation
            Case "Simpan"
                ' Has no column list, so the values must follow the table's column order: the
                ' sixteen parameters, then the user id and timestamp twice, once for the creating
                ' user and time and once for the updating user and time.
                lib_data_remote.GetExecute("INSERT INTO db_express.tb_exp_mst_des VALUES " & _
                                    "('" & sql_text(id) & "','" & sql_text(destination_code) & "','" & sql_text(nama) & "','" & sql_text(kontak) & "','" & _
                                    sql_text(alamat) & "','" & sql_text(kota) & "','" & sql_text(provinsi) & "','" & sql_text(negara) & "','" & sql_text(kode_pos) & "','" & _
                                    sql_text(telepon) & "','" & sql_text(fax) & "','" & sql_text(e_mail) & "','" & sql_text(website) & "','" & sql_text(id_pengirim) & "','" & sql_text(area) & "','" & sql_text(active) & "','" & _
                                    var_user_id & "','" & _
                                    lib_setting.GetDateTime() & "','" & _
                                    var_user_id & "','" & _
                                    lib_setting.GetDateTime() & "')", ret_hasil)
            Case "Ubah"
                ' The id is used only as the key and is never changed. The area parameter is
                ' stored in the tipe_layanan column.
                lib_data_remote.GetExecute("UPDATE db_express.tb_exp_mst_des SET " & _
                                    "   destination_code = '" & sql_text(destination_code) & "', " & _
                                    "  nama = '" & sql_text(nama) & "', " & _
                                    "  kontak = '" & sql_text(kontak) & "', " & _
                                    "  alamat = '" & sql_text(alamat) & "', " & _
                                    "  kota = '" & sql_text(kota) & "', " & _
                                    "  provinsi = '" & sql_text(provinsi) & "', " & _
                                    "  negara = '" & sql_text(negara) & "', " & _
                                    "  kode_pos = '" & sql_text(kode_pos) & "', " & _
                                    "  telepon = '" & sql_text(telepon) & "', " & _
                                    "  fax = '" & sql_text(fax) & "', " & _
                                    "  e_mail = '" & sql_text(e_mail) & "', " & _
                                    "  website = '" & sql_text(website) & "', " & _
                                    "  id_pengirim = '" & sql_text(id_pengirim) & "', " & _
                                    "  tipe_layanan = '" & sql_text(area) & "', " & _
                                    "  Active = '" & sql_text(active) & "', " & _
                                    "  update_by = '" & var_user_id & "', " & _
                                    "  update_at = '" & lib_setting.GetDateTime() & "' " & _
                                    "WHERE " & _
                                    "   id='" & sql_text(id) & "'", ret_hasil)
            Case Else
                ' Removes at most the rows matching this id; no other parameter is used here.
                lib_data_remote.GetExecute("DELETE FROM db_express.tb_exp_mst_des WHERE    id = '" & sql_text(id) & "'", ret_hasil)
        End Select
    End Sub
    ''' <summary>
    ''' Same escaping as the report class: backslashes and single quotes are doubled before the
    ''' value is placed inside quotes.
    ''' </summary>
    Private Shared Function sql_text(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
