<Collection("Database")>
Public Class OtorisasiTests
    <Fact>
    Public Sub Main_Otorisasi_menyalakan_tepat_yang_diberikan()
        Dim lib_otorisasi As New Otorisasi_class
        lib_otorisasi.clear_otorisasi_module("TST.OTO")
        lib_otorisasi.set_otorisasi_module("TST.OTO", "EXP.02.001", "Y", "N", "Y", "N", "N", "N", "N", "N", "N", "N")
        Assert.Equal("SUKSES", lib_otorisasi.ret_hasil)
        Dim group_asal As String = var_user_group_id
        var_user_group_id = "TST.OTO"
        Try
            Dim items() As ToolStripButton = {New ToolStripButton, New ToolStripButton, New ToolStripButton, New ToolStripButton}
            Dim lib_main As New Main_Otorisasi_class
            lib_main.get_otorisasi_command("EXP.02.001", items)
            Assert.Equal({True, False, True, False}, items.Select(Function(b) b.Enabled).ToArray())
            ' A module the group has no row for disables everything.
            lib_main.get_otorisasi_command("EXP.02.002", items)
            Assert.All(items, Sub(b) Assert.False(b.Enabled))
        Finally
            var_user_group_id = group_asal
            lib_otorisasi.clear_otorisasi_module("TST.OTO")
        End Try
    End Sub
End Class
