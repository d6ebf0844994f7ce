''' <summary>
''' Adds, edits or deletes one contact record. On load, int_operation decides whether a new code is
''' fetched or the record in txtId is read into the fields. IsError checks the code, name and sender
''' against the store. btnSimpan then passes every field to Kontak_Operation_class.set_data, with
''' int_operation as the action. The sender is picked by name in cboPengirim and turned into an id
''' through Pengirim_Browser_class. The city, province and country boxes get autocomplete lists,
''' plus a lookup when the city box loses focus.
''' </summary>
Public Class Kontak_Operation_form
    Dim lib_kontak As New Kontak_Operation_class
    Dim lib_pengirim As New Pengirim_Browser_class
    ''' <summary>
    ''' Must be set before the form loads. "Simpan" means a new record. Any other value loads the
    ''' existing record whose code the caller put in txtId; "Hapus" deletes it on save.
    ''' </summary>
    Public int_operation As String = ""
    Dim ErrPro As New ErrorProvider

    Private Sub Kontak_Operation_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title is prefixed with the operation word.
        Me.Text = int_operation & " " & Me.Text

        'set up combo
        lib_pengirim.set_combo(Me.cboPengirim, "", "")
        ' Requires cboArea to have at least one designer item, or setting index 0 throws.
        cboArea.SelectedIndex = 0

        If int_operation <> "Simpan" Then
            With txtId
                ' The code identifies the record being edited or deleted, so it is locked.
                ' btnClear is disabled because it only serves new records.
                .ReadOnly = True
                .BackColor = Color.Gainsboro
            End With
            btnClear.Enabled = False

            Dim dt As New DataTable
            lib_kontak.get_data(dt, txtId.Text, "", "All")
            KeepExact(dt, "id", txtId.Text)

            ' Only the first remaining row is read. With none, the fields keep their empty values.
            If dt.Rows.Count > 0 Then
                txtNama.Text = Trim(dt.Rows(0).Item("nama"))
                txtDestinationCode.Text = Trim(dt.Rows(0).Item("destination_code"))
                txtKontak.Text = Trim(dt.Rows(0).Item("kontak"))
                txtAlamat.Text = Trim(dt.Rows(0).Item("alamat"))

                txtKota.Text = Trim(dt.Rows(0).Item("kota"))
                txtProvinsi.Text = Trim(dt.Rows(0).Item("provinsi"))
                txtNegara.Text = Trim(dt.Rows(0).Item("negara"))

                txtKodePos.Text = Trim(dt.Rows(0).Item("kode_pos"))

                txtTelepon.Text = Trim(dt.Rows(0).Item("telepon"))
                txtFax.Text = Trim(dt.Rows(0).Item("fax"))
                txtEmail.Text = Trim(dt.Rows(0).Item("e_mail"))
                txtWebsite.Text = Trim(dt.Rows(0).Item("website"))

                cboPengirim.Text = Trim(dt.Rows(0).Item("nama_pengirim"))
                cboArea.Text = Trim(dt.Rows(0).Item("tipe_layanan"))

                ' The stored Y/N flag is turned into the checkbox state.
                chkAktivasi.Checked = lib_reform.SetYNToBoolean(CStr(dt.Rows(0).Item("active")))

                tssInput.Text = "Input : " & Trim(dt.Rows(0).Item("input_by")) & _
                                " (" & lib_reform.SetDateTimeToSystem(CDate(dt.Rows(0).Item("input_at"))) & ")"
                tssUpdate.Text = "Update : " & Trim(dt.Rows(0).Item("update_by")) & _
                                 " (" & lib_reform.SetDateTimeToSystem(CDate(dt.Rows(0).Item("update_at"))) & ")"
            End If
        Else
            txtId.Text = lib_kontak.get_code
        End If

        ' Runs for every operation. Each location row adds its city, province and country to the
        ' three autocomplete lists.
        Location_module.get_location_all()
        If Location_module.ret_location.Rows.Count > 0 Then
            For a As Integer = 0 To Location_module.ret_location.Rows.Count - 1
                txtKota.AutoCompleteCustomSource.Add(CStr(Location_module.ret_location.Rows(a).Item("kota")))
                txtProvinsi.AutoCompleteCustomSource.Add(CStr(Location_module.ret_location.Rows(a).Item("provinsi")))
                txtNegara.AutoCompleteCustomSource.Add(CStr(Location_module.ret_location.Rows(a).Item("negara")))
            Next
        End If
    End Sub

    Private Sub txtKota_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKota.LostFocus
        ' The first row of the filtered locations overwrites all three boxes, so the stored
        ' spelling replaces what was typed. With no row, the boxes are left as typed.
        Location_module.get_location_by_city(txtKota.Text)
        If Location_module.ret_location_filter.Rows.Count > 0 Then
            txtKota.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("kota"))
            txtProvinsi.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("provinsi"))
            txtNegara.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("negara"))
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only new records get a fresh code; edits and deletes keep theirs.
        If int_operation = "Simpan" Then
            txtId.Text = lib_kontak.get_code
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnBrowsePengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePengirim.Click
        Dim frm As New Pengirim_Browser_form
        frm.ShowDialog()

        ' Only a non-empty ret_id counts as a choice. The name goes into the combo text, and
        ' set_data later turns it into an id through get_id.
        If frm.ret_id <> "" Then
            cboPengirim.Text = frm.ret_nama
        End If
    End Sub

    Private Sub btnPengirimBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPengirimBaru.Click
        Dim frm As New Pengirim_operation_form
        frm.int_operation = "Simpan"
        frm.ShowDialog()

        ' The combo is refilled after the dialog closes so a sender just added appears in the
        ' list.
        lib_pengirim.set_combo(cboPengirim, "", "")
    End Sub

    Private Function IsError() As Boolean
        Dim dt As New DataTable

        IsError = False
        ' The previous attempt's marks are cleared first. All checks then run, so every failing
        ' field gets its own mark, not just the first.
        ErrPro.Clear()

        If txtId.Text = "" Then
            ErrPro.SetError(txtId, "Kode tidak boleh kosong.")
            IsError = True
        Else
            lib_kontak.get_data(dt, txtId.Text, "", "All")
            KeepExact(dt, "id", txtId.Text)
            ' A new record must not reuse an existing code; any other operation needs the code to
            ' exist. Example: editing a code that was deleted elsewhere fails with "Kode tidak
            ' terdaftar."
            If int_operation = "Simpan" And dt.Rows.Count > 0 Then
                ErrPro.SetError(txtId, "Kode sudah terdaftar.")
                IsError = True
            End If
            If int_operation <> "Simpan" And dt.Rows.Count <= 0 Then
                ErrPro.SetError(txtId, "Kode tidak terdaftar.")
                IsError = True
            End If
        End If

        If txtNama.Text = "" Then
            ErrPro.SetError(txtNama, "Nama tidak boleh kosong.")
            IsError = True
        ElseIf int_operation = "Simpan" Then
            lib_kontak.get_data(dt, "", txtNama.Text, "All")
            KeepExact(dt, "nama", txtNama.Text)
            If dt.Rows.Count > 0 Then
                ErrPro.SetError(txtNama, "Nama sudah terdaftar.")
                IsError = True
            End If
        End If

        ' An empty sender would leave get_id without a name to look up, so it is rejected here.
        If cboPengirim.Text = "" Then
            ErrPro.SetError(cboPengirim, "Pengirim belum dipilih.")
            IsError = True
        End If
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        ' Nothing is sent to the store while any field is marked.
        If IsError() = True Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
            Exit Sub
        End If

        ' For "Simpan" this fetches a fresh code into txtId, which is the id saved and the one
        ' the caller reads afterwards.
        btnClear_Click(sender, e)

        lib_kontak.set_data(txtId.Text, _
                            txtDestinationCode.Text, _
                            txtNama.Text, _
                            txtKontak.Text, _
                            txtAlamat.Text, _
                            txtKota.Text, _
                            txtProvinsi.Text, _
                            txtNegara.Text, _
                            txtKodePos.Text, _
                            txtTelepon.Text, _
                            txtFax.Text, _
                            txtEmail.Text, _
                            txtWebsite.Text, _
                            lib_pengirim.get_id(cboPengirim.Text), _
                            cboArea.Text, _
                            lib_reform.SetBooleanToYN(chkAktivasi.Checked), _
                            int_operation)

        ' On failure the form stays open with the entered values, so the user can retry.
        If lib_kontak.ret_hasil <> "SUKSES" Then
            MsgBox("Error : " & int_operation & " gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, var_software_nama)
            Exit Sub
        End If

        ' The form closes only after a "SUKSES" result.
        Me.Close()
    End Sub
End Class
