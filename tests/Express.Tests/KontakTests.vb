''' <summary>
''' Exercises the recipient records: Kontak_Operation_class saves, updates and deletes them, and the
''' list, picker and report classes read them back. Each test that needs data calls siapkan, which
''' first runs bersihkan and then saves two senders and two recipients that point at them by sender
''' id. Each such test ends in a Finally that runs bersihkan, so no row with a T5 id outlives it.
''' Because the class is in the "Database" xUnit collection, its tests never run in parallel with
''' other tests of that collection, which share the same tables and session globals.
''' </summary>
<Collection("Database")>
Public Class KontakTests
    Private lib_pengirim As New Pengirim_Operation_class
    Private lib_operation As New Kontak_Operation_class

    ''' <summary>
    ''' Deletion is keyed by the id; every other field is sent as an empty string with the "Hapus"
    ''' action.
    ''' </summary>
    Private Sub hapus(ByVal id As String)
        lib_operation.set_data(id, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
    End Sub

    Private Sub simpan(ByVal id As String, ByVal nama As String, ByVal kontak As String, ByVal alamat As String, ByVal id_pengirim As String, ByVal area As String, ByVal active As String)
        ' Deleting first means the save starts with no row of that id, even after an aborted
        ' earlier run. City, province, country, postcode and phone are fixed, so only the varied
        ' fields tell the records apart.
        hapus(id)
        lib_operation.set_data(id, "CGK", nama, kontak, alamat, "Bandung", "Jawa Barat", "Indonesia", "40111", "022-555", "", "t5@contoh.id", "", id_pengirim, area, active, "Simpan")
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
    End Sub

    ' Two senders and two recipients: T5.R1 (Ani, Domestik, sender Satu), T5.R2 (Bob, Internasional, sender Dua).
    Private Sub siapkan()
        ' Cleaning first lets siapkan run even when a previous run left its rows behind.
        bersihkan()
        lib_pengirim.set_data("T5.S1", "T5-Uji Pengirim Satu", "Y", "Simpan")
        lib_pengirim.set_data("T5.S2", "T5-Uji Pengirim Dua", "Y", "Simpan")
        ' The senders are saved first because the recipients name them through id_pengirim.
        simpan("T5.R1", "T5-Uji Penerima Satu", "Ani", "Jl. Lima 5", "T5.S1", "Domestik", "Y")
        simpan("T5.R2", "T5-Uji Penerima Dua", "Bob", "1 Orchard Rd", "T5.S2", "Internasional", "Y")
    End Sub

    ''' <summary>
    ''' Recipients are removed before the senders they refer to, in the reverse of siapkan's order.
    ''' </summary>
    Private Sub bersihkan()
        hapus("T5.R1")
        hapus("T5.R2")
        lib_pengirim.set_data("T5.S1", "", "", "Hapus")
        lib_pengirim.set_data("T5.S2", "", "", "Hapus")
    End Sub

    <Fact>
    Public Sub Kontak_disimpan_diubah_difilter_dan_dihapus()
        siapkan()
        Try
            Dim tbl As New DataTable
            ' The dialog loads the record with its sender's name.
            lib_operation.get_data(tbl, "T5.R1", "", "All")
            Assert.Equal("T5-Uji Pengirim Satu", tbl.Rows(0)("nama_pengirim"))

            Dim lib_kontak As New Kontak_class
            ' "Seluruh" matches every sender and area; rows come by area, then id.
            lib_kontak.get_data(tbl, "T5.R", "", "", "Aktif", "Seluruh", "Seluruh", 10, 0)
            Assert.Equal({"T5.R1", "T5.R2"}, ids(tbl))
            Assert.Equal(2, lib_kontak.get_hitung_data("T5.R", "", "", "Aktif", "Seluruh", "Seluruh"))
            ' The second search term matches the name without regard to case: "dua" finds "T5-Uji
            ' Penerima Dua" only.
            lib_kontak.get_data(tbl, "T5.R", "dua", "", "Aktif", "Seluruh", "Seluruh", 10, 0)
            Assert.Equal({"T5.R2"}, ids(tbl))
            ' The third search term matches the contact field, so "ani" finds Ani's record T5.R1
            ' and not Bob's.
            lib_kontak.get_data(tbl, "T5.R", "", "ani", "Aktif", "Seluruh", "Seluruh", 10, 0)
            Assert.Equal({"T5.R1"}, ids(tbl))
            ' The sender filter takes the sender's name, not its id, and "Seluruh" leaves the area
            ' unfiltered.
            lib_kontak.get_data(tbl, "T5.R", "", "", "Aktif", "T5-Uji Pengirim Dua", "Seluruh", 10, 0)
            Assert.Equal({"T5.R2"}, ids(tbl))
            ' Only T5.R1 is Domestik, so the area filter counts 1 of the 2.
            Assert.Equal(1, lib_kontak.get_hitung_data("T5.R", "", "", "Aktif", "Seluruh", "Domestik"))

            ' The update moves T5.R2 to sender T5.S1 and makes it inactive. The following Pasif
            ' query with sender Satu finds it only if both changes were stored.
            lib_operation.set_data("T5.R2", "SIN", "T5-Uji Penerima Dua", "Bob", "1 Orchard Rd", "", "", "Singapore", "", "", "", "", "", "T5.S1", "Internasional", "N", "Ubah")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)
            lib_kontak.get_data(tbl, "T5.R", "", "", "Pasif", "T5-Uji Pengirim Satu", "Seluruh", 10, 0)
            Assert.Equal({"T5.R2"}, ids(tbl))

            hapus("T5.R1")
            ' An empty status with "Seluruh" for sender and area counts the id under every status,
            ' so 0 shows that the row itself is gone.
            Assert.Equal(0, lib_kontak.get_hitung_data("T5.R1", "", "", "", "Seluruh", "Seluruh"))
        Finally
            bersihkan()
        End Try
    End Sub

    <Fact>
    Public Sub Pemilih_kontak_mencari_aktif_menurut_id_atau_nama()
        siapkan()
        Try
            ' Pengiriman Barang sends its area and no sender; the header text ("Id", "Nama") picks the field.
            Dim lib_browser As New Kontak_Browser_class
            Dim tbl As New DataTable
            ' The five search terms come first, then the area and the sender, limit 10, offset 0
            ' and the header. Area "Domestik" leaves only T5.R1.
            lib_browser.get_data(tbl, "T5.R", "T5.R", "T5.R", "T5.R", "T5.R", "Domestik", "", 10, 0, "Id")
            Assert.Equal({"T5.R1"}, ids(tbl))
            ' With an empty area both active recipients count, giving 2.
            Assert.Equal(2, lib_browser.get_hitung_data("T5.R", "T5.R", "T5.R", "T5.R", "T5.R", "", "", "Id"))
            lib_browser.get_data(tbl, "uji penerima dua", "uji penerima dua", "uji penerima dua", "uji penerima dua", "uji penerima dua", "", "", 10, 0, "Nama")
            Assert.Equal({"T5.R2"}, ids(tbl))
            ' Inactive recipients are not offered.
            lib_operation.set_data("T5.R2", "SIN", "T5-Uji Penerima Dua", "Bob", "", "", "", "", "", "", "", "", "", "T5.S2", "Internasional", "N", "Ubah")
            ' After T5.R2 becomes "N", the same name search that found it above counts 0.
            Assert.Equal(0, lib_browser.get_hitung_data("uji penerima dua", "uji penerima dua", "", "", "", "", "", "Nama"))
        Finally
            bersihkan()
        End Try
    End Sub

    <Fact>
    Public Sub Kode_kontak_berikutnya_enam_digit()
        simpan("000998", "T5 Kode", "", "", "", "Domestik", "Y")
        Try
            ' 000998 + 1 gives 000999, keeping the six-digit zero padding.
            Assert.Equal("000999", lib_operation.get_code())
        Finally
            hapus("000998")
        End Try
    End Sub

    <Fact>
    Public Sub Daftar_dan_label_kontak_tercetak()
        siapkan()
        Try
            Dim tbl As New DataTable
            Dim lib_report As New Kontak_Report_class
            lib_report.get_data(tbl, "T5.R", "", "", "Aktif", "Seluruh", "Internasional")
            Assert.Equal({"T5.R2"}, ids(tbl))
            ' The report names the sender column "pengirim", while the operation class's get_data
            ' names it "nama_pengirim".
            Assert.Equal("T5-Uji Pengirim Dua", tbl.Rows(0)("pengirim"))

            ' The label takes one exact id, not a part of one.
            Dim lib_label As New KontakLabel_Report_class
            lib_label.get_data(tbl, "T5.R")
            ' "T5.R" is a prefix of both ids yet yields no row.
            Assert.Equal(0, tbl.Rows.Count)
            lib_label.get_data(tbl, "T5.R1")
            ' The printed text must show the report's name and the fields bound from the row as
            ' name=value.
            Dim teks As String = cetak(New KontakLabel_Report, tbl)
            Assert.Contains("KontakLabel_Report", teks)
            Assert.Contains("nama=T5-Uji Penerima Satu", teks)
            Assert.Contains("alamat=Jl. Lima 5", teks)
        Finally
            bersihkan()
        End Try
    End Sub
End Class
