' Queries shipment transactions joined to their carrier, sender and recipient names, filtered by
' an inclusive date range and a set of LIKE patterns. get_data returns one page of rows, newest
' input first. get_hitung_data runs the same joins and filters to count all matches, so a caller
' can size its paging. Both methods build their patterns the same way and pass ret_hasil to
' GetExecute. A filter change must be made in both methods, or the count and the pages will
' disagree.
Imports ActDatabase

Public Class PengirimanBarang_class
    Public ret_hasil As String
    Public Sub New()
        ret_hasil = ""
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so user text stays within its quoted literal. % and _
    ''' typed by the user still act as wildcards.
    ''' </summary>
    Private Function aman_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Fills tbl_ekspedisi with at most limit rows, skipping the first offset matches. For example,
    ''' limit 50 with offset 100 gives the 101st to 150th rows in the order below.
    ''' </summary>
    Public Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal tgl_dari As Date, ByVal tgl_sampai As Date, ByVal nama_ekspedisi As String, _
                        ByVal no_transaksi As String, ByVal no_resi As String, ByVal tipe_layanan As String, ByVal nama_pengirim As String, _
                        ByVal nama_penerima As String, ByVal jenis_barang As String, ByVal limit As Integer, ByVal offset As Integer)
        ' Dropdown-style filters use a prefix match. "Seluruh" becomes "" and then "%", which
        ' matches everything. Any other value, such as "Reg", becomes "Reg%".
        nama_ekspedisi = Replace(nama_ekspedisi, "Seluruh", "") & "%"
        ' Free-text numbers use a contains match. Empty input turns "%%" into "%".
        no_transaksi = Replace("%" & no_transaksi & "%", "%%", "%")
        no_resi = Replace("%" & no_resi & "%", "%%", "%")
        tipe_layanan = Replace(tipe_layanan, "Seluruh", "") & "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") & "%"
        nama_penerima = Replace(nama_penerima, "Seluruh", "") & "%"
        jenis_barang = Replace(jenis_barang, "Seluruh", "") & "%"

        ' Both date bounds are inclusive and are formatted by lib_reform.SetDateToSystem. The %
        ' signs in DATE_FORMAT are fixed text, giving day, short month name and two-digit year.
        ' Sorting by no_transaksi after input_at keeps the page order fixed when input times tie.
        ' limit and offset are integers placed straight into the clause.
        lib_data_remote.GetExecute("" & _
                           "SELECT " & _
                           "    DATE_FORMAT(A.tgl_transaksi, '%d %b %y') as tgl_transaksi," & _
                           "    A.no_transaksi," & _
                           " " & _
                           "    C.nama as nama_pengirim," & _
                           "    D.nama as nama_penerima," & _
                           " " & _
                           "    D.kontak as kontak_penerima," & _
                           " " & _
                           "    D.alamat, " & _
                           "    D.telepon, " & _
                           "    D.e_mail," & _
                           " " & _
                           "    B.nama as nama_ekspedisi, " & _
                           "    A.tipe_layanan, " & _
                           "    A.no_resi, " & _
                           "    A.cara_bayar, " & _
                           "    A.jenis_barang, " & _
                           "    A.detail_barang, " & _
                           "    A.jumlah, " & _
                           "    A.berat_kg, " & _
                           "    A.status, " & _
                           "    A.input_by, " & _
                           "    A.input_at, " & _
                           "    A.update_by, " & _
                           "    A.update_at " & _
                           "FROM " & _
                           "    db_express.tb_exp_trs_eks A INNER JOIN " & _
                           "    db_express.tb_exp_mst_eks B ON A.id_ekspedisi = B.id INNER JOIN " & _
                           "    db_express.tb_exp_mst_snd C ON A.id_pengirim = C.id INNER JOIN " & _
                           "    db_express.tb_exp_mst_des D ON A.id_penerima = D.id " & _
                           "WHERE " & _
                           "    A.tgl_transaksi >= '" & lib_reform.SetDateToSystem(tgl_dari) & "' AND " & _
                           "    A.tgl_transaksi <= '" & lib_reform.SetDateToSystem(tgl_sampai) & "' AND " & _
                           "    B.nama LIKE '" & aman_sql(nama_ekspedisi) & "' AND " & _
                           "    A.no_transaksi LIKE '" & aman_sql(no_transaksi) & "' AND " & _
                           "    A.no_resi LIKE '" & aman_sql(no_resi) & "' AND " & _
                           "    A.tipe_layanan LIKE '" & aman_sql(tipe_layanan) & "' AND " & _
                           "    C.nama LIKE '" & aman_sql(nama_pengirim) & "' AND " & _
                           "    D.nama LIKE '" & aman_sql(nama_penerima) & "' AND " & _
                           "    A.jenis_barang LIKE '" & aman_sql(jenis_barang) & "' " & _
                           "ORDER BY " & _
                           "    A.input_at DESC, " & _
                           "    A.no_transaksi DESC " & _
                           "LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_ekspedisi)
    End Sub

    ''' <summary>
    ''' Counts the rows that get_data would return across all pages. It has no ORDER BY and no
    ''' LIMIT, so the result is the total a pager needs.
    ''' </summary>
    Public Function get_hitung_data(ByVal tgl_dari As Date, ByVal tgl_sampai As Date, ByVal nama_ekspedisi As String, _
                                    ByVal no_transaksi As String, ByVal no_resi As String, ByVal tipe_layanan As String, _
                                    ByVal nama_pengirim As String, ByVal nama_penerima As String, ByVal jenis_barang As String) As Integer

        Dim tbl_slide As DataTable = New DataTable

        ' Pattern building matches get_data line for line, so both queries see the same filter.
        nama_ekspedisi = Replace(nama_ekspedisi, "Seluruh", "") & "%"
        no_transaksi = Replace("%" & no_transaksi & "%", "%%", "%")
        no_resi = Replace("%" & no_resi & "%", "%%", "%")
        tipe_layanan = Replace(tipe_layanan, "Seluruh", "") & "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") & "%"
        nama_penerima = Replace(nama_penerima, "Seluruh", "") & "%"
        jenis_barang = Replace(jenis_barang, "Seluruh", "") & "%"


        ' COUNT over the inner joins counts only transactions whose carrier, sender and recipient
        ' all exist. get_data applies the same rule.
        lib_data_remote.GetExecute("" & _
                            "SELECT " & _
                            "   COUNT(A.no_transaksi) AS total_data " & _
                            "FROM " & _
                            "    db_express.tb_exp_trs_eks A INNER JOIN " & _
                            "    db_express.tb_exp_mst_eks B ON A.id_ekspedisi = B.id INNER JOIN " & _
                            "    db_express.tb_exp_mst_snd C ON A.id_pengirim = C.id INNER JOIN " & _
                            "    db_express.tb_exp_mst_des D ON A.id_penerima = D.id " & _
                            "WHERE " & _
                            "    A.tgl_transaksi >= '" & lib_reform.SetDateToSystem(tgl_dari) & "' AND " & _
                            "    A.tgl_transaksi <= '" & lib_reform.SetDateToSystem(tgl_sampai) & "' AND " & _
                            "    B.nama LIKE '" & aman_sql(nama_ekspedisi) & "' AND " & _
                            "    A.no_transaksi LIKE '" & aman_sql(no_transaksi) & "' AND " & _
                            "    A.no_resi LIKE '" & aman_sql(no_resi) & "' AND " & _
                            "    A.tipe_layanan LIKE '" & aman_sql(tipe_layanan) & "' AND " & _
                            "    C.nama LIKE '" & aman_sql(nama_pengirim) & "' AND " & _
                            "    D.nama LIKE '" & aman_sql(nama_penerima) & "' AND " & _
                            "    A.jenis_barang LIKE '" & aman_sql(jenis_barang) & "'", ret_hasil, tbl_slide)

        ' An empty result table gives 0 instead of failing on Rows(0). Otherwise the single COUNT
        ' value is converted to Integer.
        If tbl_slide.Rows.Count = 0 Then Return 0
        Return CInt(tbl_slide.Rows(0)("total_data"))
    End Function
End Class
