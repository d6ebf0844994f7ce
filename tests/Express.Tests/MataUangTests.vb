''' <summary>
''' Exercises the currency records: MataUang_Operation_class saves, updates and deletes them, and
''' MataUang_class, the picker and the report read them back. The tests use two fixed ids: T4MU1 is
''' active and T4MU2 is inactive. Each test saves them through simpan, which deletes before saving,
''' and removes them through hapus in a Finally. The form test reads only the enabled state of the
''' controls, so its result follows whatever rights the current session holds.
''' </summary>
<Collection("Database")>
Public Class MataUangTests
    Private lib_operation As New MataUang_Operation_class

    Private Sub simpan(ByVal id As String, ByVal nama As String, ByVal active As String)
        ' Deleting first lets the save succeed even when an earlier run left the id behind. The
        ' third argument is the bank rate that the list returns as kurs_bank (15000 here).
        lib_operation.set_data(id, "", 0, 0, "", "Hapus")
        lib_operation.set_data(id, nama, 15000, 14500, active, "Simpan")
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
    End Sub

    ''' <summary>
    ''' Removes both fixed ids whether or not the test saved them.
    ''' </summary>
    Private Sub hapus()
        lib_operation.set_data("T4MU1", "", 0, 0, "", "Hapus")
        lib_operation.set_data("T4MU2", "", 0, 0, "", "Hapus")
    End Sub

    <Fact>
    Public Sub MataUang_disimpan_diubah_difilter_dan_dihapus()
        simpan("T4MU1", "T4 DOLAR", "Y")
        simpan("T4MU2", "T4 YEN", "N")
        Try
            ' The dialog finds a saved id whatever its status ("All").
            Dim tbl As New DataTable
            lib_operation.get_data(tbl, "T4MU2", "", "All")
            Assert.Equal(1, tbl.Rows.Count)
            ' Comma decimals still save a fractional rate.
            berkoma(Sub() lib_operation.set_data("T4MU2", "T4 YEN JEPANG", 110.25, 0, "N", "Ubah"))
            Assert.Equal("SUKSES", lib_operation.ret_hasil)

            Dim lib_currency As New MataUang_class
            lib_currency.get_data(tbl, "T4MU", "", "Aktif", 10, 0)
            Assert.Equal({"T4MU1"}, ids(tbl))
            Assert.Equal(15000.0, CDbl(tbl.Rows(0)("kurs_bank")))
            ' The name filter ignores case: "t4 yen" finds the renamed "T4 YEN JEPANG" under
            ' Pasif.
            lib_currency.get_data(tbl, "", "t4 yen", "Pasif", 10, 0)
            Assert.Equal({"T4MU2"}, ids(tbl))
            Assert.Equal("T4 YEN JEPANG", tbl.Rows(0)("nama"))
            ' The 110.25 saved under comma decimals reads back unchanged.
            Assert.Equal(110.25, CDbl(tbl.Rows(0)("kurs_bank")))
            ' An empty status matches both; the pages together hold each row once.
            Assert.Equal(2, lib_currency.get_hitung_data("T4MU", "", ""))
            Dim halaman As New List(Of String)
            ' Pages of one row at offsets 0, 1 and 2: the first two hold one id each and the third
            ' lies past the end, so the sorted union is exactly the two ids.
            For offset As Integer = 0 To 2
                lib_currency.get_data(tbl, "T4MU", "", "", 1, offset)
                halaman.AddRange(ids(tbl))
            Next
            Assert.Equal({"T4MU1", "T4MU2"}, halaman.OrderBy(Function(s) s).ToArray())

            lib_operation.set_data("T4MU1", "", 0, 0, "", "Hapus")
            Assert.Equal(0, lib_currency.get_hitung_data("T4MU1", "", ""))
        Finally
            hapus()
        End Try
    End Sub

    ' The context menu of the currency list obeys the same rights as its toolbar.
    <Fact>
    Public Sub Menu_konteks_mengikuti_hak_toolbar()
        Using f As New MataUang_form
            f.Show()
            ' The toolbar and the menu are compared pair by pair, so the test holds for any rights
            ' that both sides show alike.
            Assert.Equal({f.btnBaru.Enabled, f.btnUbah.Enabled, f.btnHapus.Enabled, f.btnCetak.Enabled}, {f.mBaru.Enabled, f.mUbah.Enabled, f.mHapus.Enabled, f.mCetak.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub Pemilih_mata_uang_mencari_aktif_menurut_id_atau_nama()
        simpan("T4MU1", "T4 DOLAR", "Y")
        simpan("T4MU2", "T4 YEN", "N")
        Try
            ' The picker sends its text as both terms and the column header ("Id", "Nama") as order_by.
            Dim lib_browser As New MataUang_Browser_class
            Dim tbl As New DataTable
            lib_browser.get_data(tbl, "T4MU", "T4MU", 10, 0, "Id")
            Assert.Equal({"T4MU1"}, ids(tbl))
            ' T4MU2 is inactive, so only T4MU1 is offered and counted.
            Assert.Equal(1, lib_browser.get_hitung_data("T4MU", "T4MU", "Id"))
            lib_browser.get_data(tbl, "T4MU", "T4MU", 10, 0, "Nama")
            ' Under "Nama" the text is matched against names, and no name contains "T4MU".
            Assert.Equal(0, tbl.Rows.Count)
            lib_browser.get_data(tbl, "t4 dol", "t4 dol", 10, 0, "Nama")
            Assert.Equal({"T4MU1"}, ids(tbl))
            ' The carrier dialog shows the chosen name and saves the id behind it.
            Assert.Equal("T4MU1", lib_browser.get_id("T4 DOLAR"))
            Assert.Equal("T4 YEN", lib_browser.get_nama("T4MU2"))
        Finally
            hapus()
        End Try
    End Sub

    <Fact>
    Public Sub Daftar_mata_uang_dicetak()
        simpan("T4MU1", "T4 DOLAR", "Y")
        simpan("T4MU2", "T4 YEN", "N")
        Try
            Dim tbl As New DataTable
            Dim lib_report As New MataUang_Report_class
            lib_report.get_data(tbl, "T4MU", "", "Aktif")
            Assert.Equal({"T4MU1"}, ids(tbl))
            ' An empty status takes both rows, so the printed text must show the active and the
            ' inactive currency.
            lib_report.get_data(tbl, "T4MU", "", "")
            Dim teks As String = cetak(New MataUang_Report, tbl)
            Assert.Contains("id=T4MU1 | nama=T4 DOLAR", teks)
            Assert.Contains("id=T4MU2 | nama=T4 YEN", teks)
        Finally
            hapus()
        End Try
    End Sub
End Class
