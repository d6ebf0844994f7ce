' Preferences and printer setup: Pengaturan_form over Pengaturan_class and
' Login_class, Printer_form over Printer_class, as the next login reads them.
<Collection("Database")>
Public Class PengaturanTests
    <Fact>
    Public Sub Origin_code_dan_remember_tersimpan_dan_dibaca_login_berikutnya()
        Dim lib_pengaturan As New Pengaturan_class
        Dim lib_login As New Login_class
        Dim asal As New DataTable, asal_rem As New DataTable
        lib_pengaturan.get_data(asal)
        lib_login.get_remember(asal_rem)
        Try
            ' As Pengaturan_form saves: the flag with the stored id and password, then the code.
            lib_login.set_remember("ADMIN", "admin", lib_reform.SetBooleanToYN(True))
            lib_pengaturan.set_data("I8'CGK")
            Assert.Equal("SUKSES", lib_pengaturan.ret_hasil)
            Dim tbl As New DataTable
            lib_login.get_remember(tbl)
            Assert.True(lib_reform.SetYNToBoolean(tbl.Rows(0).Item("remember")))
            ' The waybills read the code from the same get_data.
            Assert.True(lib_login.login("ADMIN", "admin"))
            Assert.Equal("I8'CGK", var_origin_code)
        Finally
            lib_pengaturan.set_data(asal.Rows(0).Item("origin_code"))
            lib_data_local.GetExecute("DELETE FROM tb_sys_rem", lib_login.ret_hasil)
            If asal_rem.Rows.Count > 0 Then lib_login.set_remember(asal_rem.Rows(0).Item(0), asal_rem.Rows(0).Item(1), asal_rem.Rows(0).Item(2))
            lib_login.login("ADMIN", "admin")
        End Try
    End Sub

    <Fact>
    Public Sub Printer_dan_kertas_tersimpan_dan_dipulihkan_saat_login()
        Dim lib_printer As New Printer_class
        Dim lib_login As New Login_class
        Dim asal As New DataTable
        lib_printer.get_print_setup(asal)
        Try
            ' A first start has no print row: the login still succeeds.
            lib_data_local.GetExecute("DELETE FROM tb_sys_prn", lib_printer.ret_hasil)
            Assert.True(lib_login.login("ADMIN", "admin"))
            lib_printer.set_print_setup("I8 Lama", "A5")
            lib_printer.set_print_setup("I8 Printer", "US Legal")
            Assert.Equal("SUKSES", lib_printer.ret_hasil)
            Dim tbl As New DataTable
            lib_printer.get_print_setup(tbl)
            Assert.Equal(1, tbl.Rows.Count)
            var_printer = ""
            var_printer_paper = ""
            Assert.True(lib_login.login("ADMIN", "admin"))
            Assert.Equal({"I8 Printer", "US Legal"}, {var_printer, var_printer_paper})
        Finally
            lib_data_local.GetExecute("DELETE FROM tb_sys_prn", lib_printer.ret_hasil)
            If asal.Rows.Count > 0 Then lib_printer.set_print_setup(asal.Rows(0).Item("printer"), asal.Rows(0).Item("paper"))
            lib_login.login("ADMIN", "admin")
        End Try
    End Sub
End Class
