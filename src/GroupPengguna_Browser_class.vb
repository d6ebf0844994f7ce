Public Class GroupPengguna_Browser_class
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Searches active groups on one field only: order_by "id" (any case) filters by id, any
    ''' other value by name. limit and offset page the rows.
    ''' </summary>
    Public Sub get_data(ByRef tbl_group As DataTable, ByVal id As String, ByVal nama As String, _
                        ByVal limit As Integer, ByVal offset As Integer, ByVal order_by As String)
        lib_data_remote.GetExecute("SELECT id, nama FROM tb_sys_usr_grp WHERE id LIKE @p0 AND nama LIKE @p1 AND active = 'Y' " & _
                                   "ORDER BY id LIMIT @p2 OFFSET @p3", filter(id, nama, order_by, limit, offset), ret_hasil, tbl_group)
    End Sub

    Public Function get_hitung_data(ByVal id As String, ByVal nama As String, ByVal order_by As String) As Integer
        Dim tbl As New DataTable
        ' The count applies the same id, name and active conditions as get_data, so the page total
        ' matches the rows that can be paged through.
        lib_data_remote.GetExecute("SELECT COUNT(id) AS total_data FROM tb_sys_usr_grp WHERE id LIKE @p0 AND nama LIKE @p1 AND active = 'Y'", _
                                   filter(id, nama, order_by, 0, 0), ret_hasil, tbl)
        ' An empty table gives 0 instead of an index error on row 0.
        If tbl.Rows.Count = 0 Then Return 0
        Return CInt(tbl.Rows(0).Item("total_data"))
    End Function

    Private Function filter(ByVal id As String, ByVal nama As String, ByVal order_by As String, ByVal limit As Integer, ByVal offset As Integer) As Object()
        ' Example: order_by "ID" with id "A1" gives {"%A1%", "%", limit, offset}. The nama
        ' condition then matches every non-null name, so only the id narrows the result.
        If order_by.ToLower = "id" Then
            Return {"%" & id & "%", "%", limit, offset}
        End If
        Return {"%", "%" & nama & "%", limit, offset}
    End Function

    ''' <summary>
    ''' Fills the combo with the active group names; nilai_pertama, when given, stays first.
    ''' </summary>
    Public Sub set_combo(ByRef combo As ComboBox, ByVal nilai_pertama As String, ByVal nilai_default As String)
        Dim tbl As New DataTable
        ' This query has no parameters and lists active names only, sorted by name.
        lib_data_remote.GetExecute("SELECT nama FROM tb_sys_usr_grp WHERE active = 'Y' ORDER BY nama", ret_hasil, tbl)
        combo.Items.Clear()
        ' The optional first entry is added before the names, so it takes index 0.
        If nilai_pertama <> "" Then combo.Items.Add(nilai_pertama)
        For Each row As DataRow In tbl.Rows
            combo.Items.Add(Trim(row.Item(0)))
        Next
        ' A non-empty nilai_default is put into Text; otherwise the first item, if any, is
        ' selected.
        If nilai_default <> "" Then
            combo.Text = nilai_default
        ElseIf combo.Items.Count > 0 Then
            combo.SelectedIndex = 0
        End If
    End Sub

    ' Returns "" when no group has this name.
    Public Function get_id_group_pengguna(ByVal nama As String) As String
        Dim tbl As New DataTable
        ' An exact match on nama, with no active condition. If several groups share the name, the
        ' first row returned is used.
        lib_data_remote.GetExecute("SELECT id FROM tb_sys_usr_grp WHERE nama = @p0", {nama}, ret_hasil, tbl)
        If tbl.Rows.Count > 0 Then Return Trim(tbl.Rows(0).Item("id"))
        Return ""
    End Function
End Class
