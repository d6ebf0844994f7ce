''' <summary>
''' Adds or edits one expedition record through lib_ekspedisi, with int_operation choosing the mode.
''' In "Simpan" mode, Load fills txtId with a new code from get_code. In any other mode, Load locks
''' txtId, reads the record whose id matches it and copies that row into the fields. The city,
''' province and country boxes get autocomplete lists from Location_module, and leaving the city box
''' fills all three from the first match. Saving runs IsError first, then sends every field to
''' set_data and closes only on "SUKSES". The caller must set int_operation, and txtId.Text when
''' editing, before the form loads.
''' </summary>
Public Class Ekspedisi_Operation_form
    Dim lib_ekspedisi As New Ekspedisi_Operation_class
    Dim lib_currency As New MataUang_Browser_class
    ''' <summary>
    ''' "Simpan" means a new record and any other value means an existing one. The value is also put
    ''' in front of the window title and the failure message.
    ''' </summary>
    Public int_operation As String = ""
    ''' <summary>
    ''' Shared by every IsError call and cleared at the start of each call, so old icons never stay
    ''' once a field is fixed.
    ''' </summary>
    Dim ErrPro As New ErrorProvider

    Private Sub Ekspedisi_operation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = int_operation & " " & Me.Text


        'set up combo
        lib_currency.set_combo(Me.cboMataUang, "", "")
        With Me.cboCaraBayar
            ' Needs at least one item set at design time, or SelectedIndex = 0 throws. In edit
            ' mode the stored payment method overwrites this default.
            .SelectedIndex = 0
        End With

        If int_operation <> "Simpan" Then
            With txtId
                .ReadOnly = True
                .BackColor = Color.Gainsboro
            End With
            btnClear.Enabled = False

            Dim dt As New DataTable
            lib_ekspedisi.get_data(dt, txtId.Text, "", "All")
            ' Only row 0 is read below, so this filter on the "id" column with the txtId text
            ' decides which record fills the form.
            KeepExact(dt, "id", txtId.Text)

            ' If no row is left, the fields stay blank and the form still opens in edit mode.
            If dt.Rows.Count > 0 Then
                txtNama.Text = Trim(dt.Rows(0).Item("nama"))
                txtNoAccount.Text = Trim(dt.Rows(0).Item("no_account"))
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

                cboMataUang.Text = Trim(dt.Rows(0).Item("nama_currency"))
                cboCaraBayar.Text = Trim(dt.Rows(0).Item("cara_bayar"))


                ' The active flag is stored as a Y/N value and lib_reform turns it into a Boolean
                ' for the checkbox. Saving reverses this with SetBooleanToYN.
                chkAktivasi.Checked = lib_reform.SetYNToBoolean(CStr(dt.Rows(0).Item("active")))

                tssInput.Text = "Input : " & Trim(dt.Rows(0).Item("input_by")) & _
                                " (" & lib_reform.SetDateTimeToSystem(CDate(dt.Rows(0).Item("input_at"))) & ")"
                tssUpdate.Text = "Update : " & Trim(dt.Rows(0).Item("update_by")) & _
                                 " (" & lib_reform.SetDateTimeToSystem(CDate(dt.Rows(0).Item("update_at"))) & ")"
            End If
        Else
            txtId.Text = lib_ekspedisi.get_code
        End If

        ' One entry is added per location row, so a city or province used by several rows appears
        ' more than once in the list.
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
        ' Runs on every focus loss, even when the text is empty or unchanged. The first match
        ' overwrites all three boxes, so the city text takes the stored spelling.
        Location_module.get_location_by_city(txtKota.Text)
        If Location_module.ret_location_filter.Rows.Count > 0 Then
            txtKota.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("kota"))
            txtProvinsi.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("provinsi"))
            txtNegara.Text = CStr(Location_module.ret_location_filter.Rows(0).Item("negara"))
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only makes a new code for new records, and the button is disabled in edit mode. No other
        ' field is cleared.
        If int_operation = "Simpan" Then
            txtId.Text = lib_ekspedisi.get_code
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnBrowseMataUang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseMataUang.Click
        Dim frm As New MataUang_Browser_form
        frm.ShowDialog()

        ' An empty ret_id means the dialog closed with nothing picked, and the combo keeps its
        ' current text.
        If frm.ret_id <> "" Then
            cboMataUang.Text = frm.ret_nama
        End If

    End Sub

    ''' <summary>
    ''' Checks every rule rather than stopping at the first failure, so all bad controls show an
    ''' icon together. Returns True if any rule failed.
    ''' </summary>
    Private Function IsError() As Boolean
        Dim dt As New DataTable

        IsError = False
        ErrPro.Clear()

        If txtId.Text = "" Then
            ErrPro.SetError(txtId, "Kode tidak boleh kosong.")
            IsError = True
        Else
            lib_ekspedisi.get_data(dt, txtId.Text, "", "All")
            KeepExact(dt, "id", txtId.Text)
            ' In "Simpan" mode the code must be new. In edit mode it must already exist, so an id
            ' that matches no row gives "Kode tidak terdaftar.".
            If int_operation = "Simpan" Then
                If dt.Rows.Count > 0 Then
                    ErrPro.SetError(txtId, "Kode sudah terdaftar.")
                    IsError = True
                End If
            End If

            If int_operation <> "Simpan" Then
                If dt.Rows.Count <= 0 Then
                    ErrPro.SetError(txtId, "Kode tidak terdaftar.")
                    IsError = True
                End If
            End If
        End If


        If txtNama.Text = "" Then
            ErrPro.SetError(txtNama, "Nama tidak boleh kosong.")
            IsError = True
        Else
            ' Names are checked for duplicates only when creating, so an edit can give a record a
            ' name another record already has. The same dt is reused and filtered again on "nama".
            If int_operation = "Simpan" Then
                lib_ekspedisi.get_data(dt, "", txtNama.Text, "All")
                KeepExact(dt, "nama", txtNama.Text)
                If dt.Rows.Count > 0 Then
                    ErrPro.SetError(txtNama, "Nama sudah terdaftar.")
                    IsError = True
                End If
            End If
        End If

        ' The remaining checks only reject empty text. Fax and website may stay empty.
        If txtNoAccount.Text = "" Then
            ErrPro.SetError(txtNoAccount, "No. Account belum diisi.")
            IsError = True
        End If

        If txtKontak.Text = "" Then
            ErrPro.SetError(txtKontak, "Kontak belum diisi.")
            IsError = True
        End If

        If txtAlamat.Text = "" Then
            ErrPro.SetError(txtAlamat, "Alamat belum diisi.")
            IsError = True
        End If


        If txtKota.Text = "" Then
            ErrPro.SetError(txtKota, "Kota belum diisi.")
            IsError = True
        End If
        If txtProvinsi.Text = "" Then
            ErrPro.SetError(txtProvinsi, "Provinsi belum diisi.")
            IsError = True
        End If
        If txtNegara.Text = "" Then
            ErrPro.SetError(txtNegara, "Negara belum diisi.")
            IsError = True
        End If


        If txtKodePos.Text = "" Then
            ErrPro.SetError(txtKodePos, "Kode pos belum diisi.")
            IsError = True
        End If

        If txtTelepon.Text = "" Then
            ErrPro.SetError(txtTelepon, "Telepon belum diisi.")
            IsError = True
        End If

        If txtEmail.Text = "" Then
            ErrPro.SetError(txtEmail, "E-Mail belum diisi.")
            IsError = True
        End If

        If cboMataUang.Text = "" Then
            ErrPro.SetError(cboMataUang, "Mata uang belum dipilih.")
            IsError = True
        End If

        If cboCaraBayar.Text = "" Then
            ErrPro.SetError(cboCaraBayar, "Cara bayar belum dipilih.")
            IsError = True
        End If
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If IsError() = True Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, My.Application.Info.ProductName)
            Exit Sub
        End If

        ' In "Simpan" mode this replaces txtId with a fresh get_code value, so the saved code can
        ' differ from the one IsError just checked. In edit mode it does nothing.
        btnClear_Click(sender, e)

        ' The currency is sent as the id that lib_currency.get_id finds for the combo text, and
        ' the active flag as Y/N. The mode is passed on so set_data gets the same operation.
        lib_ekspedisi.set_data(txtId.Text, _
                               txtNoAccount.Text, _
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
                               lib_currency.get_id(cboMataUang.Text), _
                               cboCaraBayar.Text, _
                               lib_reform.SetBooleanToYN(chkAktivasi.Checked), _
                               int_operation)

        ' Any result other than exactly "SUKSES" keeps the form open with its input, so the user
        ' can retry.
        If lib_ekspedisi.ret_hasil <> "SUKSES" Then
            MsgBox("Error : " & int_operation & " gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, var_software_nama)
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub btnMataUangBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMataUangBaru.Click
        Dim frm As New MataUang_operation_form
        frm.int_operation = "Simpan"
        frm.ShowDialog()

        ' Reloads the combo after the new-currency dialog closes, so a currency added there can be
        ' picked. The new entry is not selected automatically.
        lib_currency.set_combo(cboMataUang, "", "")
    End Sub
End Class
