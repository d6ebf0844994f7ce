' Adds, edits or deletes a user-group record in tb_sys_usr_grp through a small dialog.
' GroupPengguna_Operation_class builds the SQL text and sends it through
' lib_data_remote.GetExecute, keeping the outcome in ret_hasil. GroupPengguna_Operation_form
' drives it. Before the form loads, the caller sets int_operation to "Simpan", "Ubah" or another
' value, and for the last two also fills txtId. Load reads the existing row; the save button runs
' IsError, then set_data, and closes only when ret_hasil equals "SUKSES".
Option Explicit On
Imports ActSystem
Imports ActControl

Public Class GroupPengguna_Operation_class
    Public ret_hasil As String = ""  'Result of execute query

    ''' <summary>
    ''' Doubles every backslash and every single quote so the value stays inside its quoted SQL
    ''' literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Matches rows whose id and nama contain the given text. active is not wrapped in wildcards,
    ''' so "Y" matches only Y, while "All" becomes "%" and matches anything.
    ''' </summary>
    Sub get_data(ByRef tbl_grouppengguna As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)
        id = "%" & id & "%"
        nama = "%" & nama & "%"
        If active = "All" Then active = "%"
        ' An empty id becomes "%%" above and collapses to "%" here, so that filter matches every
        ' row.
        id = Replace(id, "%%", "%")
        nama = Replace(nama, "%%", "%")
        lib_data_remote.GetExecute("SELECT   " & _
                                  "  * FROM   " & _
                                  "  tb_sys_usr_grp WHERE   " & _
                                  "  id LIKE '" & SqlText(id) & "' AND   " & _
                                  "  nama LIKE '" & SqlText(nama) & "' AND   " & _
                                  "  active LIKE '" & SqlText(active) & "'", ret_hasil, tbl_grouppengguna)
    End Sub

    ''' <summary>
    ''' operation picks the statement: "Simpan" inserts, "Ubah" updates, and any other value,
    ''' including an empty string, deletes the row with this id.
    ''' </summary>
    Sub set_data(ByVal id As String, ByVal nama As String, ByVal active As String, ByVal operation As String)
        Select Case operation
            Case "Simpan"
                ' No column list is given, so the seven values must follow the table's column
                ' order: id, nama, active, then the creator with the creation time and the updater
                ' with the update time, both pairs filled with the current user and
                ' lib_setting.GetDateTime.
                lib_data_remote.GetExecute("INSERT INTO tb_sys_usr_grp VALUES (" & _
                                           "'" & SqlText(id) & "'," & _
                                           "'" & SqlText(nama) & "'," & _
                                           "'" & SqlText(active) & "'," & _
                                           "'" & var_user_id & "'," & _
                                           "'" & lib_setting.GetDateTime & "'," & _
                                           "'" & var_user_id & "'," & _
                                           "'" & lib_setting.GetDateTime & "')", ret_hasil)
            Case "Ubah"
                ' id only locates the row, so it cannot be changed here, and the input columns
                ' keep their values.
                lib_data_remote.GetExecute("UPDATE tb_sys_usr_grp SET   " & _
                                          "  nama = '" & SqlText(nama) & "',  " & _
                                          "  active = '" & SqlText(active) & "',  " & _
                                          "  update_by = '" & var_user_id & "',  " & _
                                          "  update_at = '" & lib_setting.GetDateTime & "'" & _
                                          " WHERE   " & _
                                          "  id = '" & SqlText(id) & "'", ret_hasil)
            Case Else
                lib_data_remote.GetExecute("DELETE FROM tb_sys_usr_grp WHERE   " & _
                                          "  id = '" & SqlText(id) & "'", ret_hasil)
        End Select
    End Sub

End Class

Public Class GroupPengguna_Operation_form
    Dim lib_grouppengguna As New GroupPengguna_Operation_class
    ''' <summary>
    ''' Must be set before Load because it selects the mode and is put before the window title, e.g.
    ''' "Ubah" gives "Ubah " followed by the original title.
    ''' </summary>
    Public int_operation As String = ""
    Dim ErrPro As New ErrorProvider
    Private Sub GroupPengguna_operation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = int_operation & " " & Text
        ' Outside "Simpan", the id is the key of an existing row, so it is locked and the row's
        ' current values are loaded; txtId must already hold that id.
        If Not int_operation = "Simpan" Then
            txtId.ReadOnly = True
            txtId.BackColor = Color.Gainsboro
            Dim tbl_data As New DataTable
            lib_grouppengguna.get_data(tbl_data, txtId.Text, "", "All")
            ' The LIKE query also returns ids that merely contain the text, so the table passes
            ' through KeepExact with the typed id before row 0 is read.
            KeepExact(tbl_data, "id", txtId.Text)
            If tbl_data.Rows.Count > 0 Then
                txtNama.Text = Trim(tbl_data.Rows(0).Item("nama"))
                chkAktivasi.Checked = lib_reform.SetYNToBoolean(tbl_data.Rows(0).Item("active"))
                tssInput.Text = "Input : " & Trim(tbl_data.Rows(0).Item("input_by")) & _
                                " (" & lib_reform.SetDateTimeToSystem(tbl_data.Rows(0).Item("input_at")) & ")"
                tssUpdate.Text = "Update : " & Trim(tbl_data.Rows(0).Item("update_by")) & _
                                 " (" & lib_reform.SetDateTimeToSystem(tbl_data.Rows(0).Item("update_at")) & ")"
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs every check instead of stopping at the first, so each failing box gets its own
    ''' ErrorProvider mark; returns True if any check failed. id is required, must be new for
    ''' "Simpan" and must exist otherwise; nama is required and must be new only for "Simpan".
    ''' </summary>
    Private Function IsError() As Boolean
        IsError = False
        Dim tbl_data As New DataTable
        ErrPro.Clear()
        If txtId.Text = "" Then
            ErrPro.SetError(txtId, "Kode tidak boleh kosong.")
            IsError = True
        Else
            lib_grouppengguna.get_data(tbl_data, txtId.Text, "", "All")
            KeepExact(tbl_data, "id", txtId.Text)
            'jika insert record lalu data yang diisikan sudah terdaftar
            If int_operation = "Simpan" Then
                If tbl_data.Rows.Count > 0 Then
                    ErrPro.SetError(txtId, "Kode sudah terdaftar.")
                    IsError = True
                End If
            End If
            'jika delete atau update record lalu data yang diisikan tidak terdaftar
            If Not int_operation = "Simpan" Then
                If tbl_data.Rows.Count <= 0 Then
                    ErrPro.SetError(txtId, "Kode tidak terdaftar.")
                    IsError = True
                End If
            End If
        End If
        If txtNama.Text = "" Then
            ErrPro.SetError(txtNama, "Nama tidak boleh kosong.")
            IsError = True
        Else
            If int_operation = "Simpan" Then
                ' The empty id filter becomes "%" in get_data, so this searches all groups by
                ' name.
                lib_grouppengguna.get_data(tbl_data, "", txtNama.Text, "All")
                KeepExact(tbl_data, "nama", txtNama.Text)
                If tbl_data.Rows.Count > 0 Then
                    ErrPro.SetError(txtNama, "Nama telah terdaftar.")
                    IsError = True
                End If
            End If
        End If
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If IsError() Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
            Exit Sub
        End If
        lib_grouppengguna.set_data(txtId.Text, txtNama.Text, lib_reform.SetBooleanToYN(chkAktivasi.Checked), int_operation)
        ' Any ret_hasil other than "SUKSES" keeps the dialog open with the user's input, so the
        ' action can be retried.
        If Not lib_grouppengguna.ret_hasil = "SUKSES" Then
            MsgBox("Error : " & int_operation & " gagal." & vbCrLf & _
                   "Hubungi administrator.", _
                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, _
                   var_software_nama)
        Else
            Me.Close()
        End If
    End Sub
End Class
