' Form for adding or editing one currency record, with the mode set through int_operation before
' the form loads. In any mode other than "Simpan", Load locks the id box and fills the fields from
' the record whose id is already in txtId, so callers must set txtId before the form is shown. The
' save button runs IsError to check the input, then passes the values and the mode to set_data,
' and closes only when ret_hasil equals "SUKSES".
Option Explicit On

Public Class MataUang_operation_form
    Dim lib_currency As New MataUang_Operation_class
    ''' <summary>
    ''' In "Simpan" mode the id must not exist yet; any other value works on an existing record
    ''' keyed by txtId.
    ''' </summary>
    Public int_operation As String = ""

    Private Sub MataUang_Operation_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = int_operation + " " + Me.Text

        If int_operation <> "Simpan" Then
            txtId.ReadOnly = True
            txtId.BackColor = Color.Gainsboro

            Dim dt As New DataTable

            lib_currency.get_data(dt, txtId.Text, "", "All")
            ' Rows returned by get_data are narrowed by KeepExact on the id column, and only the
            ' first remaining row fills the form.
            KeepExact(dt, "id", txtId.Text)
            If dt.Rows.Count > 0 Then
                txtNama.Text = Trim(CType(dt.Rows(0)("nama"), String))
                txtKursBank.Value = CType(dt.Rows(0)("kurs_bank"), Double)
                txtKursPajak.Value = CType(dt.Rows(0)("kurs_pajak"), Double)
                chkAktivasi.Checked = lib_reform.SetYNToBoolean(CType(dt.Rows(0)("active"), String))

                tssInput.Text = "Input : " + Trim(CType(dt.Rows(0)("input_by"), String)) + " (" + lib_reform.SetDateTimeToSystem(CType(dt.Rows(0)("input_at"), Date)) + ")"
                tssUpdate.Text = "Update : " + Trim(CType(dt.Rows(0)("update_by"), String)) + " (" + lib_reform.SetDateTimeToSystem(CType(dt.Rows(0)("update_at"), Date)) + ")"
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Dim ErrPro As New ErrorProvider
    Private Function IsError() As Boolean
        Dim dt As New DataTable
        ' Checks keep going after a failure, so every bad field gets its own error marker in one
        ' pass.
        IsError = False

        ' Clearing first removes markers left from an earlier attempt on fields that are now
        ' valid.
        ErrPro.Clear()

        If txtId.Text = "" Then
            ErrPro.SetError(txtId, "Kode tidak boleh kosong.")
            IsError = True
        Else
            lib_currency.get_data(dt, txtId.Text, "", "All")
            KeepExact(dt, "id", txtId.Text)

            If int_operation = "Simpan" Then
                If (dt.Rows.Count > 0) Then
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

        ' Name uniqueness is checked only in "Simpan" mode, so an edit can keep its current name.
        If txtNama.Text = "" Then
            ErrPro.SetError(txtNama, "Nama tidak boleh kosong.")
            IsError = True
        ElseIf int_operation = "Simpan" Then
            lib_currency.get_data(dt, "", txtNama.Text, "All")
            KeepExact(dt, "nama", txtNama.Text)

            If (dt.Rows.Count > 0) Then
                ErrPro.SetError(txtNama, "Nama sudah terdaftar.")
                IsError = True
            End If
        End If
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If IsError() Then
            MsgBox("Mohon periksa kembali masukan anda.", MsgBoxStyle.Critical, My.Application.Info.ProductName)
        Else
            ' The mode string is passed on so that set_data handles this save according to
            ' int_operation.
            lib_currency.set_data(txtId.Text, txtNama.Text, txtKursBank.Value, txtKursPajak.Value, lib_reform.SetBooleanToYN(chkAktivasi.Checked), int_operation)
            If lib_currency.ret_hasil <> "SUKSES" Then
                MsgBox("Error : " & int_operation & " gagal." & vbCrLf & "Hubungi administrator.", MsgBoxStyle.Critical, var_software_nama)
            Else
                Me.Close()
            End If
        End If
    End Sub
End Class
