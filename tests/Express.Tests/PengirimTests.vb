''' <summary>
''' Exercises the sender records: Pengirim_Operation_class saves, updates and deletes them, and
''' Pengirim_class, the picker and the report read them back. Fixtures use the ids T5.S1 and T5.S2,
''' which the recipient tests also use. simpan deletes before each save and requires "SUKSES". Each
''' test removes its ids in a Finally, so a failed assertion leaves no sender behind.
''' </summary>
<Collection("Database")>
Public Class PengirimTests
    Private lib_operation As New Pengirim_Operation_class

    Private Sub simpan(ByVal id As String, ByVal nama As String, ByVal active As String)
        ' Deleting first lets the save succeed when the id was left by an earlier run; the later
        ' refusal of a duplicate depends on this order.
        lib_operation.set_data(id, "", "", "Hapus")
        lib_operation.set_data(id, nama, active, "Simpan")
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
    End Sub

    ''' <summary>
    ''' Deletes each id given, so one call can clear any number of fixtures.
    ''' </summary>
    Private Sub hapus(ByVal ParamArray id() As String)
        For Each i As String In id
            lib_operation.set_data(i, "", "", "Hapus")
        Next
    End Sub

    <Fact>
    Public Sub Pengirim_disimpan_diubah_difilter_dan_dihapus()
        simpan("T5.S1", "T5-Uji Pengirim Satu", "Y")
        simpan("T5.S2", "T5-Uji Pengirim Dua", "Y")
        Try
            ' A second sender with a saved id is refused; the dialog finds saved ids and names.
            lib_operation.set_data("T5.S1", "T5-Uji Lain", "Y", "Simpan")
            Assert.NotEqual("SUKSES", lib_operation.ret_hasil)
            Dim tbl As New DataTable
            lib_operation.get_data(tbl, "T5.S1", "", "All")
            Assert.Equal(1, tbl.Rows.Count)
            ' The name search ignores case and finds T5.S1 from its lowercase name.
            lib_operation.get_data(tbl, "", "t5-uji pengirim satu", "All")
            Assert.Equal({"T5.S1"}, ids(tbl))

            ' After the update T5.S2 is inactive under a new name; the Aktif query then returns
            ' only T5.S1, and the Pasif query with "dua" returns the new name.
            lib_operation.set_data("T5.S2", "T5-Uji Pengirim Dua Ubah", "N", "Ubah")
            Dim lib_pengirim As New Pengirim_class
            lib_pengirim.get_data(tbl, "T5.S", "", "Aktif", 10, 0)
            Assert.Equal({"T5.S1"}, ids(tbl))
            lib_pengirim.get_data(tbl, "T5.S", "dua", "Pasif", 10, 0)
            Assert.Equal("T5-Uji Pengirim Dua Ubah", tbl.Rows(0)("nama"))
            ' An empty status matches both; pages follow the id order.
            Assert.Equal(2, lib_pengirim.get_hitung_data("T5.S", "", ""))
            ' With a limit of 1 and an offset of 1, the second of T5.S1 and T5.S2 in id order is
            ' returned.
            lib_pengirim.get_data(tbl, "T5.S", "", "", 1, 1)
            Assert.Equal({"T5.S2"}, ids(tbl))

            lib_operation.set_data("T5.S1", "", "", "Hapus")
            ' Counting the deleted id gives 0 under an empty status, which counts active and
            ' inactive rows alike.
            Assert.Equal(0, lib_pengirim.get_hitung_data("T5.S1", "", ""))
        Finally
            hapus("T5.S1", "T5.S2")
        End Try
    End Sub

    <Fact>
    Public Sub Pemilih_pengirim_mencari_aktif_menurut_id_atau_nama()
        simpan("T5.S1", "T5-Uji Pengirim Satu", "Y")
        simpan("T5.S2", "T5-Uji Pengirim Dua", "N")
        Try
            ' The picker sends its text as both terms and the column header ("Id", "Nama") as order_by.
            Dim lib_browser As New Pengirim_Browser_class
            Dim tbl As New DataTable
            lib_browser.get_data(tbl, "T5.S", "T5.S", 10, 0, "Id")
            ' T5.S2 is inactive, so the picker offers and counts only T5.S1.
            Assert.Equal({"T5.S1"}, ids(tbl))
            Assert.Equal(1, lib_browser.get_hitung_data("T5.S", "T5.S", "Id"))
            lib_browser.get_data(tbl, "T5.S", "T5.S", 10, 0, "Nama")
            ' Under "Nama" the text is matched against names, and no name contains "T5.S".
            Assert.Equal(0, tbl.Rows.Count)
            lib_browser.get_data(tbl, "uji pengirim satu", "uji pengirim satu", 10, 0, "Nama")
            Assert.Equal({"T5.S1"}, ids(tbl))
            ' The recipient dialog turns the chosen name into the id it saves.
            Assert.Equal("T5.S1", lib_browser.get_id("T5-Uji Pengirim Satu"))
            Assert.Equal("T5-Uji Pengirim Dua", lib_browser.get_nama("T5.S2"))
        Finally
            hapus("T5.S1", "T5.S2")
        End Try
    End Sub

    <Fact>
    Public Sub Kode_pengirim_berikutnya_tiga_digit()
        simpan("098", "T5 Kode", "Y")
        Try
            ' 098 + 1 gives 099, keeping the three-digit zero padding.
            Assert.Equal("099", lib_operation.get_code())
        Finally
            hapus("098")
        End Try
    End Sub

    <Fact>
    Public Sub Laporan_pengirim_tercetak_dengan_filter()
        simpan("T5.S1", "T5-Uji Pengirim Satu", "Y")
        simpan("T5.S2", "T5-Uji Pengirim Dua", "N")
        Try
            Dim tbl As New DataTable
            Dim lib_report As New Pengirim_Report_class
            lib_report.get_data(tbl, "T5.S", "", "Aktif")
            Assert.Equal({"T5.S1"}, ids(tbl))
            Dim teks As String = cetak(New Pengirim_Report, tbl)
            Assert.Contains("nama=T5-Uji Pengirim Satu", teks)
            ' The inactive sender must be absent from the printed text, not merely from the table.
            Assert.DoesNotContain("T5-Uji Pengirim Dua", teks)
        Finally
            hapus("T5.S1", "T5.S2")
        End Try
    End Sub
End Class
