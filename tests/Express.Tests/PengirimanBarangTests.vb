''' <summary>
''' Tests shipment records against the shared database session: saving, changing and deleting them,
''' reading back filtered and paged lists, numbering, printing, and lookup by receipt number. The
''' constructor first calls Dispose to clear leftovers, then seeds two carriers, two senders and two
''' recipients with T6T ids. Dispose deletes the shipments of those senders before the rows they
''' refer to. Kirim saves one shipment whose sender and recipient share an index, and Hitung counts
''' matches with every filter defaulting to match-all. xUnit builds a new instance for each test, so
''' each test starts from the same seed.
''' </summary>
<Collection("Database")>
Public Class PengirimanBarangTests
    Implements IDisposable
    ' Carriers, senders and recipients T6T*; shipments dated 2001 (outside get_code's year) unless a test needs today.
    Private ReadOnly lib_operation As New PengirimanBarang_Operation_class
    ''' <summary>
    ''' Read side for lists and counts, while lib_operation does the writing; ret_hasil on
    ''' lib_operation holds the result of its latest call.
    ''' </summary>
    Private ReadOnly lib_pengiriman As New PengirimanBarang_class

    Public Sub New()
        ' Clearing first keeps rows from an aborted earlier run from clashing with the seed on
        ' Simpan.
        Dispose()
        Dim lib_ekspedisi As New Ekspedisi_Operation_class
        ' The account ACC-T6A reappears on the printed form as no_account.
        lib_ekspedisi.set_data("T6TK1", "ACC-T6A", "T6T Kurir A", "", "", "", "", "", "", "", "", "", "", "IDR", "Kredit", "Y", "Simpan")
        lib_ekspedisi.set_data("T6TK2", "ACC-T6B", "T6T Kurir B", "", "", "", "", "", "", "", "", "", "", "IDR", "Tunai", "Y", "Simpan")
        Dim lib_pengirim As New Pengirim_Operation_class
        lib_pengirim.set_data("T6TS1", "T6T Pengirim A", "Y", "Simpan")
        lib_pengirim.set_data("T6TS2", "T6T Pengirim B", "Y", "Simpan")
        Dim lib_kontak As New Kontak_Operation_class
        ' Each recipient belongs to the sender with the same index (T6TR1 to T6TS1, T6TR2 to
        ' T6TS2), which is the pairing Kirim relies on.
        lib_kontak.set_data("T6TR1", "CGK", "T6T Penerima A", "Ani", "Jl. A 1", "Bandung", "Jawa Barat", "Indonesia", "40111", "022-1", "", "a@t6.id", "", "T6TS1", "Domestik", "Y", "Simpan")
        lib_kontak.set_data("T6TR2", "SIN", "T6T Penerima B", "Bob", "1 Orchard", "Singapore", "", "Singapore", "2388", "+65-2", "", "b@t6.sg", "", "T6TS2", "Internasional", "Y", "Simpan")
        ' Only the last save is checked, because ret_hasil reflects just the latest set_data on
        ' this instance.
        Assert.Equal("SUKSES", lib_kontak.ret_hasil)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim hasil As String = ""
        ' Shipments are removed first because they refer to the carriers, senders and recipients.
        ' @p0 and @p1 bind to the array in order, and the outcome in hasil is ignored.
        lib_data_remote.GetExecute("DELETE FROM db_express.tb_exp_trs_eks WHERE id_pengirim IN (@p0, @p1)", {"T6TS1", "T6TS2"}, hasil)
        ' Each removal uses a fresh object with blank fields and "Hapus", and no result is
        ' checked, so rows that are already absent do not fail setup.
        For Each id In {"T6TK1", "T6TK2"} : Call New Ekspedisi_Operation_class().set_data(id, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus") : Next
        For Each id In {"T6TS1", "T6TS2"} : Call New Pengirim_Operation_class().set_data(id, "", "", "Hapus") : Next
        ' T6TR3 is only created inside the first test, but it is removed after every test.
        For Each id In {"T6TR1", "T6TR2", "T6TR3"} : Call New Kontak_Operation_class().set_data(id, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus") : Next
    End Sub

    Private Sub Kirim(ByVal no As String, ByVal tgl As Date, ByVal tipe As String, ByVal nomor As Integer, ByVal id_ekspedisi As String, ByVal resi As String, ByVal jenis As String)
        ' Goods, quantity 3, weight 2.345 and payment "Kredit" are fixed here. Later tests read
        ' them back, for example 2.345 printed as 2 kg and 345 g.
        lib_operation.set_data(no, tgl, tipe, "T6TS" & nomor, "T6TR" & nomor, id_ekspedisi, resi, "Kredit", jenis, "Buku", 3, 2.345, "catatan", "Simpan")
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
    End Sub

    Private Function Hitung(ByVal dari As Date, ByVal sampai As Date, Optional ByVal ekspedisi As String = "Seluruh", Optional ByVal no As String = "", Optional ByVal resi As String = "", _
                            Optional ByVal tipe As String = "Seluruh", Optional ByVal pengirim As String = "Seluruh", Optional ByVal penerima As String = "Seluruh", Optional ByVal jenis As String = "Seluruh") As Integer
        Return lib_pengiriman.get_hitung_data(dari, sampai, ekspedisi, no, resi, tipe, pengirim, penerima, jenis)
    End Function

    <Fact>
    Public Sub Pengiriman_disimpan_diubah_dihapus()
        Kirim("T6/TES/000001", #3/15/2001#, "Domestik", 1, "T6TK1", "R-T6-A", "Paket")
        ' The dialog saves the recipient's contact details back with the shipment.
        lib_operation.set_kontak("T6TR1", "Ani Baru", "Jl. A 2", "022-9", "ani@t6.id", "T6TS1")
        Dim dt As New DataTable
        ' The two numbers at the end are page size and offset, as the paging test shows. The
        ' number filter "T6/TES/" matches by part of the number.
        lib_pengiriman.get_data(dt, #3/1/2001#, #3/31/2001#, "", "T6/TES/", "", "", "", "", "", 10, 0)
        Assert.Equal(1, dt.Rows.Count)
        ' The date comes back as "15 Mar 01". Contact and address show the values saved by
        ' set_kontak, not the seeded ones.
        Assert.Equal({"15 Mar 01", "T6T Pengirim A", "T6T Penerima A", "Ani Baru", "Jl. A 2", "T6T Kurir A", "R-T6-A", "Kredit"}, _
                     {dt.Rows(0)("tgl_transaksi"), dt.Rows(0)("nama_pengirim"), dt.Rows(0)("nama_penerima"), dt.Rows(0)("kontak_penerima"), dt.Rows(0)("alamat"), dt.Rows(0)("nama_ekspedisi"), dt.Rows(0)("no_resi"), dt.Rows(0)("cara_bayar")})
        ' The dialog shows the shipment's own sender, though its recipient, not first in the dialog's
        ' list, has another sender since.
        Call New Kontak_Operation_class().set_data("T6TR3", "CGK", "T6T Penerima 0", "", "", "", "", "", "", "", "", "", "", "T6TS2", "Domestik", "Y", "Simpan")
        ' T6TR1 now belongs to T6TS2, so the form passes only if it takes the sender from the
        ' shipment itself.
        lib_operation.set_kontak("T6TR1", "Ani Baru", "Jl. A 2", "022-9", "ani@t6.id", "T6TS2")
        Using f As New PengirimanBarang_Operation_form
            ' In "Ubah" mode the typed number is loaded when the form is shown, so the combo is
            ' read after Show.
            f.int_operation = "Ubah"
            f.txtNomor.Text = "T6/TES/000001"
            f.Show()
            Assert.Equal("T6T Pengirim A", f.cboPengirim.Text)
        End Using
        ' "Ubah" changes everything but the number and the date; comma decimals still save the weight.
        berkoma(Sub() lib_operation.set_data("T6/TES/000001", #1/1/2002#, "Internasional", "T6TS2", "T6TR2", "T6TK2", "R-T6-B", "Tunai", "Dokumen", "Map", 1, 0.5, "", "Ubah"))
        ' The query still uses the 15 March 2001 date, since Ubah ignores the 1/1/2002 it was
        ' given.
        lib_pengiriman.get_data(dt, #3/15/2001#, #3/15/2001#, "", "T6/TES/", "", "", "", "", "", 10, 0)
        ' The weight reads back as 0.5, although it was saved under id-ID, where it would be
        ' written 0,5.
        Assert.Equal({"T6T Penerima B", "T6T Kurir B", "R-T6-B", "Dokumen", "1", "0.5"}, _
                     {dt.Rows(0)("nama_penerima"), dt.Rows(0)("nama_ekspedisi"), dt.Rows(0)("no_resi"), dt.Rows(0)("jenis_barang"), CStr(dt.Rows(0)("jumlah")), CStr(dt.Rows(0)("berat_kg"))})
        ' Hapus needs only the number; every other argument is left blank or zero.
        lib_operation.set_data("T6/TES/000001", Nothing, "", "", "", "", "", "", "", "", 0, 0, "", "Hapus")
        ' The range spans both years, so a zero proves deletion whatever date the row kept.
        Assert.Equal(0, Hitung(#1/1/2001#, #12/31/2002#, no:="T6/TES/"))
    End Sub

    <Fact>
    Public Sub Nomor_berlanjut_dalam_tahun_dan_mulai_lagi()
        Dim hari As Date = NowDate()
        Dim awal As String = lib_operation.get_code()
        Dim prefix As String = "EXP/" & Format(hari, "yy") & "/" & Format(hari, "MM") & "/"
        Assert.StartsWith(prefix, awal)
        Kirim(awal, hari, "Domestik", 1, "T6TK1", "R-T6-A", "Paket")
        ' The next code adds one to the last six digits, for example ...000007 giving ...000008,
        ' zero-padded to six places.
        Dim berikut As String = prefix & Format(CInt(Right(awal, 6)) + 1, "000000")
        Assert.Equal(berikut, lib_operation.get_code())
        ' Only this year's numbers count: a higher one of last year is passed over.
        Kirim("T6/LAMA/500000", hari.AddYears(-1), "Domestik", 1, "T6TK1", "R-T6-B", "Paket")
        Assert.Equal(berikut, lib_operation.get_code())
        ' 099999 is followed by 100000; from 999999 on, the sequence starts again at 000001.
        Kirim("T6/TES/099999", hari, "Domestik", 1, "T6TK1", "R-T6-C", "Paket")
        ' 099999 + 1 = 100000 still fits six digits.
        Assert.Equal(prefix & "100000", lib_operation.get_code())
        Kirim("T6/TES/999999", hari, "Domestik", 1, "T6TK1", "R-T6-C", "Paket")
        ' Instead of 1000000 the sequence wraps to 000001.
        Assert.Equal(prefix & "000001", lib_operation.get_code())
    End Sub

    <Fact>
    Public Sub Daftar_disaring_dan_dihalamankan()
        ' The three dates are the first, middle and last day of March, so the range bounds can be
        ' tested exactly.
        Kirim("T6/TES/000001", #3/1/2001#, "Domestik", 1, "T6TK1", "R-T6-A", "Paket")
        Kirim("T6/TES/000002", #3/15/2001#, "Internasional", 2, "T6TK2", "R-T6-B", "Dokumen")
        Kirim("T6/TES/000003", #3/31/2001#, "Domestik", 1, "T6TK2", "R-T6-C", "Paket")
        ' Both ends of the date range are inclusive; "Seluruh" and "" match everything.
        Assert.Equal(3, Hitung(#3/1/2001#, #3/31/2001#))
        ' Dropping one day from each end leaves only the 15 March shipment.
        Assert.Equal(1, Hitung(#3/2/2001#, #3/30/2001#))
        Dim m1 As Date = #3/1/2001#, m2 As Date = #3/31/2001#
        ' Worked counts: Kurir B carries 000002 and 000003 (2); "000002" matches one number;
        ' "T6-C" matches part of one receipt; two are Domestik; Pengirim B sent only 000002;
        ' Penerima A receives 000001 and 000003; one is Dokumen.
        Assert.Equal({2, 1, 1, 2, 1, 2, 1}, {Hitung(m1, m2, ekspedisi:="T6T Kurir B"), Hitung(m1, m2, no:="000002"), Hitung(m1, m2, resi:="T6-C"), _
                     Hitung(m1, m2, tipe:="Domestik"), Hitung(m1, m2, pengirim:="T6T Pengirim B"), Hitung(m1, m2, penerima:="T6T Penerima A"), Hitung(m1, m2, jenis:="Dokumen")})
        ' Newest first; the second page of two holds the remaining row.
        Dim dt As New DataTable
        ' Newest first gives 000003, 000002, 000001, so page size 2 with offset 2 leaves only
        ' 000001.
        lib_pengiriman.get_data(dt, m1, m2, "Seluruh", "", "", "Seluruh", "Seluruh", "Seluruh", "Seluruh", 2, 2)
        Assert.Equal("T6/TES/000001", dt.Rows.Cast(Of DataRow).Single()("no_transaksi"))
    End Sub

    ' Prints a shipment with the rows PengirimanBarang_form fetches for it.
    Private Function Cetak(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal no As String) As String
        Dim dt As New DataTable
        ' The rows come from the report class by shipment number, and are printed through
        ' Bersama.cetak into a private folder.
        Call New PengirimanBarang_Report_class().get_data(dt, no)
        Return Bersama.cetak(report, dt)
    End Function

    <Fact>
    Public Sub Formulir_dicetak_dengan_data_pengiriman()
        Kirim("T6/TES/000001", #3/15/2001#, "Domestik", 1, "T6TK1", "R-T6-A", "Paket")
        ' The printed text starts with the report's class name.
        Dim teks As String = Cetak(New B_REX_Report, "T6/TES/000001")
        Assert.StartsWith("B_REX_Report", teks)
        ' The weight is split into kilograms and grams; the recipient's company and contact both come along.
        For Each bagian In {"no_transaksi=T6/TES/000001", "no_account=ACC-T6A", "perusahaan_penerima=T6T Penerima A", _
                            "nama_penerima=Ani", "nama_pengirim=T6T Pengirim A", "berat_kg=2 ", "berat_gram=345"}
            ' Each name=value fragment must appear. The space after "berat_kg=2" stops the whole
            ' weight 2.345 from also matching.
            Assert.Contains(bagian, teks)
        Next
    End Sub

    <Fact>
    Public Sub Label_dan_amplop_dicetak()
        Kirim("T6/TES/000002", #3/15/2001#, "Internasional", 2, "T6TK2", "R-T6-B", "Dokumen")
        ' Label and envelope both print the international shipment to T6TR2.
        For Each report As CrystalDecisions.CrystalReports.Engine.ReportDocument In {New Label_Report, New Amplop_Report}
            Dim teks As String = Cetak(report, "T6/TES/000002")
            Assert.StartsWith(report.GetType().Name, teks)
            Assert.Contains("alamat_penerima=1 Orchard", teks)
        Next
    End Sub

    <Fact>
    Public Sub Konfirmasi_tagihan_mencari_nomor_resi()
        Kirim("T6/TES/000001", #3/15/2001#, "Domestik", 1, "T6TK1", "R-T6-A", "Paket")
        Dim lib_konfirmasi As New KonfirmasiTagihan_class
        Dim dt As New DataTable
        ' The lookup is by receipt number, not by shipment number.
        lib_konfirmasi.get_data(dt, "R-T6-A")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal({"T6/TES/000001", "T6T Pengirim A", "T6T Penerima A", "Ani", "3", "2.345"}, _
                     {dt.Rows(0)("no_transaksi"), dt.Rows(0)("nama_pengirim"), dt.Rows(0)("nama_penerima"), dt.Rows(0)("kontak_penerima"), CStr(dt.Rows(0)("jumlah")), CStr(dt.Rows(0)("berat_kg"))})
        ' The same table is reused, so zero rows shows that get_data replaces earlier rows rather
        ' than adding to them.
        lib_konfirmasi.get_data(dt, "R-T6-TIDAK")
        Assert.Equal(0, dt.Rows.Count)
    End Sub
End Class
