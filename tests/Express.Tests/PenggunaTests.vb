' Users and the change of password, through the classes UserManagement_form, its
' dialog, the group and user pickers and GantiPassword_form use.
<Collection("Database")>
Public Class PenggunaTests
    ''' <summary>
    ''' User ids are lowercase and group ids uppercase; both fixtures carry the T7P prefix.
    ''' </summary>
    Private ReadOnly lib_operation As New UserManagement_Operation_class
    Private ReadOnly lib_group As New GroupPengguna_Operation_class

    ''' <summary>
    ''' Users are deleted before the groups they belong to, and every fixed id is deleted whether or
    ''' not a test created it.
    ''' </summary>
    Private Sub Hapus()
        For Each id As String In {"t7p1", "t7p2", "t7p3"}
            lib_operation.set_data(id, "", "", "", "", "Hapus")
        Next
        lib_group.set_data("T7P1", "", "", "Hapus")
        lib_group.set_data("T7P2", "", "", "Hapus")
    End Sub

    ' Two users in two groups, the group chosen by name (combo or picker) as the dialog saves it;
    ' the pickers search by what the form sends ("Id" or a column header such as "Nama").
    <Fact>
    Public Sub Pengguna_di_dua_group_disimpan_diubah_disaring_dicetak_dan_dihapus()
        Hapus()
        lib_group.set_data("T7P1", "T7 TES PG SATU", "Y", "Simpan")
        lib_group.set_data("T7P2", "T7 TES PG DUA", "Y", "Simpan")
        Try
            Dim lib_cari_group As New GroupPengguna_Browser_class
            ' The group picker counts by id with "Id" and by part of the name with "Nama".
            Assert.Equal(1, lib_cari_group.get_hitung_data("T7P2", "T7P2", "Id"))
            Assert.Equal(1, lib_cari_group.get_hitung_data("PG DUA", "PG DUA", "Nama"))
            ' The group id is resolved from the group's name, as the dialog does after a choice by
            ' name.
            lib_operation.set_data("t7p1", "T7 TES BUDI", "p1", lib_cari_group.get_id_group_pengguna("T7 TES PG SATU"), "Y", "Simpan")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)
            lib_operation.set_data("t7p2", "T7 TES SARI", "p2", lib_cari_group.get_id_group_pengguna("T7 TES PG DUA"), "Y", "Simpan")
            ' The update changes the name, password and status of t7p2 in one call, keeping its
            ' group T7P2.
            lib_operation.set_data("t7p2", "T7 TES SARI DEWI", "p3", "T7P2", "N", "Ubah")
            Assert.Equal("SUKSES", lib_operation.ret_hasil)

            Dim lib_pengguna As New UserManagement_class
            Dim tbl As New DataTable
            ' "Seluruh" leaves the group unfiltered and an empty status takes both, so the two
            ' users count 2; Pasif leaves only t7p2.
            Assert.Equal(2, lib_pengguna.get_hitung_data(tbl, "t7p", "", "", "Seluruh"))
            Assert.Equal(1, lib_pengguna.get_hitung_data(tbl, "t7p", "", "Pasif", "Seluruh"))
            Assert.Equal(1, lib_pengguna.get_hitung_data(tbl, "", "T7 TES BUDI", "Aktif", "Seluruh"))
            lib_pengguna.get_data(tbl, "t7p", "", "", "T7 TES PG DUA", 10, 0)
            Assert.Equal(1, tbl.Rows.Count)
            ' The first four columns, once trimmed, are the group name, user id, user name and
            ' status.
            Assert.Equal({"T7 TES PG DUA", "t7p2", "T7 TES SARI DEWI", "N"}, tbl.Rows(0).ItemArray.Take(4).Select(Function(v) Trim(v)).ToArray())
            Dim lib_cari As New Pengguna_Browser_class
            Assert.Equal(1, lib_cari.get_hitung_Data("t7p1", "t7p1", "", "Id"))

            Dim lib_report As New UserManagement_Report_class
            lib_report.get_pengguna(tbl, "t7p", "", "", "Seluruh")
            Assert.Equal(2, tbl.Rows.Count)
            lib_report.get_pengguna(tbl, "t7p", "", "Aktif", "T7 TES PG SATU")
            ' Only t7p1 is active and in group T7 TES PG SATU, so Single finds exactly that row.
            Assert.Equal("T7 TES BUDI", tbl.Rows.Cast(Of DataRow).Single().Item("nama"))

            lib_operation.set_data("t7p2", "", "", "", "", "Hapus")
            Assert.Equal(1, lib_pengguna.get_hitung_data(tbl, "t7p", "", "", "Seluruh"))
        Finally
            Hapus()
        End Try
    End Sub

    <Fact>
    Public Sub Password_baru_dipakai_untuk_login_dan_yang_lama_ditolak()
        Hapus()
        ' The user is placed in the ADMIN group with the password "lama".
        lib_operation.set_data("t7p3", "T7 TES GANTI", "lama", "ADMIN", "Y", "Simpan")
        Try
            Dim lib_password As New GantiPassword_class
            lib_password.set_password("t7p3", "baru")
            Assert.Equal("SUKSES", lib_password.ret_hasil)
            Dim lib_login As New Login_class
            Dim tbl As New DataTable
            ' get_login returns a row only for a matching id and password, so the old password
            ' gives 0 rows and the new one 1.
            lib_login.get_login(tbl, "t7p3", "lama")
            Assert.Equal(0, tbl.Rows.Count)
            lib_login.get_login(tbl, "t7p3", "baru")
            Assert.Equal(1, tbl.Rows.Count)
        Finally
            Hapus()
        End Try
    End Sub
End Class
