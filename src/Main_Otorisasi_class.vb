Public Class Main_Otorisasi_class
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Enables items(i) when the user's group holds cmd_(i+1) = "Y" of the module in tb_set_oto.
    ''' With no row for the module, every item is disabled.
    ''' </summary>
    Public Sub get_otorisasi_command(ByVal id_module As String, ByVal ParamArray items() As ToolStripItem)
        Dim tbl As New DataTable
        lib_data_remote.GetExecute("SELECT * FROM tb_set_oto WHERE id_group = @p0 AND id_software = @p1 AND id_module = @p2", _
                                   {var_user_group_id, var_software_id, id_module}, ret_hasil, tbl)
        For i As Integer = 0 To items.Length - 1
            items(i).Enabled = tbl.Rows.Count > 0 AndAlso lib_reform.SetYNToBoolean(tbl.Rows(0).Item("cmd_" & (i + 1)))
        Next
    End Sub

    ''' <summary>
    ''' Shows the menu of a rights tab only when the user's group holds that tab in tb_set_oto_tab.
    ''' </summary>
    Public Sub get_otorisasi_tab(ByVal id_tab As String, ByVal item As ToolStripItem)
        Dim tbl As New DataTable
        lib_data_remote.GetExecute("SELECT id_tab FROM tb_set_oto_tab WHERE id_group = @p0 AND id_software = @p1 AND id_tab = @p2", _
                                   {var_user_group_id, var_software_id, id_tab}, ret_hasil, tbl)
        item.Visible = tbl.Rows.Count > 0
    End Sub
End Class
