''' <summary>
''' Main window of the program. On load it sets its title from the software and company names. It
''' then uses Main_Otorisasi_class to hide the mSistem and mEkspedisi menus unless the user's group
''' holds tab EXP.01 or EXP.02 in tb_set_oto_tab. Each menu click opens one screen. The list screens
''' go through ShowChild as MDI children of this window, and the others open as modal dialogs that
''' are disposed once they close.
''' </summary>
Public Class Main_form
    ''' <summary>
    ''' Created with the form; each get_otorisasi_tab call runs its own query and only sets Visible
    ''' on the menu it is given.
    ''' </summary>
    Private lib_otorisasi As New Main_Otorisasi_class

    Private Sub Main_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = var_software_nama & " - " & var_company_nama
        ' EXP.01 is the system menu, EXP.02 the courier work.
        lib_otorisasi.get_otorisasi_tab("EXP.01", mSistem)
        ' A menu whose tab the group lacks is hidden, not disabled, so none of its items can be
        ' reached.
        lib_otorisasi.get_otorisasi_tab("EXP.02", mEkspedisi)
    End Sub

    ' The list screens open inside the main window, one of each.
    Private Sub ShowChild(ByVal f As Form)
        ' Setting MdiParent needs this form to be an MDI container, otherwise Windows Forms
        ' throws.
        f.MdiParent = Me
        f.Show()
        ' Activate brings an already open child to the front when its menu is clicked again.
        f.Activate()
    End Sub

    Private Sub mGroupPengguna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGroupPengguna.Click
        ' My.Forms returns one default instance per form type, so a second click reaches the open
        ' screen; after that screen is closed and disposed, the next access builds a new one.
        ShowChild(My.Forms.GroupPengguna_form)
    End Sub

    Private Sub mPengguna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPengguna.Click
        ShowChild(My.Forms.UserManagement_form)
    End Sub

    Private Sub mProfil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mProfil.Click
        ' A form shown with ShowDialog is not disposed when it closes, so Using disposes it, and
        ' every click gets a fresh dialog.
        Using f As New Profil_form
            f.ShowDialog()
        End Using
    End Sub

    Private Sub mPengaturan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPengaturan.Click
        Using f As New Pengaturan_form
            f.ShowDialog()
        End Using
    End Sub

    Private Sub mPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPrinter.Click
        Using f As New Printer_form
            f.ShowDialog()
        End Using
    End Sub

    Private Sub mGantiPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGantiPassword.Click
        Using f As New GantiPassword_form
            f.ShowDialog()
        End Using
    End Sub

    Private Sub mEkspedisiData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mEkspedisiData.Click
        ShowChild(My.Forms.Ekspedisi_form)
    End Sub

    Private Sub mMataUang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mMataUang.Click
        ShowChild(My.Forms.MataUang_form)
    End Sub

    Private Sub mPengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPengirim.Click
        ShowChild(My.Forms.Pengirim_form)
    End Sub

    Private Sub mKontak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKontak.Click
        ShowChild(My.Forms.Kontak_form)
    End Sub

    Private Sub mPengirimanBarang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPengirimanBarang.Click
        ShowChild(My.Forms.PengirimanBarang_form)
    End Sub

    Private Sub mKonfirmasiTagihan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mKonfirmasiTagihan.Click
        Using f As New KonfirmasiTagihan_form
            f.ShowDialog()
        End Using
    End Sub
End Class
