' Creates or edits one shipment record. On load, the form fills the sender and expedition lists.
' It then either takes a generated number (when int_operation is "Simpan") or reads the stored row
' for txtNomor and pushes it into the controls. Picking a service type refills the recipient list,
' picking a recipient fills its contact fields and linked sender, and picking an expedition
' presets the payment option. Saving validates through IsError, writes the shipment with set_data
' and the recipient contact with set_kontak, and closes only when ret_hasil is "SUKSES". For
' edits, the caller must set int_operation and txtNomor before showing the form.
Imports ActControl
Public Class PengirimanBarang_Operation_form
    Private lib_pengiriman As New PengirimanBarang_Operation_class
    Private lib_ekspedisi_operation As New Ekspedisi_Operation_class
    Private lib_ekspedisi As New Ekspedisi_Browser_class

    Private lib_tujuan_operation As New Kontak_Operation_class
    Private lib_tujuan As New Kontak_Browser_class

    Private lib_pengirim_operation As New Pengirim_Operation_class
    Private lib_pengirim As New Pengirim_Browser_class

    ''' <summary>
    ''' "Simpan" means a new record. Any other value is treated as editing the number already in
    ''' txtNomor. The value also prefixes the caption and is passed to set_data.
    ''' </summary>
    Public int_operation As String = ""
    ''' <summary>
    ''' Holds the per-control error marks set by IsError. It is cleared at the start of each
    ''' validation, so old marks do not linger.
    ''' </summary>
    Private ErrPro As New ErrorProvider

    Private Sub PengirimanBarang_operation_Load(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = int_operation & " " & Me.Text

        dtpTglTransaksi.Value = NowDate()
        ' Setting index 0 raises cboTipeLayanan_SelectedIndexChanged, so the recipient list is
        ' filled for the first service type before anything is loaded.
        cboTipeLayanan.SelectedIndex = 0

        ' Both lists are filled before the stored names are assigned further down, so setting Text
        ' can match an existing item.
        lib_pengirim.set_combo(cboPengirim, "", "")
        lib_ekspedisi.set_combo(cboEkspedisi, "", "")

        If int_operation <> "Simpan" Then
            ' An existing record keeps its number, so regenerating it is disabled.
            btnRefreshNomor.Enabled = False
            Dim dt As New DataTable
            ' If no row matches txtNomor, the controls keep the defaults set above.
            Call lib_pengiriman.get_data(dt, txtNomor.Text)

            If dt.Rows.Count > 0 Then
                dtpTglTransaksi.Value = CDate(dt.Rows(0).Item("tgl_transaksi"))
                txtCatatan.Text = Trim(CStr(dt.Rows(0).Item("catatan")))

                ' Setting the service type first refills the recipient list for that type before
                ' the stored recipient is chosen from it.
                cboTipeLayanan.Text = Trim(CStr(dt.Rows(0).Item("tipe_layanan")))
                ' Selecting the recipient fires cboTujuanKirim_SelectedIndexChanged. That refills
                ' address, contact, phone and e-mail from the contact record and sets the
                ' recipient's sender. The stored sender is applied after it, so the saved value wins.
                cboTujuanKirim.Text = Trim(CStr(dt.Rows(0).Item("nama_penerima")))
                cboPengirim.Text = Trim(CStr(dt.Rows(0).Item("nama_pengirim")))
                ' Choosing the expedition raises cboEkspedisi_SelectedIndexChanged, which presets
                ' the payment option from the expedition. The stored cara_bayar applied next
                ' overrides it.
                cboEkspedisi.Text = Trim(CStr(dt.Rows(0).Item("nama_ekspedisi")))
                txtNoResi.Text = Trim(CStr(dt.Rows(0).Item("no_resi")))

                ' Any stored value other than "Kredit" shows as cash. In the same way, anything
                ' other than "Paket" shows as document.
                Dim caraBayar As String = Trim(CStr(dt.Rows(0).Item("cara_bayar")))
                If caraBayar = "Kredit" Then
                    optKredit.Checked = True
                Else
                    optTunai.Checked = True
                End If

                Dim jenisBarang As String = Trim(CStr(dt.Rows(0).Item("jenis_barang")))
                If jenisBarang = "Paket" Then
                    optPaket.Checked = True
                Else
                    optDokumen.Checked = True
                End If

                txtDetailBarang.Text = Trim(CStr(dt.Rows(0).Item("detail_barang")))
                txtJumlah.Value = CInt(dt.Rows(0).Item("jumlah"))
                txtBerat.Value = CDbl(dt.Rows(0).Item("berat_kg"))

                ' Fills the status strip with who created and last changed the record and when.
                tssInput.Text = "Input : " & Trim(CStr(dt.Rows(0).Item("input_by"))) & " " & _
                                "(" & lib_reform.SetDateTimeToSystem( _
                                CDate(dt.Rows(0).Item("input_at"))) & ")"
                tssUpdate.Text = "Update : " & Trim(CStr(dt.Rows(0).Item("update_by"))) & " " & _
                                 "(" & lib_reform.SetDateTimeToSystem( _
                                 CDate(dt.Rows(0).Item("update_at"))) & ")"
            End If
        Else
            ' A new record starts with the code returned by get_code.
            txtNomor.Text = lib_pengiriman.get_code()
        End If
    End Sub

    Private Sub cboTipeLayanan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipeLayanan.SelectedIndexChanged
        ' The recipient list is filtered by the service type text only. The other filters are
        ' passed empty.
        lib_tujuan.set_combo(cboTujuanKirim, cboTipeLayanan.Text, "", "", "")
    End Sub

    Private Sub btnBrowsePengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePengirim.Click
        Dim frm As New Pengirim_Browser_form
        frm.ShowDialog()

        ' An empty ret_id means the browser closed without a pick, so the current sender stays.
        If frm.ret_id <> "" Then
            cboPengirim.Text = frm.ret_nama
        End If
    End Sub

    Private Sub btnTambahPengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTambahPengirim.Click
        Dim frm As New Pengirim_operation_form
        frm.int_operation = "Simpan"
        frm.ShowDialog()

        ' Reloads the list after the add dialog, whether or not something was saved, so a new
        ' sender can be chosen.
        lib_pengirim.set_combo(cboPengirim, "", "")
    End Sub

    Private Sub btnBrowseTujuanKirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseTujuanKirim.Click
        Dim frm As New Kontak_Browser_form
        ' The browser is limited to the current service type, with no sender filter.
        frm.int_area = cboTipeLayanan.Text
        frm.int_nama_pengirim = ""
        frm.ShowDialog()

        If frm.ret_id <> "" Then
            cboTujuanKirim.Text = frm.ret_nama
        End If
    End Sub

    Private Sub btnTambahTujuanKirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTambahTujuanKirim.Click
        Dim frm As New Kontak_Operation_form
        frm.int_operation = "Simpan"
        frm.ShowDialog()

        lib_tujuan.set_combo(cboTujuanKirim, cboTipeLayanan.Text, "", "", "")
    End Sub

    Private Sub cboTujuanKirim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTujuanKirim.SelectedIndexChanged
        Dim dt As New DataTable
        ' The name lookup is passed through KeepExact on the nama column before its first row is
        ' used.
        lib_tujuan_operation.get_data(dt, "", cboTujuanKirim.Text, "All")
        KeepExact(dt, "nama", cboTujuanKirim.Text)

        If dt.Rows.Count > 0 Then
            txtAlamat.Text = Trim(CStr(dt.Rows(0).Item("alamat")))
            txtKontak.Text = Trim(CStr(dt.Rows(0).Item("kontak")))
            txtTelepon.Text = Trim(CStr(dt.Rows(0).Item("telepon")))
            txtEmail.Text = Trim(CStr(dt.Rows(0).Item("e_mail")))

            ' The recipient's linked sender replaces whatever sender was selected before.
            cboPengirim.Text = lib_pengirim.get_nama( _
                               Trim(CStr(dt.Rows(0).Item("id_pengirim"))))
        Else
            ' With no matching recipient, the contact fields are emptied.
            txtAlamat.Text = ""
            txtKontak.Text = ""
            txtTelepon.Text = ""
            txtEmail.Text = ""
            cboPengirim.SelectedIndex = 0 '! tidak pakai pengirim default
        End If
    End Sub

    Private Sub btnBrowseEkspedisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseEkspedisi.Click
        Dim frm As New Ekspedisi_Browser_form
        frm.ShowDialog()

        If frm.ret_id <> "" Then
            cboEkspedisi.Text = frm.ret_nama
        End If
    End Sub

    Private Sub cboEkspedisi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEkspedisi.SelectedIndexChanged
        Dim dt As New DataTable
        ' Looks up the expedition by its displayed name with the "Y" filter, then narrows with
        ' KeepExact as for recipients.
        lib_ekspedisi_operation.get_data(dt, "", cboEkspedisi.Text, "Y")
        KeepExact(dt, "nama", cboEkspedisi.Text)

        If dt.Rows.Count > 0 Then ' sudah dibatasi kalo nama cuma 1 bisa dapat 1 data
            Dim caraBayar As String = Trim(CStr(dt.Rows(0).Item("cara_bayar")))

            ' The expedition's payment method only presets the option. The user can still change
            ' it before saving.
            If caraBayar = "Kredit" Then
                optKredit.Checked = True
            Else
                optTunai.Checked = True
            End If
        End If
    End Sub

    Private Sub btnRefreshNomor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshNomor.Click
        ' Only new records can be renumbered. For edits, this does nothing.
        If int_operation = "Simpan" Then txtNomor.Text = lib_pengiriman.get_code()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtJumlah_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumlah.Enter
        ' Selects the whole number so typing replaces it. For example, a value of 12 selects 2
        ' characters.
        Me.txtJumlah.Select(0, Me.txtJumlah.Value.ToString().Length)
    End Sub

    Private Sub txtJumlah_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtJumlah.MouseClick
        Me.txtJumlah.Select(0, Me.txtJumlah.Value.ToString().Length)
    End Sub

    Private Sub txtBerat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBerat.MouseClick
        ' The extra 5 widens the selection past Value's own text. For example, 2.5 asks for 3 + 5
        ' = 8 characters, so a longer formatted display is still selected.
        Me.txtBerat.Select(0, Me.txtBerat.Value.ToString().Length + 5)
    End Sub

    Private Sub txtBerat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBerat.Enter
        Me.txtBerat.Select(0, Me.txtBerat.Value.ToString().Length + 5)
    End Sub

    ''' <summary>
    ''' Checks every field without stopping at the first failure, so all problems are marked at
    ''' once. Returns True when any check fails.
    ''' </summary>
    Private Function IsError() As Boolean
        Dim b As Boolean = False

        ErrPro.Clear()

        If txtNomor.Text = "" Then
            ErrPro.SetError(txtNomor, "Nomor tidak boleh kosong.")
            b = True
        Else
            Dim dt As New DataTable
            ' A single lookup serves both cases: a new number must not exist yet, and an edited
            ' number must already exist.
            Call lib_pengiriman.get_data(dt, txtNomor.Text)

            If int_operation = "Simpan" Then
                If dt.Rows.Count > 0 Then
                    ErrPro.SetError(txtNomor, "Nomor sudah terdaftar.")
                    b = True
                End If
            End If

            If int_operation <> "Simpan" Then
                If dt.Rows.Count <= 0 Then
                    ErrPro.SetError(txtNomor, "Nomor tidak terdaftar.")
                    b = True
                End If
            End If
        End If

        If cboTipeLayanan.Text = "" Then
            ErrPro.SetError(cboTipeLayanan, "Tipe layanan belum dipilih.")
            b = True
        End If

        If cboPengirim.Text = "" Then
            ErrPro.SetError(cboPengirim, "Pengirim belum dipilih.")
            b = True
        End If

        If cboTujuanKirim.Text = "" Then
            ErrPro.SetError(cboTujuanKirim, "Tujuan kirim belum dipilih.")
            b = True
        End If

        If cboEkspedisi.Text = "" Then
            ErrPro.SetError(cboEkspedisi, "Ekspedisi belum dipilih.")
            b = True
        End If

        If txtNoResi.Text = "" Then
            ErrPro.SetError(txtNoResi, "Nomor resi tidak boleh kosong.")
            b = True
        End If

        If txtDetailBarang.Text = "" Then
            ErrPro.SetError(txtDetailBarang, "Detail barang tidak boleh kosong.")
            b = True
        End If

        ' Only zero is rejected here. Any other limit comes from the control's own range.
        If txtJumlah.Value = 0 Then
            ErrPro.SetError(txtJumlah, "Jumlah tidak boleh nol.")
            b = True
        End If

        If txtBerat.Value = 0 Then
            ErrPro.SetError(txtBerat, "Berat tidak boleh nol.")
            b = True
        End If

        Return b
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If IsError() = True Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical, My.Application.Info.ProductName)
            Exit Sub
        End If

        ' Converts the option buttons into the stored words "Tunai"/"Kredit" and
        ' "Paket"/"Dokumen", matching how Load reads them back.
        Dim caraBayar As String = "Tunai"

        If optTunai.Checked = True Then
            caraBayar = "Tunai"
        Else
            caraBayar = "Kredit"
        End If

        Dim jenisBarang As String = "Paket"

        If optPaket.Checked = True Then
            jenisBarang = "Paket"
        Else
            jenisBarang = "Dokumen"
        End If

        ' For a new record, this takes a fresh code just before writing, so the saved number is
        ' what get_code returns now, which may differ from the one IsError checked. For edits, it
        ' changes nothing.
        call btnRefreshNomor_Click(sender, e)

        ' Sender, recipient and expedition are stored by id, resolved from the names shown in the
        ' combos.
        Call lib_pengiriman.set_data(txtNomor.Text, dtpTglTransaksi.Value, cboTipeLayanan.Text, _
                                     lib_pengirim.get_id(cboPengirim.Text), _
                                     lib_tujuan.get_id_tujuan(cboTujuanKirim.Text), _
                                     lib_ekspedisi.get_id_ekspedisi(cboEkspedisi.Text), _
                                     txtNoResi.Text, caraBayar, jenisBarang, _
                                     txtDetailBarang.Text, CInt(txtJumlah.Value), _
                                     CDbl(txtBerat.Value), txtCatatan.Text, _
                                     int_operation)

        ' Writes the contact fields as edited back to the recipient, together with the chosen
        ' sender's id. ret_hasil is only checked after both calls.
        Call lib_pengiriman.set_kontak(lib_tujuan.get_id_tujuan(cboTujuanKirim.Text), _
                                       txtKontak.Text, txtAlamat.Text, txtTelepon.Text, _
                                       txtEmail.Text, lib_pengirim.get_id(cboPengirim.Text))

        ' On failure, the form stays open with the input intact, so the user can retry.
        If lib_pengiriman.ret_hasil <> "SUKSES" Then
            MsgBox("Error : " & int_operation & " gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        Else
            Me.Close()
        End If
    End Sub


End Class
