''' <summary>
''' Shows and edits one company profile: on load the first row from get_profile fills the text
''' boxes, the tax date and the logo picture, and the shared location table feeds the city, province
''' and country autocomplete lists. The user can pick a PNG logo, preview the current logo through a
''' temporary file, and let a known city fill in its province and country on leaving the field.
''' Saving writes the profile fields, then the logo bytes under the same company id, then the
''' location, and finally updates the global company name and the main window title.
''' </summary>
Public Class Profil_form
    Dim vLokasiFile As String = var_path & "BlankImage.png"
    Dim vLokasiBaru As String = ""

    Dim lib_profile As New Profil_class

    Private Sub Profile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ' get_profile fills dt, and only its first row is used; any extra rows are ignored.
        lib_profile.get_profile(dt)

        If dt.Rows.Count > 0 Then
            txtCompanyId.Text = Trim(dt.Rows(0)("id"))
            txtCompanyName.Text = Trim(dt.Rows(0)("nama"))
            txtContactPerson.Text = Trim(dt.Rows(0)("kontak"))
            txtCompanyAddress.Text = Trim(dt.Rows(0)("alamat"))
            txtCompanyCity.Text = Trim(dt.Rows(0)("kota"))
            txtCompanyProvince.Text = Trim(dt.Rows(0)("provinsi"))
            txtCompanyCountry.Text = Trim(dt.Rows(0)("negara"))
            txtCompanyPostalCode.Text = Trim(dt.Rows(0)("kode_pos"))
            txtCompanyPhone.Text = Trim(dt.Rows(0)("telepon"))
            txtCompanyFax.Text = Trim(dt.Rows(0)("fax"))
            txtCompanyEmail.Text = Trim(dt.Rows(0)("e_mail"))
            txtCompanyWebsite.Text = Trim(dt.Rows(0)("website"))
            txtNPWP.Text = Trim(dt.Rows(0)("npwp"))
            txtNPPKP.Text = Trim(dt.Rows(0)("nppkp"))
            dtpTglPKP.Value = dt.Rows(0)("tgl_pkp")

            Dim logobytes() As Byte
            Dim ex As Exception

            ' Any failure to cast the logo column to a byte array or to decode those bytes as an
            ' image shows the blank image file instead.
            Try
                logobytes = CType(dt.Rows(0)("logo"), Byte())
                picLogo.Image = Bitmap.FromStream(New IO.MemoryStream(logobytes))
            Catch ex
                'check apakah gambar kosong / tidak
                picLogo.Image = Bitmap.FromFile(var_path & "BlankImage.png")
            End Try
        Else
            ' Without a profile row the fields are cleared but txtCompanyId keeps its designer
            ' value, and the tax date defaults to the current date and time.
            txtCompanyName.Text = ""
            txtContactPerson.Text = ""
            txtCompanyAddress.Text = ""
            txtCompanyCity.Text = ""
            txtCompanyProvince.Text = ""
            txtCompanyCountry.Text = ""
            txtCompanyPostalCode.Text = ""
            txtCompanyPhone.Text = ""
            txtCompanyFax.Text = ""
            txtCompanyEmail.Text = ""
            txtCompanyWebsite.Text = ""
            txtNPWP.Text = ""
            txtNPPKP.Text = ""
            dtpTglPKP.Value = Now

            picLogo.Image = Bitmap.FromFile(var_path & "BlankImage.png")
        End If

        ' get_location_all fills the shared ret_location table; each of its rows adds one entry to
        ' each of the three autocomplete lists.
        get_location_all()
        If ret_location.Rows.Count > 0 Then
            For i As Integer = 0 To ret_location.Rows.Count - 1
                txtCompanyCity.AutoCompleteCustomSource.Add(ret_location.Rows(i)("kota"))
                txtCompanyProvince.AutoCompleteCustomSource.Add(ret_location.Rows(i)("provinsi"))
                txtCompanyCountry.AutoCompleteCustomSource.Add(ret_location.Rows(i)("negara"))
            Next
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim fDlg As OpenFileDialog = New OpenFileDialog()
        fDlg.Title = "Search Logo"
        fDlg.Filter = "PNG - Portable Network Graphics|*.png"

        If fDlg.ShowDialog() = DialogResult.OK Then
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never shows a disposed image.
            vLokasiBaru = fDlg.FileName
            ' The file is read into memory so it is not kept open while the image is in use.
            Dim oldImage As Image = picLogo.Image
            picLogo.Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(vLokasiBaru)))
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' The shown logo is saved over TempImage.png in var_path and then opened with the
            ' system's default program; if either step fails, a message is shown.
            picLogo.Image.Save(var_path & "TempImage.png")
            System.Diagnostics.Process.Start(var_path & "TempImage.png")
        Catch ex As Exception
            MsgBox("Cannot preview file.", MsgBoxStyle.Critical, Text)
        End Try
    End Sub

    Private Sub txtCompanyCity_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyCity.LostFocus
        ' get_location_by_city fills ret_location_filter; the first match overwrites all three
        ' fields, including the city text itself, and with no match the typed text stays.
        get_location_by_city(txtCompanyCity.Text)

        If ret_location_filter.Rows.Count > 0 Then
            txtCompanyCity.Text = ret_location_filter.Rows(0)("Kota")
            txtCompanyProvince.Text = ret_location_filter.Rows(0)("Provinsi")
            txtCompanyCountry.Text = ret_location_filter.Rows(0)("Negara")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        ' The date goes through CStr, so its text follows the current culture's date format.
        lib_profile.set_profile(txtCompanyId.Text, txtCompanyName.Text, txtContactPerson.Text, txtCompanyAddress.Text, txtCompanyCity.Text, txtCompanyProvince.Text, txtCompanyCountry.Text, txtCompanyPostalCode.Text, txtCompanyPhone.Text, txtCompanyFax.Text, txtCompanyEmail.Text, txtCompanyWebsite.Text, txtNPWP.Text, txtNPPKP.Text, CStr(dtpTglPKP.Value))

        Dim ms As New IO.MemoryStream
        Dim arrImage() As Byte
        ' Saving in RawFormat keeps the bytes in the image's decoded format, so a logo loaded from
        ' a PNG is stored as PNG.
        picLogo.Image.Save(ms, picLogo.Image.RawFormat)
        arrImage = ms.ToArray
        ms.Close()

        lib_profile.set_logo(txtCompanyId.Text, arrImage)

        set_location(txtCompanyCity.Text, txtCompanyProvince.Text, txtCompanyCountry.Text)

        MsgBox("Company profile sudah diubah.", MsgBoxStyle.Information, var_software_nama)

        ' The global company name is updated and the main window title is rebuilt, e.g. "App -
        ' Acme" for software name App and company Acme.
        var_company_nama = txtCompanyName.Text
        Main_form.Text = var_software_nama & " - " & var_company_nama
    End Sub
End Class
