<Collection("Database")>
Public Class EkspedisiTests
    <Fact>
    Public Sub Ekspedisi_tersimpan_ditemukan_dan_dihitung()
        Dim lib_operation As New Ekspedisi_Operation_class
        lib_operation.set_data("TST.EKS.01", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
        lib_operation.set_data("TST.EKS.01", "ACC-01", "Tes Ekspedisi", "Budi", "Jl. Tes 1", "Jakarta", "DKI", "Indonesia", "10110", _
                               "021", "", "tes@contoh.id", "", "IDR", "Tunai", "Y", "Simpan")
        Assert.Equal("SUKSES", lib_operation.ret_hasil)
        Try
            Dim lib_ekspedisi As New Ekspedisi_class
            Dim tbl As New DataTable
            lib_ekspedisi.get_data(tbl, "TST.EKS.01", "", "Aktif", 10, 0)
            Assert.Equal(1, tbl.Rows.Count)
            Assert.Equal("Tes Ekspedisi", tbl.Rows(0).Item("nama"))
            Assert.Equal("Rupiah", tbl.Rows(0).Item("nama_currency"))
            Assert.Equal(1, lib_ekspedisi.get_hitung_data("TST.EKS.01", "", "Aktif"))
        Finally
            lib_operation.set_data("TST.EKS.01", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "Hapus")
        End Try
    End Sub
End Class
