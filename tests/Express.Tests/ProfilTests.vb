' The company profile: Profil_form over Profil_class and Location_module.
<Collection("Database")>
Public Class ProfilTests
    <Fact>
    Public Sub Profil_dan_logo_tersimpan_kembali_dan_dipakai_login()
        Dim lib_profile As New Profil_class
        Dim lib_login As New Login_class
        Dim asal As New DataTable
        lib_profile.get_profile(asal)
        ' The first profile row's id is overwritten here and restored in Finally from the copy in
        ' asal.
        Dim id As String = asal.Rows(0).Item("id")
        Dim ms As New IO.MemoryStream
        ' A 4x4 PNG with one red pixel at (1,1) lets the logo round trip be checked pixel by
        ' pixel.
        Dim logo As New Drawing.Bitmap(4, 4)
        logo.SetPixel(1, 1, Drawing.Color.Red)
        logo.Save(ms, Drawing.Imaging.ImageFormat.Png)
        Try
            ' As Profil_form saves: the date as CStr of the picker's value, then the logo by id.
            lib_profile.set_profile(id, "I8 Kurir O'Brien", "Budi", "Jl. Tes 8", "I8 Kota", "I8 Provinsi", "I8 Negara", "40111", "022", "", "", "", _
                                    "01.234.567.8-901.234", "98.765.432.1-098.765", CStr(New Date(2003, 1, 21)))
            Assert.Equal("SUKSES", lib_profile.ret_hasil)
            lib_profile.set_logo(id, ms.ToArray)
            Assert.Equal("SUKSES", lib_profile.ret_hasil)
            Dim tbl As New DataTable
            lib_profile.get_profile(tbl)
            With tbl.Rows(0)
                Assert.Equal({"I8 Kurir O'Brien", "I8 Kota", "01.234.567.8-901.234"}, {.Item("nama"), .Item("kota"), .Item("npwp")})
                ' The date saved as a string comes back as the same Date value.
                Assert.Equal(New Date(2003, 1, 21), .Item("tgl_pkp"))
                ' The stored bytes are decoded back into a bitmap, and the red pixel must survive.
                Assert.Equal(Drawing.Color.Red.ToArgb, New Drawing.Bitmap(New IO.MemoryStream(CType(.Item("logo"), Byte()))).GetPixel(1, 1).ToArgb)
            End With
            ' The main window's caption is made from var_company_nama.
            Assert.True(lib_login.login("ADMIN", "admin"))
            Assert.Equal("I8 Kurir O'Brien", var_company_nama)
        Finally
            With asal.Rows(0)
                ' Every field is restored from the values read before the change, including the
                ' date as text, the same way it was saved.
                lib_profile.set_profile(id, .Item("nama"), .Item("kontak"), .Item("alamat"), .Item("kota"), .Item("provinsi"), .Item("negara"), .Item("kode_pos"), _
                                        .Item("telepon"), .Item("fax"), .Item("e_mail"), .Item("website"), .Item("npwp"), .Item("nppkp"), CStr(.Item("tgl_pkp")))
                ' A null logo is passed as Nothing, so the restored row has no logo again.
                lib_profile.set_logo(id, If(IsDBNull(.Item("logo")), Nothing, .Item("logo")))
            End With
            ' Logging in again brings var_company_nama back to the original name for later tests.
            lib_login.login("ADMIN", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub Kota_dikenal_mengisi_provinsi_dan_negara_kota_baru_ditambahkan_sekali()
        Dim ret As String = ""
        ' Removing the city first makes the "added once" count start from zero.
        lib_data_remote.GetExecute("DELETE FROM tb_set_loc WHERE kota = @p0", {"I8 Kota Tes"}, ret)
        Try
            set_location("I8 Kota Tes", "I8 Provinsi", "I8 Negara")
            ' Saving again with a known city adds no second row.
            set_location("I8 Kota Tes", "Lain", "Lain")
            get_location_all()
            ' get_location_all runs first so the search sees the city just saved. The lowercase
            ' query finding "I8 Kota Tes" shows the match ignores case.
            get_location_by_city("i8 kota tes")
            Assert.Equal(1, ret_location_filter.Rows.Count)
            ' The first save's province and country are kept, not "Lain".
            Assert.Equal({"I8 Kota Tes", "I8 Provinsi", "I8 Negara"}, ret_location_filter.Rows(0).ItemArray)
            ' An unknown city leaves nothing from the last match.
            get_location_by_city("I8 Kota Lain")
            Assert.Equal(0, ret_location_filter.Rows.Count)
        Finally
            ' Cleanup repeats the opening delete so the city does not persist into other runs.
            lib_data_remote.GetExecute("DELETE FROM tb_set_loc WHERE kota = @p0", {"I8 Kota Tes"}, ret)
        End Try
    End Sub
End Class
