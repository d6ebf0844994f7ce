''' <summary>
''' Reads, numbers, writes and deletes shipment transaction rows in db_express.tb_exp_trs_eks, and
''' updates contact fields of rows in tb_exp_mst_des, by building SQL text and passing it to
''' lib_data_remote.GetExecute. Text values go through EscapeSql before being placed inside quoted
''' literals, while the user id and timestamps come from var_user_id and lib_setting.GetDateTime.
''' Every call hands the shared ret_hasil field to GetExecute, so it reflects whichever call ran
''' last. get_code produces the next EXP number, which set_data can then insert with "Simpan".
''' </summary>
Public Class PengirimanBarang_Operation_class
    ''' <summary>
    ''' Shared by all methods of an instance and handed to each GetExecute call, so its content
    ''' belongs to the most recent query only.
    ''' </summary>
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Doubles each backslash and single quote so the value cannot end its quoted literal, e.g.
    ''' O'Neil becomes O''Neil. Nothing is returned unchanged, and concatenating it yields an empty
    ''' string.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills tbl_ekspedisi with the transaction plus the courier, sender and recipient names. The
    ''' INNER JOINs drop a transaction whose ids lack a master row. Matching uses LIKE, so % or _ in
    ''' no_transaksi act as wildcards and may return several rows.
    ''' </summary>
    Public Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal no_transaksi As String)
        lib_data_remote.GetExecute( _
            "SELECT " + _
            "    A.*, " + _
            "    B.nama as nama_ekspedisi, " + _
            "    C.nama as nama_pengirim, " + _
            "    D.nama as nama_penerima " + _
            "FROM " + _
            "    db_express.tb_exp_trs_eks A INNER JOIN " + _
            "    db_express.tb_exp_mst_eks B ON A.id_ekspedisi = B.id INNER JOIN " + _
            "    db_express.tb_exp_mst_snd C ON A.id_pengirim = C.id INNER JOIN " + _
            "    db_express.tb_exp_mst_des D ON A.id_penerima = D.id " + _
            "WHERE " + _
            "    A.no_transaksi LIKE '" + EscapeSql(no_transaksi) + "'" _
        , ret_hasil, tbl_ekspedisi)
    End Sub

    Public Function get_code() As String
        Dim x, y As String
        Dim tbl_data As New DataTable

        ' Takes the highest six-character suffix among this year's EXP rows. Sorting the text
        ' works because the suffixes are fixed width. The month is not filtered, so the counter
        ' runs on through the year and restarts only in a new year.
        lib_data_remote.GetExecute( _
            "SELECT   " + _
            " RIGHT(no_transaksi, 6) AS no_transaksi " + _
            "FROM " + _
            "   db_express.tb_exp_trs_eks " + _
            "WHERE " + _
            "   id_transaksi = 'EXP' AND " + _
            "   YEAR(tgl_transaksi) = " + CStr(NowDate.Year) + " " + _
            "ORDER BY " + _
            "   RIGHT(no_transaksi, 6) DESC " + _
            "LIMIT 1" _
        , ret_hasil, tbl_data)

        ' Two-digit year and month with zero padding, e.g. 2025 and 3 give "25" and "03".
        x = Right("00" + NowDate.Year.ToString, 2)
        y = Right("00" + NowDate.Month.ToString, 2)
        Dim z As String = "000001"

        If tbl_data.Rows.Count > 0 Then
            ' Once the last suffix reaches 999999, numbering starts again at 000001.
            If CInt(tbl_data.Rows(0)(0)) >= 999999 Then
                z = "000001"
            Else
                ' Example: a last suffix of "000041" becomes 42, padded to "000042".
                z = Right("000000" + CStr(CInt(tbl_data.Rows(0)(0)) + 1), 6)

            End If
        End If

        ' Gives, for example, "EXP/25/03/000042".
        Return "EXP/" + x + "/" + y + "/" + z
    End Function

    ''' <summary>
    ''' operation selects the statement: "Simpan" inserts, "Ubah" updates, and any other value,
    ''' including Nothing, deletes by no_transaksi.
    ''' </summary>
    Public Sub set_data(ByVal no_transaksi As String, ByVal tgl_transaksi As DateTime, ByVal tipe_layanan As String, ByVal id_pengirim As String, ByVal id_penerima As String, ByVal id_ekspedisi As String, ByVal no_resi As String, ByVal cara_bayar As String, ByVal jenis_barang As String, ByVal detail_barang As String, ByVal jumlah As Integer, ByVal berat_kg As Double, ByVal catatan As String, ByVal operation As String)
        Select Case operation
            Case "Simpan"
                ' VALUES is positional, so this order must match the table's column order. The row
                ' starts with status 'Input' and the same user and time as both creator and
                ' updater. berat_kg uses invariant culture, so its decimal separator is always a
                ' dot.
                lib_data_remote.GetExecute( _
                    "INSERT INTO db_express.tb_exp_trs_eks VALUES " + _
                    "('EXP','" + EscapeSql(no_transaksi) + "','" + lib_reform.SetDateToSystem(tgl_transaksi) + "','" + EscapeSql(tipe_layanan) + "','" + EscapeSql(id_pengirim) + "','" + EscapeSql(id_penerima) + "','" + EscapeSql(id_ekspedisi) + "','" + EscapeSql(no_resi) + "','" + EscapeSql(cara_bayar) + "','" + EscapeSql(jenis_barang) + "','" + EscapeSql(detail_barang) + "'," + CStr(jumlah) + "," + berat_kg.ToString(System.Globalization.CultureInfo.InvariantCulture) + ",'" + EscapeSql(catatan) + "','Input','" + var_user_id + "','" + lib_setting.GetDateTime + "','" + var_user_id + "','" + lib_setting.GetDateTime + "')" _
                , ret_hasil)

            ' Only descriptive and audit columns change. no_transaksi serves as the key, and
            ' tgl_transaksi is ignored.
            Case "Ubah"
                lib_data_remote.GetExecute( _
                    "UPDATE db_express.tb_exp_trs_eks SET " + _
                    "    tipe_layanan = '" + EscapeSql(tipe_layanan) + "', " + _
                    "   id_pengirim = '" + EscapeSql(id_pengirim) + "', " + _
                    "   id_penerima = '" + EscapeSql(id_penerima) + "', " + _
                    "   id_ekspedisi = '" + EscapeSql(id_ekspedisi) + "', " + _
                    "   no_resi = '" + EscapeSql(no_resi) + "', " + _
                    "   cara_bayar = '" + EscapeSql(cara_bayar) + "', " + _
                    "   jenis_barang = '" + EscapeSql(jenis_barang) + "', " + _
                    "   detail_barang = '" + EscapeSql(detail_barang) + "', " + _
                    "   jumlah = " + CStr(jumlah) + ", " + _
                    "   berat_kg = " + berat_kg.ToString(System.Globalization.CultureInfo.InvariantCulture) + ", " + _
                    "   catatan = '" + EscapeSql(catatan) + "', " + _
                    "   update_by = '" + var_user_id + "', " + _
                    "   update_at = '" + lib_setting.GetDateTime + "' " + _
                    "WHERE " + _
                    "    no_transaksi = '" + EscapeSql(no_transaksi) + "'" _
                , ret_hasil)
            Case Else
                lib_data_remote.GetExecute( _
                    "DELETE FROM db_express.tb_exp_trs_eks WHERE " _
                    + "   no_transaksi = '" + EscapeSql(no_transaksi) + "'" _
                , ret_hasil)
        End Select


    End Sub

    ''' <summary>
    ''' Updates the recipient master row with this id, including its id_pengirim link, and stamps
    ''' update_by and update_at. If no row has this id, nothing changes.
    ''' </summary>
    Public Sub set_kontak(ByVal id As String, ByVal kontak As String, ByVal alamat As String, ByVal telepon As String, ByVal e_mail As String, ByVal id_pengirim As String)
        lib_data_remote.GetExecute( _
            "UPDATE db_express.tb_exp_mst_des SET " + _
            "   kontak = '" + EscapeSql(kontak) + "', " + _
            "  alamat = '" + EscapeSql(alamat) + "', " + _
            "  telepon = '" + EscapeSql(telepon) + "', " + _
            "  e_mail = '" + EscapeSql(e_mail) + "', " + _
            "  id_pengirim = '" + EscapeSql(id_pengirim) + "', " + _
            "  update_by = '" + var_user_id + "', " + _
            "  update_at = '" + lib_setting.GetDateTime + "' " + _
            "WHERE " + _
            "   id='" + EscapeSql(id) + "'" _
        , ret_hasil)
    End Sub

End Class
