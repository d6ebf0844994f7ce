''' <summary>
''' Adds or edits one sender record made of a code, a name and an active flag, with the mode taken
''' from int_operation: "Simpan" means a new record, any other value means an existing one. For a
''' new record the code comes from get_code. For an existing record the caller must fill txtId
''' before the form loads, because Load uses that code to look up the row, then fills the fields and
''' locks the code. On save, IsError checks the input against rows fetched with get_data and
''' narrowed by KeepExact. If it passes, set_data writes the record, and the form closes only when
''' ret_hasil reports "SUKSES".
''' </summary>
Public Class Pengirim_operation_form
    Private lib_pengirim As New Pengirim_Operation_class
    Public int_operation As String = ""

    Private ErrPro As New ErrorProvider()

    Private Sub Pengirim_Operation_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.int_operation + " " + Me.Text
        If Me.int_operation <> "Simpan" Then
            Me.txtId.ReadOnly = True : Me.txtId.BackColor = Color.Gainsboro
            Me.btnClear.Enabled = False

            Dim lib_datatable As New DataTable
            lib_pengirim.get_data(lib_datatable, Me.txtId.Text, "", "All")
            KeepExact(lib_datatable, "id", Me.txtId.Text)
            If lib_datatable.Rows.Count > 0 Then
                Me.txtNama.Text = Trim(CStr(lib_datatable.Rows(0)("nama")))
                Me.chkAktivasi.Checked = lib_reform.SetYNToBoolean(CStr(lib_datatable.Rows(0)("active")))
                Me.tssInput.Text = "Input : " & Trim(CStr(lib_datatable.Rows(0)("input_by"))) & _
                    " (" & lib_reform.SetDateTimeToSystem(CDate(lib_datatable.Rows(0)("input_at"))) & ")"
                Me.tssUpdate.Text = "Update : " & Trim(CStr(lib_datatable.Rows(0)("update_by"))) & _
                    " (" & lib_reform.SetDateTimeToSystem(CDate(lib_datatable.Rows(0)("update_at"))) & ")"
            End If
        Else
            Me.txtId.Text = lib_pengirim.get_code()
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If Me.int_operation = "Simpan" Then Me.txtId.Text = lib_pengirim.get_code()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Function IsError() As Boolean
        Dim lib_datatable As New DataTable
        IsError = False
        Me.ErrPro.Clear()

        If Me.txtId.Text = "" Then
            Me.ErrPro.SetError(Me.txtId, "Kode tidak boleh kosong.")
            IsError = True
        Else
            lib_pengirim.get_data(lib_datatable, Me.txtId.Text, "", "All")
            KeepExact(lib_datatable, "id", Me.txtId.Text)
            If Me.int_operation = "Simpan" Then
                If lib_datatable.Rows.Count > 0 Then
                    Me.ErrPro.SetError(Me.txtId, "Kode sudah terdaftar.")
                    IsError = True
                End If
            End If

            If Me.int_operation <> "Simpan" Then
                If lib_datatable.Rows.Count <= 0 Then
                    Me.ErrPro.SetError(Me.txtId, "Kode tidak terdaftar.")
                    IsError = True
                End If
            End If

        End If

        If Me.txtNama.Text = "" Then
            Me.ErrPro.SetError(Me.txtNama, "Nama tidak boleh kosong.")
            IsError = True
        Else
            If Me.int_operation = "Simpan" Then
                lib_pengirim.get_data(lib_datatable, "", Me.txtNama.Text, "All")
                KeepExact(lib_datatable, "nama", Me.txtNama.Text)
                If lib_datatable.Rows.Count > 0 Then
                    Me.ErrPro.SetError(Me.txtNama, "Nama sudah terdaftar.")
                    IsError = True
                End If
            End If
        End If

    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If Me.IsError = True Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical, My.Application.Info.ProductName)
            Exit Sub
        End If

        'Menghindari jika nomor pada tab belum di ganti 
        Me.btnClear_Click(sender, e)

        lib_pengirim.set_data(Me.txtId.Text, Me.txtNama.Text, lib_reform.SetBooleanToYN(Me.chkAktivasi.Checked), Me.int_operation)
        If lib_pengirim.ret_hasil <> "SUKSES" Then
            MsgBox("Error : " + Me.int_operation + " gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If

        Me.Close()
    End Sub
End Class
