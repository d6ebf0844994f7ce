''' <summary>
''' Lists user groups in a grid, fetching them one page of 100 rows at a time from
''' GroupPengguna_class with the id, name and status filters. It also opens dialogs to add, edit,
''' delete, set authorization for, or print the groups. Paging state lives in total_data,
''' total_halaman, halaman_ke and offset. ReloadDataFromServer recounts the rows and returns to page
''' one, while ReloadPage refetches at the current offset; both rebind the grid and then refresh the
''' navigation buttons and the status bar. Filter edits and Refresh use the full reload, page
''' buttons move halaman_ke and offset together before reloading the page, and after an add or edit
''' Seleksi reloads the page and puts the cursor back on the affected id.
''' </summary>
Public Class GroupPengguna_form

    'Library Class
    Private lib_group_pengguna As New GroupPengguna_class
    ''' <summary>
    ''' On Load, receives a fixed command code together with the toolbar buttons and, in a second
    ''' call, the menu items.
    ''' </summary>
    Private lib_otorisasi As New Main_Otorisasi_class
    ''' <summary>
    ''' Supplies the data tables for the print reports chosen in btnCetak_Click.
    ''' </summary>
    Private lib_report As New GroupPengguna_Dialog_class

    '====== Pagination Variable ======'
    Dim total_data As Integer = 0
    ''' <summary>
    ''' Number of pages, 1 before the first count; it becomes 0 when the count is zero, and
    ''' PageNavigation then leaves both directions disabled.
    ''' </summary>
    Dim total_halaman As Integer = 1
    ''' <summary>
    ''' Current one-based page, kept so that offset equals (halaman_ke - 1) * limit; for example,
    ''' page 3 gives offset 200.
    ''' </summary>
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' Rows per page, passed to get_data and used as the divisor for the page count.
    ''' </summary>
    Dim limit As Integer = 100
    ''' <summary>
    ''' Zero-based row offset of the current page, sent to get_data together with limit.
    ''' </summary>
    Dim offset As Integer = 0
    '-----------

    Sub ReloadDataFromServer()
        'Hitung Data
        Me.total_data = Me.lib_group_pengguna.get_hitung_data(txtFilterId.Text, txtFilterName.Text, Me.cboFilterStatus.Text)
        ' The / operator yields a Double, so Ceiling rounds a partial page up: 250 rows / 100 =
        ' 2.5 gives 3 pages, and 0 rows gives 0 pages.
        Me.total_halaman = Math.Ceiling(Me.total_data / Me.limit)
        ' A new count or filter always restarts at the first page, so the offset cannot point past
        ' the filtered result.
        Me.halaman_ke = 1
        Me.offset = 0
        'isi dataset
        Dim dt_group_pengguna As New DataTable
        lib_group_pengguna.get_data(dt_group_pengguna, txtFilterId.Text, txtFilterName.Text, Me.cboFilterStatus.Text, Me.limit, Me.offset)

        'bind dtgrid'
        Dim i As Integer
        ' Grid columns are mapped to table columns by position, so the table must have at least as
        ' many columns as the grid, in the grid's order.
        For i = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(i).DataPropertyName = dt_group_pengguna.Columns(i).ColumnName
        Next
        Me.DataGridView1.DataSource = dt_group_pengguna

        'Membuat kontrol navigasi
        PageNavigation()

        'Status
        Status()
    End Sub

    ''' <summary>
    ''' Refetches only the page at the current offset without recounting, so callers must set
    ''' halaman_ke and offset before calling it.
    ''' </summary>
    Sub ReloadPage()
        'isi dataset
        Dim dt_group_pengguna As New DataTable
        lib_group_pengguna.get_data(dt_group_pengguna, txtFilterId.Text, txtFilterName.Text, Me.cboFilterStatus.Text, Me.limit, Me.offset)

        'bind dtgrid'
        Dim i As Integer
        For i = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(i).DataPropertyName = dt_group_pengguna.Columns(i).ColumnName
        Next
        Me.DataGridView1.DataSource = dt_group_pengguna

        'Membuat kontrol navigasi
        PageNavigation()

        'Status
        Status()
    End Sub

    ''' <summary>
    ''' All four controls are disabled first, so with one page or none nothing stays enabled.
    ''' Otherwise Next is enabled unless on the last page, and Previous unless on page one; page 2
    ''' of 3 enables both.
    ''' </summary>
    Private Sub PageNavigation()
        Me.btnSebelumnya.Enabled = False
        Me.btnBerikutnya.Enabled = False
        Me.mSebelumnya.Enabled = False
        Me.mSelanjutnya.Enabled = False

        ' Enable/Disabled navigation
        If Me.total_halaman > 1 Then
            If Me.halaman_ke >= Me.total_halaman Then
                Me.btnBerikutnya.Enabled = False
                Me.mSelanjutnya.Enabled = False
            Else
                Me.btnBerikutnya.Enabled = True
                Me.mSelanjutnya.Enabled = True
            End If
            If Me.halaman_ke <= 1 Then
                Me.btnSebelumnya.Enabled = False
                Me.mSebelumnya.Enabled = False
            Else
                Me.btnSebelumnya.Enabled = True
                Me.mSebelumnya.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' The catch covers an empty grid, where CurrentCell is Nothing, and shows an ellipsis instead
    ''' of the page and row.
    ''' </summary>
    Private Sub Status()
        'Status
        Try
            Me.tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & Me.total_halaman & ", Data Ke : " & Me.DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            Me.tssJumlahData.Text = "..."
        End Try
    End Sub

    ''' <summary>
    ''' Searches only the rows of the current page, and the last row whose first cell equals Id
    ''' wins. With no match the first row is selected; on an empty grid selecting row 0 throws, the
    ''' error is ignored and nothing is selected.
    ''' </summary>
    Sub Seleksi(ByVal Id As String)
        ReloadPage()
        Try
            Dim i As Integer
            Dim j As Integer = 0
            For i = 0 To Me.DataGridView1.RowCount - 1
                If Id = Me.DataGridView1.Rows(i).Cells(0).Value Then
                    j = i
                End If
            Next
            Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(j).Cells(0)
            Me.DataGridView1.Rows(j).Selected = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed value of column ColKe in the current row. With no current row it warns
    ''' and returns an empty string, which each caller treats as a signal to stop.
    ''' </summary>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            Return Trim(Me.DataGridView1.Rows(Me.DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            Return ""
        End Try
    End Function

    Private Sub GroupPengguna_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lib_otorisasi.get_otorisasi_command("EXP.01.007", Me.btnBaru, Me.btnUbah, Me.btnHapus, Me.btnOtorisasi, Me.btnCetak)
        Me.lib_otorisasi.get_otorisasi_command("EXP.01.007", Me.mBaru, Me.mUbah, Me.mHapus, Me.mOtorisasi, Me.mCetak)
        ' Changing the index can raise SelectedIndexChanged, whose handler calls
        ' ReloadDataFromServer before the explicit call below.
        Me.cboFilterStatus.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub

    Private Sub GroupPengguna_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Every keystroke or status change requeries the count and the first page and returns to page
    ''' one.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterId.TextChanged, cboFilterStatus.SelectedIndexChanged, txtFilterName.TextChanged
        ReloadDataFromServer()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click edits only when the edit button is enabled, so it follows the same
        ' availability as that button.
        If Me.btnUbah.Enabled Then btnUbah_Click(sender, e)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRefresh.Click, btnRefresh.Click
        'Reset Filter
        Me.txtFilterId.Text = ""
        ' Each of these resets can raise the filter change handler and its reload before the final
        ' reload below.
        Me.txtFilterName.Text = ""
        Me.cboFilterStatus.SelectedIndex = 0

        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSebelumnya.Click, btnSebelumnya.Click
        ' The guard keeps the page within 2..total_halaman so the offset never drops below zero;
        ' for example, page 3 at offset 200 becomes page 2 at offset 100.
        If Me.halaman_ke <= Me.total_halaman And Me.halaman_ke > 1 Then
            'Pindah halaman
            Me.halaman_ke = Me.halaman_ke - 1
            PageNavigation()
            'Status
            Status()
            'Ambil Data Awal
            Me.offset = Me.offset - Me.limit
            'ambil data
            ReloadPage()
        End If
    End Sub

    Private Sub btnSelanjutnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSelanjutnya.Click, btnBerikutnya.Click
        ' From page 1 of 3 at offset 0 this moves to page 2 at offset 100; on the last page
        ' nothing happens.
        If Me.halaman_ke < Me.total_halaman Then
            'Pindah halaman
            Me.halaman_ke = Me.halaman_ke + 1
            PageNavigation()
            'Status
            Status()
            'Ambil Data Awal
            Me.offset = Me.offset + Me.limit
            'ambil data
            ReloadPage()
        End If
    End Sub

    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mBaru.Click, btnBaru.Click
        Dim f As New GroupPengguna_Operation_form
        With f
            .int_operation = "Simpan"
            .btnSimpan.Text = "&Simpan"
            .ShowDialog()
        End With
        ' The count is refreshed after the dialog so navigation reflects an added row. The current
        ' page and offset are kept, so the new id is selected only if it falls on this page.
        Me.total_data = Me.lib_group_pengguna.get_hitung_data(txtFilterId.Text, txtFilterName.Text, Me.cboFilterStatus.Text)
        Me.total_halaman = Math.Ceiling(Me.total_data / Me.limit)
        Me.Seleksi(f.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mUbah.Click, btnUbah.Click
        ' Column 0 holds the key that is passed to the operation form as txtId.
        Dim key As String = AmbilKey(0)
        If key = "" Then Exit Sub

        Dim f As New GroupPengguna_Operation_form
        With f
            .int_operation = "Ubah"
            .btnSimpan.Text = "&Ubah"
            .txtId.Text = key
            .ShowDialog()
            .Dispose()
        End With
        ' Reloads the current page and reselects the edited row by its key.
        Me.Seleksi(key)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mHapus.Click, btnHapus.Click
        Dim key As String = AmbilKey(0)
        If key = "" Then Exit Sub

        Dim f As New GroupPengguna_Operation_form
        With f
            .int_operation = "Hapus"
            .btnSimpan.Text = "&Hapus"
            .txtId.Text = key
            .ShowDialog()
        End With

        ' Refreshes the same page at the same offset; the count and page total are not recomputed
        ' here.
        Me.ReloadPage()
    End Sub

    Private Sub btnOtorisasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mOtorisasi.Click, btnOtorisasi.Click
        ' Uses the second column rather than the key column, passing it to Otorisasi_form as
        ' int_GroupUser_nama.
        Dim ot As String = AmbilKey(1)
        If ot = "" Then Exit Sub

        Dim f As New Otorisasi_form
        With f
            .int_GroupUser_nama = ot
            .ShowDialog()
        End With
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCetak.Click, btnCetak.Click
        Dim f_dialog As New GroupPengguna_Dialog_form
        f_dialog.ShowDialog()

        Dim dt As New DataTable

        ' An empty ret_hasil means no report was chosen. "1" prints the group list and "2" the
        ' authorization list, both with the current filters, and any other value prints
        ' authorization for the selected row only.
        If f_dialog.ret_hasil <> "" Then
            Dim f As New ReportViewer_form

            Select Case f_dialog.ret_hasil
                Case "1"
                    lib_report.get_group_pengguna(dt, Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text)
                    ' An empty result shows a message instead of opening the viewer.
                    If dt.Rows.Count > 0 Then
                        Dim rpt As New GroupPengguna_Report
                        rpt.SetDataSource(dt)
                        rpt.Refresh()

                        Dim settings As New System.Drawing.Printing.PrinterSettings()
                        Dim paperSize As New System.Drawing.Printing.PaperSize()
                        Dim prnSetting As New Printer_class()

                        settings.PrinterName = var_printer
                        ' Looks up the configured paper by name among the configured printer's
                        ' sizes. If none matches, paperSize stays the default-constructed instance
                        ' and its RawKind is used.
                        For i As Integer = 0 To settings.PaperSizes.Count - 1
                            If (settings.PaperSizes(i).PaperName = var_printer_paper) Then
                                paperSize = settings.PaperSizes(i)
                                Exit For
                            End If
                        Next i

                        ' Parameter 0 receives the company name, and parameter 1 the user name and
                        ' group joined by " | ".
                        rpt.SetParameterValue(0, var_company_nama)
                        rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

                        rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        rpt.PrintOptions.PaperSize = paperSize.RawKind

                        f.Text = "Print " & Me.Text
                        f.CrystalReportViewer1.ReportSource = rpt
                        f.ShowDialog()
                        ' ShowDialog blocks until the viewer closes, so the report is closed and
                        ' disposed only after it has been viewed.
                        rpt.Close()
                        rpt.Dispose()
                    Else
                        MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
                    End If
                Case "2"
                    lib_report.get_otorisasi_group_pengguna(dt, Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text)
                    If dt.Rows.Count > 0 Then
                        Dim rpt As New GroupPengguna_Otorisasi_Report
                        rpt.SetDataSource(dt)
                        rpt.Refresh()

                        Dim settings As New System.Drawing.Printing.PrinterSettings()
                        Dim paperSize As New System.Drawing.Printing.PaperSize()
                        Dim prnSetting As New Printer_class()

                        settings.PrinterName = var_printer
                        For i As Integer = 0 To settings.PaperSizes.Count - 1
                            If (settings.PaperSizes(i).PaperName = var_printer_paper) Then
                                paperSize = settings.PaperSizes(i)
                                Exit For
                            End If
                        Next i

                        rpt.SetParameterValue(0, var_company_nama)
                        rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

                        rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        rpt.PrintOptions.PaperSize = paperSize.RawKind

                        f.Text = "Print Otorisasi"
                        f.CrystalReportViewer1.ReportSource = rpt
                        f.ShowDialog()
                        rpt.Close()
                        rpt.Dispose()
                    Else
                        MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
                    End If
                Case Else
                    ' Reads the current row through AmbilKey, which warns when no row is selected.
                    Dim key As String = AmbilKey(0)
                    If key = "" Then Exit Sub
                    ' Filters by the selected key alone, with empty name and status filters.
                    lib_report.get_otorisasi_group_pengguna(dt, key, "", "")
                    If dt.Rows.Count > 0 Then
                        Dim rpt As New GroupPengguna_Otorisasi_Report
                        rpt.SetDataSource(dt)
                        rpt.Refresh()

                        Dim settings As New System.Drawing.Printing.PrinterSettings()
                        Dim paperSize As New System.Drawing.Printing.PaperSize()
                        Dim prnSetting As New Printer_class()

                        settings.PrinterName = var_printer
                        For i As Integer = 0 To settings.PaperSizes.Count - 1
                            If (settings.PaperSizes(i).PaperName = var_printer_paper) Then
                                paperSize = settings.PaperSizes(i)
                                Exit For
                            End If
                        Next i

                        rpt.SetParameterValue(0, var_company_nama)
                        rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

                        rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                        rpt.PrintOptions.PaperSize = paperSize.RawKind

                        f.Text = "Print Otorisasi"
                        f.CrystalReportViewer1.ReportSource = rpt
                        f.ShowDialog()
                        rpt.Close()
                        rpt.Dispose()
                    Else
                        MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
                    End If
            End Select

        End If
    End Sub
End Class
