Option Explicit On
Public Class UserManagement_Operation_form
    ''' <summary>
    ''' Operation mode set by the caller before the form is shown: "Simpan" means a new user, and
    ''' any other value means an existing user identified by txtId. The value is also put in front
    ''' of the window title.
    ''' </summary>
    Public int_operation As String = ""

    Private lib_user_management As New UserManagement_Operation_class
    Private lib_group_pengguna_search As New GroupPengguna_Browser_class
    Private lib_group_pengguna As New GroupPengguna_Operation_class
    Private ErrPro As New ErrorProvider


    ''' <summary>
    ''' For any mode other than "Simpan", the caller must have filled txtId before the form loads,
    ''' because that id is used to look up the record to display.
    ''' </summary>
    Private Sub UserManagement_operation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = int_operation & " " & Me.Text
        Call lib_group_pengguna_search.set_combo(Me.cboGroup, "", "")

        If int_operation <> "Simpan" Then
            Me.txtId.ReadOnly = True
            Me.txtId.BackColor = Color.Gainsboro

            Dim dt_data As New DataTable
            Call lib_user_management.get_data(dt_data, Me.txtId.Text, "", "All")
            ' The result of get_data is narrowed by KeepExact on the id column before the row
            ' count is used.
            Call KeepExact(dt_data, "id", Me.txtId.Text)

            ' If no matching row is found, the fields stay empty and no message is shown.
            If dt_data.Rows.Count > 0 Then
                Me.txtNama.Text = Trim(dt_data.Rows(0).Item("nama"))
                ' Both password boxes get the stored value, so the match check in IsError passes
                ' unless the user changes only one of them.
                Me.txtPassword.Text = Trim(dt_data.Rows(0).Item("password"))
                Me.txtPassword2.Text = Trim(dt_data.Rows(0).Item("password"))
                Me.cboGroup.Text = Trim(dt_data.Rows(0).Item("nama_group"))
                ' The active column holds a Y/N flag, converted here to the checkbox state.
                Me.chkAktivasi.Checked = lib_reform.SetYNToBoolean(dt_data.Rows(0).Item("active"))

                Me.tssInput.Text = "Input : " & Trim(dt_data.Rows(0).Item("input_by")) & _
                    " (" & lib_reform.SetDateTimeToSystem(dt_data.Rows(0).Item("input_at")) & ")"
                Me.tssUpdate.Text = "Update : " & Trim(dt_data.Rows(0).Item("update_by")) & _
                    " (" & lib_reform.SetDateTimeToSystem(dt_data.Rows(0).Item("update_at")) & ")"
            End If
        End If
    End Sub

    Private Sub btnBrowseGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseGroup.Click
        Dim form_browser As New GroupPengguna_Browser_form
        form_browser.ShowDialog()

        ' An empty ret_id is treated as no selection, so the current group text is kept.
        If form_browser.ret_id <> "" Then
            Me.cboGroup.Text = form_browser.ret_nama
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs every check without stopping at the first failure, so each invalid control gets its own
    ''' error marker. Returns True if any check failed.
    ''' </summary>
    Private Function IsError() As Boolean
        Dim bReturn As Boolean = False
        Dim dt_check As New DataTable

        ' clear provider -
        Me.ErrPro.Clear()
        'check
        If Me.txtId.Text = "" Then
            Me.ErrPro.SetError(Me.txtId, "Kode tidak boleh kosong.")
            bReturn = True
        Else
            Call Me.lib_user_management.get_data(dt_check, Me.txtId.Text, "", "All")
            Call KeepExact(dt_check, "id", Me.txtId.Text)

            ' A new user's id must not already exist. For other modes the id must exist.
            If int_operation = "Simpan" Then
                If dt_check.Rows.Count > 0 Then
                    Me.ErrPro.SetError(Me.txtId, "Kode sudah terdaftar.")
                    bReturn = True
                End If
            End If

            If int_operation <> "Simpan" Then
                If dt_check.Rows.Count <= 0 Then
                    Me.ErrPro.SetError(Me.txtId, "Kode tidak terdaftar.")
                    bReturn = True
                End If
            End If
        End If

        If Me.txtNama.Text = "" Then
            Me.ErrPro.SetError(Me.txtNama, "Nama tidak boleh kosong.")
            bReturn = True
        Else
            ' The name is checked for uniqueness only when adding a user. Edits skip this check.
            If int_operation = "Simpan" Then
                Call Me.lib_user_management.get_data(dt_check, "", Me.txtNama.Text, "All")
                Call KeepExact(dt_check, "nama", Me.txtNama.Text)

                If dt_check.Rows.Count > 0 Then
                    Me.ErrPro.SetError(Me.txtNama, "Nama sudah terdaftar.")
                    bReturn = True
                End If
            End If
        End If

        ' Only requires the two boxes to be equal, so two empty passwords pass.
        If Me.txtPassword.Text <> Me.txtPassword2.Text Then
            Me.ErrPro.SetError(Me.txtPassword, "Password tidak sesuai.")
            Me.ErrPro.SetError(Me.txtPassword2, "Password tidak sesuai.")
            bReturn = True
        End If

        ' Only checks that some text is present. The text is not checked against the group list
        ' here.
        If Me.cboGroup.Text = "" Then
            Me.ErrPro.SetError(Me.cboGroup, "Department belum dipilih.")
            bReturn = True
        End If

        Return bReturn
    End Function

    Private Sub btnSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        Dim bError As Boolean = Me.IsError()
        If bError = True Then
            MsgBox("Check your input.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            Exit Sub
        End If

        ' The group is kept by display name until saving, then turned into its id for set_data.
        Dim strID_group_pengguna As String = Me.lib_group_pengguna_search.get_id_group_pengguna(Me.cboGroup.Text)

        Me.lib_user_management.set_data(Me.txtId.Text, _
                                        Me.txtNama.Text, _
                                        Me.txtPassword.Text, _
                                        strID_group_pengguna, _
                                        lib_reform.SetBooleanToYN(Me.chkAktivasi.Checked), _
                                        int_operation)
        ' The form closes only when ret_hasil is "SUKSES". Otherwise it stays open with the
        ' entered values so the user can try again.
        If Me.lib_user_management.ret_hasil = "SUKSES" Then
            Me.Close()
        Else
            MsgBox("Error : " & int_operation & " gagal." & vbCrLf & _
                    "Hubungi administrator.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub

End Class
