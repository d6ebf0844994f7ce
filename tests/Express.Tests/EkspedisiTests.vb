<Collection("Database")>
Public Class EkspedisiTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so ret_hasil here only holds results of the
    ''' running test.
    ''' </summary>
    Private lib_operation As New Ekspedisi_Operation_class

    ' Carrier ids stay three digits: a letter in the top id turns every get_code into "001".
    Private Sub simpan(ByVal id As String, ByVal nama As String, ByVal active As String)
        ' Deleting first lets the save start from no row with that id, even after a run that
        ' stopped before its cleanup.
        lib_operation.set_data(id, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
        ' The account is "T4-ACC-" plus the id, which the account search later matches by its
        ' prefix.
        lib_operation.set_data(id, "T4-ACC-" & id, nama, "Budi", "Jl. Tes", "Bandung", "Jawa Barat", "Indonesia", "40111", _
                               "022", "", "t4@contoh.id", "", "IDR", "Kredit", active, "Simpan")
        ' set_data leaves "SUKSES" in ret_hasil on success, otherwise the error text.
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
    End Sub

    ''' <summary>
    ''' The results are not checked, so cleanup never fails a test.
    ''' </summary>
    Private Sub hapus(ByVal ParamArray id() As String)
        For Each i As String In id
            lib_operation.set_data(i, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
        Next
    End Sub

    <Fact>
    Public Sub Kode_ekspedisi_berurutan_lalu_diubah_difilter_dan_dihapus()
        simpan("996", "T4 Kurir Satu", "Y")
        Try
            ' The dialog saves under get_code: one more than the top id, in three digits.
            Dim kode As String = lib_operation.get_code()
            Assert.Equal("997", kode)
            simpan(kode, "T4 Kurir Dua", "Y")
            ' With 997 now the top id, the next code is 998.
            Assert.Equal("998", lib_operation.get_code())

            ' "Ubah" changes the contact, payment method and active flag, which get_data then
            ' reads back.
            lib_operation.set_data("997", "T4-ACC-997", "T4 Kurir Dua", "Sari", "Jl. Dua", "Surabaya", "Jawa Timur", "Indonesia", "60111", _
                                   "031", "", "dua@contoh.id", "", "IDR", "Tunai", "N", "Ubah")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)
            Dim tbl As New DataTable
            lib_operation.get_data(tbl, "997", "", "All")
            Assert.Equal({"Sari", "Tunai", "N"}, {tbl.Rows(0)("kontak"), tbl.Rows(0)("cara_bayar"), tbl.Rows(0)("active")})

            Dim lib_ekspedisi As New Ekspedisi_class
            ' The lower-case name matches "T4 Kurir Dua", and "Pasif" keeps only the row whose
            ' active flag is N, here 997.
            lib_ekspedisi.get_data(tbl, "", "t4 kurir", "Pasif", 10, 0)
            Assert.Equal({"997"}, ids(tbl))
            ' The currency code IDR comes back joined to its name.
            Assert.Equal("Rupiah", tbl.Rows(0)("nama_currency"))
            ' Only 996 is active, so "Aktif" counts one.
            Assert.Equal(1, lib_ekspedisi.get_hitung_data("", "t4 kurir", "Aktif"))
            ' Pages follow the id order.
            Assert.Equal(2, lib_ekspedisi.get_hitung_data("", "t4 kurir", ""))
            ' With one row per page and 1 as the last argument, the second id in order, 997, comes
            ' back.
            lib_ekspedisi.get_data(tbl, "", "t4 kurir", "", 1, 1)
            Assert.Equal({"997"}, ids(tbl))

            lib_operation.set_data("996", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
            ' After its delete, a search by the id 996 counts nothing.
            Assert.Equal(0, lib_ekspedisi.get_hitung_data("996", "", ""))
        Finally
            ' Runs even when an assertion fails, so the test rows never stay behind.
            hapus("996", "997")
        End Try
    End Sub

    <Fact>
    Public Sub Pemilih_ekspedisi_mencari_aktif_menurut_id_nama_atau_akun()
        simpan("996", "T4 Kurir Satu", "Y")
        ' 996 is active and 997 is not, so a search that matches both must still return only 996.
        simpan("997", "T4 Kurir Dua", "N")
        Try
            ' The picker sends the lower-cased column header: "id", "nama", else the account.
            Dim lib_browser As New Ekspedisi_Browser_class
            Dim tbl As New DataTable
            lib_browser.get_data(tbl, "996", "996", "996", 10, 0, "id")
            Assert.Equal({"996"}, ids(tbl))
            lib_browser.get_data(tbl, "t4 kurir", "t4 kurir", "t4 kurir", 10, 0, "nama")
            Assert.Equal({"996"}, ids(tbl))
            Assert.Equal(1, lib_browser.get_hitung_data("t4 kurir", "t4 kurir", "t4 kurir", "nama"))
            ' "T4-ACC-99" matches both accounts; only the active 996 comes back.
            lib_browser.get_data(tbl, "T4-ACC-99", "T4-ACC-99", "T4-ACC-99", 10, 0, "no. account")
            Assert.Equal({"996"}, ids(tbl))
            ' The shipment screens show the chosen name and save the id behind it.
            Assert.Equal("996", lib_browser.get_id_ekspedisi("T4 Kurir Satu"))
            ' The lookup by id finds 997 although it is inactive.
            Assert.Equal("T4 Kurir Dua", lib_browser.get_nama_ekspedisi("997"))
        Finally
            hapus("996", "997")
        End Try
    End Sub

    <Fact>
    Public Sub Daftar_ekspedisi_dicetak()
        simpan("996", "T4 Kurir Satu", "Y")
        simpan("997", "T4 Kurir Dua", "N")
        Try
            Dim tbl As New DataTable
            Dim lib_report As New Ekspedisi_Report_class
            ' As in Ekspedisi_class, "Pasif" keeps only 997.
            lib_report.get_data(tbl, "", "t4 kurir", "Pasif")
            Assert.Equal({"997"}, ids(tbl))
            lib_report.get_data(tbl, "", "t4 kurir", "")
            Dim teks As String = cetak(New Ekspedisi_Report, tbl)
            Assert.Contains("id=996 | nama=T4 Kurir Satu" & Environment.NewLine & "id=997 | nama=T4 Kurir Dua", teks)
        Finally
            hapus("996", "997")
        End Try
    End Sub
End Class
