Public Class Otorisasi_form
    Dim lib_otorisasi As New Otorisasi_class
    Dim lib_group_pengguna As New GroupPengguna_Browser_class
    ''' <summary>
    ''' The group NAME, set before the form is shown; its id is looked up on load.
    ''' </summary>
    Public int_GroupUser_nama As String = ""
    Dim id_group As String = ""

    ''' <summary>
    ''' One row per module: tab, id, name, then cmd_1 to cmd_10. A command the module lacks (no
    ''' caption) is locked and grey; the caption of each command is its cell's tooltip.
    ''' </summary>
    Private Sub Otorisasi_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Text & " : " & int_GroupUser_nama
        id_group = lib_group_pengguna.get_id_group_pengguna(int_GroupUser_nama)

        Dim tbl_module As New DataTable
        Dim tbl_data As New DataTable
        Dim i, k As Integer
        lib_otorisasi.get_module(tbl_module)
        For i = 0 To tbl_module.Rows.Count - 1
            Me.DataGridView1.Rows.Add(Trim(tbl_module.Rows(i).Item("nama_tab")), Trim(tbl_module.Rows(i).Item("id_module")), Trim(tbl_module.Rows(i).Item("nama_module")))
            lib_otorisasi.get_command(tbl_data, Trim(tbl_module.Rows(i).Item("id_module")))
            For k = 1 To 10
                With Me.DataGridView1.Rows(i).Cells(k + 2)
                    .Value = False
                    If tbl_data.Rows.Count > 0 Then .ToolTipText = Trim(tbl_data.Rows(0).Item("cmd_" & k))
                    If .ToolTipText = "" Then
                        .ReadOnly = True
                        .Style.BackColor = Color.Gainsboro
                    End If
                End With
            Next
        Next

        'centang hak yang dimiliki group
        lib_otorisasi.get_otorisasi_command(tbl_data, id_group)
        For Each oto As DataRow In tbl_data.Rows
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                If row.Cells(1).Value = Trim(oto.Item("id_module")) Then
                    For k = 1 To 10
                        If Not row.Cells(k + 2).ReadOnly Then row.Cells(k + 2).Value = lib_reform.SetYNToBoolean(oto.Item("cmd_" & k))
                    Next
                End If
            Next
        Next
        If Me.DataGridView1.RowCount > 0 Then TampilCommand(0)
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        TampilCommand(e.RowIndex)
    End Sub

    ' The command headers name the commands of the module in this row.
    Private Sub TampilCommand(ByVal baris As Integer)
        For k As Integer = 1 To 10
            Me.DataGridView1.Columns(k + 2).HeaderText = Me.DataGridView1.Rows(baris).Cells(k + 2).ToolTipText
        Next
    End Sub

    ''' <summary>
    ''' Rewrites the group's rights: both clears, one row per module with something ticked ("Y"
    ''' granted, "N" not), then the tab rows, which follow the module rows. The first failure stops.
    ''' </summary>
    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        Me.DataGridView1.EndEdit()
        lib_otorisasi.clear_otorisasi_module(id_group)
        If Not Berhasil() Then Exit Sub
        lib_otorisasi.clear_otorisasi_tab(id_group)
        If Not Berhasil() Then Exit Sub

        Dim cmd(10) As String
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            Dim ada As Boolean = False
            For k As Integer = 1 To 10
                cmd(k) = lib_reform.SetBooleanToYN(row.Cells(k + 2).Value)
                If cmd(k) = "Y" Then ada = True
            Next
            ' A module with nothing ticked gets no row, so its tab is held only when something in it is granted.
            If ada Then
                lib_otorisasi.set_otorisasi_module(id_group, row.Cells(1).Value, cmd(1), cmd(2), cmd(3), cmd(4), cmd(5), cmd(6), cmd(7), cmd(8), cmd(9), cmd(10))
                If Not Berhasil() Then Exit Sub
            End If
        Next

        lib_otorisasi.set_otorisasi_tab(id_group)
        If Not Berhasil() Then Exit Sub
        Me.Close()
    End Sub

    ' Shows the error and returns False when the last query failed.
    Private Function Berhasil() As Boolean
        If lib_otorisasi.ret_hasil = "SUKSES" Then Return True
        MsgBox("Error : Simpan otorisasi gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, var_software_nama)
        Return False
    End Function

    Private Sub btnTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutup.Click
        Me.Close()
    End Sub
End Class
