''' <summary>
''' Loads the printable details of one shipment transaction into the caller's DataTable for a
''' report, selecting it by its transaction number. get_data builds a single MySQL query that joins
''' the transaction to its expedition, recipient and sender rows. It then hands the query, ret_hasil
''' and the table to lib_data_remote.GetExecute.
''' </summary>
Public Class PengirimanBarang_Report_class
    Public ret_hasil As String = ""

    Sub get_data(ByRef tbl_pengiriman As DataTable, ByVal no_transaksi As String)
        ' The inner joins drop any transaction whose expedition, recipient or sender row is
        ' missing. Weight is split into whole kilograms and leftover grams. For example, 2.35 kg
        ' gives berat_kg 2 and berat_gram 2350 - 2000 = 350. A select alias is not visible inside
        ' the same select list in MySQL, so berat_kg in the gram expression is the stored value,
        ' not the truncated one. Backslashes are doubled before quotes are doubled, so the number
        ' is matched exactly as a MySQL string literal.
        Dim sql As String = "SELECT " & _
                "   A.id_transaksi, " & _
                "   A.no_transaksi, " & _
                "   A.tgl_transaksi, " & _
                "   A.no_resi, " & _
                "   D.nama as nama_pengirim, " & _
                "   A.id_ekspedisi, " & _
                "   B.no_account, " & _
                "   C.destination_code, " & _
                "   C.nama as perusahaan_penerima, " & _
                "   C.kontak as nama_penerima, " & _
                "   C.alamat as alamat_penerima, " & _
                "   C.kota as kota_penerima, " & _
                "   C.provinsi as provinsi_penerima, " & _
                "   C.negara as negara_penerima, " & _
                "   C.kode_pos as kode_pos_penerima, " & _
                "   C.telepon as telepon_penerima, " & _
                "   C.fax as fax_penerima, " & _
                "   C.e_mail as e_mail_penerima, " & _
                "   C.website as website_penerima, " & _
                "   A.tipe_layanan, " & _
                "   A.cara_bayar, " & _
                "   A.jenis_barang, " & _
                "   A.detail_barang, " & _
                "   A.jumlah, " & _
                "   TRUNCATE(A.berat_kg, 0) AS berat_kg, " & _
                "   (berat_kg * 1000) - (TRUNCATE(berat_kg, 0) * 1000) AS berat_gram, " & _
                "   A.catatan, " & _
                "   A.status, " & _
                "   A.input_by, " & _
                "   A.input_at, " & _
                "   A.update_by, " & _
                "   A.update_at " & _
                "FROM " & _
                "   db_express.tb_exp_trs_eks A " & _
                "INNER JOIN " & _
                "   db_express.tb_exp_mst_eks B ON A.id_ekspedisi = B.id " & _
                "INNER JOIN " & _
                "   db_express.tb_exp_mst_des C ON A.id_penerima = C.id " & _
                "INNER JOIN " & _
                "   db_express.tb_exp_mst_snd D ON A.id_pengirim = D.id " & _
                "WHERE " & _
                "   A.no_transaksi = '" & Replace(Replace(no_transaksi, "\", "\\"), "'", "''") & "'"
        lib_data_remote.GetExecute(sql, ret_hasil, tbl_pengiriman)
    End Sub

End Class
