' Groups, their rights and their prints, through the classes GroupPengguna_form,
' Otorisasi_form and GroupPengguna_Dialog_form use.
<Collection("Database")>
Public Class GroupPenggunaTests
    Private ReadOnly lib_operation As New GroupPengguna_Operation_class
    Private ReadOnly lib_otorisasi As New Otorisasi_class

    Private Sub Hapus(ByVal ParamArray ids() As String)
        For Each id As String In ids
            lib_otorisasi.clear_otorisasi_module(id)
            lib_otorisasi.clear_otorisasi_tab(id)
            lib_operation.set_data(id, "", "", "Hapus")
        Next
    End Sub

    ' Opens Otorisasi_form for the group (by its name) as GroupPengguna_form does, sets the first four
    ' commands of the given modules ({id, cmd_1..cmd_4}, "Y" ticked) over what it loaded, and saves.
    Private Sub Simpan_otorisasi(ByVal nama_group As String, ByVal ParamArray modules As String()())
        Using f As New Otorisasi_form
            f.int_GroupUser_nama = nama_group
            f.Show()
            For Each m As String() In modules
                Dim baris As DataGridViewRow = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value = m(0))
                For k As Integer = 1 To 4
                    baris.Cells(k + 2).Value = lib_reform.SetYNToBoolean(m(k))
                Next
            Next
            f.btnSimpan.PerformClick()
        End Using
    End Sub

    Private Shared Function Kolom(ByVal tbl As DataTable, ByVal nama As String) As String()
        Return tbl.Rows.Cast(Of DataRow).Select(Function(r) Trim(r.Item(nama))).ToArray()
    End Function

    <Fact>
    Public Sub Group_ditambah_diubah_disaring_dipaging_dan_dihapus()
        Hapus("T7A1", "T7A2")
        Try
            lib_operation.set_data("T7A1", "T7 TES GUDANG", "Y", "Simpan")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)
            lib_operation.set_data("T7A2", "T7 TES KASIR", "Y", "Simpan")
            lib_operation.set_data("T7A2", "T7 TES KASIR LAMA", "N", "Ubah")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)
            Dim lib_group As New GroupPengguna_class
            Assert.Equal(2, lib_group.get_hitung_data("T7A", "", ""))
            Assert.Equal(1, lib_group.get_hitung_data("T7A", "", "Pasif"))
            Assert.Equal(1, lib_group.get_hitung_data("", "T7 TES KASIR L", ""))
            Dim tbl As New DataTable
            lib_group.get_data(tbl, "T7A", "", "Aktif", 10, 0)
            Assert.Equal({"T7A1"}, Kolom(tbl, "id"))
            lib_group.get_data(tbl, "T7A", "", "", 1, 1)
            Assert.Equal(1, tbl.Rows.Count)
            lib_operation.set_data("T7A2", "", "", "Hapus")
            Assert.Equal(1, lib_group.get_hitung_data("T7A", "", ""))
        Finally
            Hapus("T7A1", "T7A2")
        End Try
    End Sub

    ' The form refuses a taken id or name by what get_data finds with "All", inactive groups too;
    ' past the form the key still refuses the id.
    <Fact>
    Public Sub Id_atau_nama_yang_sudah_ada_ditemukan_juga_bila_pasif()
        Hapus("T7A3")
        lib_operation.set_data("T7A3", "T7 TES PASIF", "N", "Simpan")
        Try
            Dim tbl As New DataTable
            lib_operation.get_data(tbl, "T7A3", "", "All")
            Assert.Equal(1, tbl.Rows.Count)
            lib_operation.get_data(tbl, "", "T7 TES PASIF", "All")
            Assert.Equal(1, tbl.Rows.Count)
            lib_operation.set_data("T7A3", "T7 TES LAIN", "Y", "Simpan")
            Assert.NotEqual("SUKSES", lib_operation.ret_hasil)
        Finally
            Hapus("T7A3")
        End Try
    End Sub

    ' The edit dialog loads the group of its own code, not one whose code holds it.
    <Fact>
    Public Sub Dialog_ubah_memuat_group_kodenya_sendiri()
        Hapus("0T7D", "T7D")
        lib_operation.set_data("0T7D", "T7 TES LUAR", "Y", "Simpan")
        lib_operation.set_data("T7D", "T7 TES DALAM", "N", "Simpan")
        Try
            Using f As New GroupPengguna_Operation_form
                f.int_operation = "Ubah"
                f.txtId.Text = "T7D"
                f.Show()
                Assert.Equal({"T7 TES DALAM", "False"}, {f.txtNama.Text, CStr(f.chkAktivasi.Checked)})
            End Using
        Finally
            Hapus("0T7D", "T7D")
        End Try
    End Sub

    ' A user of a new group logs in: the group's tabs show its menus; after the rights change the
    ' old module and its tab are gone and the new ones hold.
    <Fact>
    Public Sub Otorisasi_group_baru_berlaku_untuk_penggunanya_dan_mengikuti_perubahan()
        Dim lib_pengguna As New UserManagement_Operation_class
        Dim lib_login As New Login_class
        Dim lib_main As New Main_Otorisasi_class
        Dim sistem As New ToolStripMenuItem, ekspedisi As New ToolStripMenuItem
        Dim tombol() As ToolStripButton = {New ToolStripButton, New ToolStripButton, New ToolStripButton, New ToolStripButton}
        Hapus("T7B1")
        lib_operation.set_data("T7B1", "T7 TES HAK", "Y", "Simpan")
        lib_pengguna.set_data("t7b1", "T7 TES HAK", "rahasia", "T7B1", "Y", "Simpan")
        Try
            Simpan_otorisasi("T7 TES HAK", {"EXP.01.008", "Y", "N", "N", "Y"}, {"EXP.02.001", "Y", "Y", "N", "N"})
            Dim tbl As New DataTable
            lib_otorisasi.get_otorisasi_command(tbl, "T7B1")
            Assert.Equal({"EXP.01.008", "EXP.02.001"}, Kolom(tbl, "id_module"))
            Assert.True(lib_login.login("t7b1", "rahasia"))
            lib_main.get_otorisasi_tab("EXP.01", sistem)
            lib_main.get_otorisasi_tab("EXP.02", ekspedisi)
            Assert.True(sistem.Available And ekspedisi.Available)

            ' The form loads the ticks saved above; untick them all and grant another module.
            Simpan_otorisasi("T7 TES HAK", {"EXP.01.008", "N", "N", "N", "N"}, {"EXP.02.001", "N", "N", "N", "N"}, {"EXP.02.002", "N", "N", "Y", "Y"})
            lib_main.get_otorisasi_tab("EXP.01", sistem)
            lib_main.get_otorisasi_tab("EXP.02", ekspedisi)
            Assert.False(sistem.Available)
            Assert.True(ekspedisi.Available)
            lib_main.get_otorisasi_command("EXP.02.001", tombol)
            Assert.All(tombol, Sub(b) Assert.False(b.Enabled))
            lib_main.get_otorisasi_command("EXP.02.002", tombol)
            Assert.Equal({False, False, True, True}, tombol.Select(Function(b) b.Enabled).ToArray())
        Finally
            lib_login.login("ADMIN", "admin")
            lib_pengguna.set_data("t7b1", "", "", "", "", "Hapus")
            Hapus("T7B1")
        End Try
    End Sub

    ' GroupPengguna_form prints "1" the filtered groups, "2" their rights, any other choice the rights
    ' of the selected group (by its id).
    <Fact>
    Public Sub Cetak_daftar_group_otorisasi_tersaring_dan_group_terpilih()
        Hapus("T7C1", "T7C2")
        lib_operation.set_data("T7C1", "T7 TES CETAK A", "Y", "Simpan")
        lib_operation.set_data("T7C2", "T7 TES CETAK B", "N", "Simpan")
        Try
            Simpan_otorisasi("T7 TES CETAK A", {"EXP.01.007", "Y", "N", "N", "N"})
            Simpan_otorisasi("T7 TES CETAK B", {"EXP.02.002", "Y", "N", "N", "N"}, {"EXP.02.001", "N", "Y", "N", "N"})
            Dim lib_dialog As New GroupPengguna_Dialog_class
            Dim tbl As New DataTable
            lib_dialog.get_group_pengguna(tbl, "T7C", "", "Aktif")
            Assert.Equal({"T7C1"}, Kolom(tbl, "id"))
            lib_dialog.get_otorisasi_group_pengguna(tbl, "T7C", "T7 TES CETAK", "")
            Assert.Equal({"T7C1", "T7C2", "T7C2"}, Kolom(tbl, "id_group"))
            Assert.Equal({"Sistem", "Group Pengguna", "Y", "N"}, {tbl.Rows(0).Item("nama_tab"), tbl.Rows(0).Item("nama_module"), tbl.Rows(0).Item("cmd_1"), tbl.Rows(0).Item("cmd_2")})
            lib_dialog.get_otorisasi_group_pengguna(tbl, "T7C2", "", "")
            Assert.Equal({"EXP.02.001", "EXP.02.002"}, Kolom(tbl, "id_module"))
        Finally
            Hapus("T7C1", "T7C2")
        End Try
    End Sub
End Class
