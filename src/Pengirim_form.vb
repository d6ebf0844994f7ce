' Shows sender records in a grid, 100 rows per page, filtered by id, name and status. Any filter
' change calls ReloadDataFromServer, which recounts the matches, goes back to page one and fetches
' the first slice. Previous and Next move halaman_ke and offset together, then ReloadPage fetches
' the slice at the current offset. Add, edit and delete open Pengirim_operation_form as a modal
' dialog and then refresh the grid and reposition it. One print command previews the whole
' filtered list in a report viewer, and the other sends a label for the selected row straight to
' the configured printer.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Public Class Pengirim_form
    Private lib_pengirim As New Pengirim_class
    Private lib_otorisasi As New Main_Otorisasi_class
    Private lib_report As New Pengirim_Report_class
    Private lib_report_amplop As New PengirimLabel_Report_class
    ''' <summary>
    ''' The paging fields stay consistent so that offset always equals (halaman_ke - 1) * limit: a
    ''' full reload sets page 1 with offset 0, and each page step moves both values by one page.
    ''' </summary>
    Private total_data As Integer = 0
    Private total_halaman As Integer = 1
    Private halaman_ke As Integer = 1
    ''' <summary>
    ''' Page size. It is used both to split the count into pages and as the fetch size for each
    ''' slice.
    ''' </summary>
    Private limit As Integer = 100
    Private offset As Integer = 0
    ''' <summary>
    ''' ReloadDataFromServer, reload ulang semua data dari filter.
    ''' </summary>
    Public Sub ReloadDataFromServer()
        Dim dtPengirim As New DataTable

        ' The count uses the same three filters as get_data, so the number of pages matches the
        ' rows that can actually be fetched.
        total_data = lib_pengirim.get_hitung_data(Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text)
        ' In VB, "/" is floating-point division, so 250 rows give 2.5, which rounds up to 3 pages.
        ' Zero rows give 0 pages, and PageNavigation then keeps both directions disabled.
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        halaman_ke = 1
        offset = 0

        lib_pengirim.get_data(dtPengirim, Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text, limit, offset)

        ' The designer columns are bound to the table's columns by position, so the query must
        ' return at least as many columns as the grid has, in the same order.
        For intIndex As Integer = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(intIndex).DataPropertyName = dtPengirim.Columns(intIndex).ColumnName
        Next
        Me.DataGridView1.DataSource = dtPengirim

        ' Navigation and status are refreshed after binding so that Status reads the current cell
        ' of the new data.
        PageNavigation()
        Status()
    End Sub
    ''' <summary>
    ''' ReloadPage, reload ulang ke data per halaman.
    ''' </summary>
    Public Sub ReloadPage()
        Dim dtPengirim As New DataTable

        lib_pengirim.get_data(dtPengirim, Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text, limit, offset)

        For intIndex As Integer = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(intIndex).DataPropertyName = dtPengirim.Columns(intIndex).ColumnName
        Next
        Me.DataGridView1.DataSource = dtPengirim

        PageNavigation()
        Status()
    End Sub
    ''' <summary>
    ''' PageNavigation, mengatur enabled atau disabled tombol navigasi.
    ''' </summary>
    Private Sub PageNavigation()
        'set default state buttons are disabled
        btnSebelumnya.Enabled = False
        ' Everything starts disabled, so a single page or an empty result leaves both directions
        ' off. The checks below only enable a direction when there is more than one page.
        btnBerikutnya.Enabled = False
        mSebelumnya.Enabled = False
        mBerikutnya.Enabled = False
        If total_halaman > 1 Then
            ' Example: with 3 pages, page 3 disables Next and enables Previous, and page 1 does
            ' the reverse.
            If halaman_ke >= total_halaman Then 'enable or disabled button Next
                btnBerikutnya.Enabled = False
                mBerikutnya.Enabled = False
            Else
                btnBerikutnya.Enabled = True
                mBerikutnya.Enabled = True
            End If
            If halaman_ke <= 1 Then 'enable or disabled button Previous
                btnSebelumnya.Enabled = False
                mSebelumnya.Enabled = False
            Else
                btnSebelumnya.Enabled = True
                mSebelumnya.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Status, informasi jumlah data.
    ''' </summary>
    Private Sub Status()
        Try
            ' The row number is 1-based within the current page, not across the whole result. The
            ' fifth row of page 2 shows "Data Ke : 5".
            tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & _
                (Me.DataGridView1.CurrentCell.RowIndex + 1)
        Catch ex As Exception
            ' Reached when reading the current cell fails, for example when the grid has no
            ' current cell.
            tssJumlahData.Text = "..."
        End Try
    End Sub
    ''' <summary>
    ''' Seleksi, posisi cursor pada data terpilih.
    ''' </summary>
    ''' <param name="Id">Id adalah data terpilih.</param>
    Public Sub Seleksi(ByVal Id As String)
        ' The current page is refetched at its existing offset, so the search below only looks at
        ' rows on this page.
        ReloadPage()

        Dim iPos As Integer
        Try
            iPos = 0
            For rowIndex As Integer = 0 To Me.DataGridView1.RowCount - 1
                ' The loop does not exit early, so the last matching row wins. If nothing matches,
                ' iPos stays 0 and the first row is selected.
                If Id = Me.DataGridView1.Rows(rowIndex).Cells(0).Value Then
                    iPos = rowIndex
                End If
            Next

            Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(iPos).Cells(0)
            Me.DataGridView1.Rows(iPos).Selected = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' AmbilKey, mengambil nilai key dari grid.
    ''' </summary>
    ''' <param name="ColKe">ColKe berisi nilai kolom dari grid.</param>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            ' Returns the trimmed value of the chosen column in the current row. An empty string
            ' is the signal callers use to mean "nothing selected".
            AmbilKey = Trim(Me.DataGridView1.Rows(Me.DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            AmbilKey = ""
        End Try
    End Function
    Private Sub Pengirim_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The same authorization code is applied to the toolbar buttons and to their menu twins,
        ' so both sets are enabled or disabled together.
        lib_otorisasi.get_otorisasi_command("EXP.02.003", btnBaru, btnUbah, btnHapus, btnCetak, btnCetakLabel)
        lib_otorisasi.get_otorisasi_command("EXP.02.003", mBaru, mUbah, mHapus, mCetak, mCetakLabel)

        ' Setting the index can itself raise SelectedIndexChanged and reload through the filter
        ' handler. The explicit call below guarantees a load even when the index was already 0.
        Me.cboFilterStatus.SelectedIndex = 0

        ReloadDataFromServer()
    End Sub

    Private Sub Pengirim_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke in either filter box, and every status change, triggers a full recount and a
    ''' refetch from page one.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterId.TextChanged, txtFilterName.TextChanged, cboFilterStatus.SelectedIndexChanged
        ReloadDataFromServer()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Double-click only edits when authorization left the edit button enabled.
        If Me.btnUbah.Enabled = True Then
            btnUbah_Click(sender, e)
        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        ' Each cleared filter that actually changes raises its change handler, so the data may
        ' reload several times before the final call.
        Me.txtFilterId.Text = ""
        Me.txtFilterName.Text = ""
        Me.cboFilterStatus.SelectedIndex = 0

        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        'untuk button sebelumnya
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()

            offset = offset - limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnBerikutnya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBerikutnya.Click, mBerikutnya.Click
        'untuk button berikutnya
        If halaman_ke < total_halaman Then
            halaman_ke = halaman_ke + 1
            PageNavigation()
            Status()

            ' Example: going from page 1 to page 2 moves offset from 0 to 100.
            offset = offset + limit
            ReloadPage()
        End If
    End Sub
    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim frm_ope As New Pengirim_operation_form
        With frm_ope
            .btnSimpan.Text = "&Simpan"
            .int_operation = "Simpan"
            .ShowDialog()
        End With

        ' The count is refreshed because an insert can add a page. halaman_ke and offset are kept,
        ' so Seleksi only finds the new id if it falls on the current page.
        total_data = lib_pengirim.get_hitung_data(Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text)
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        ' frm_ope has not been disposed at this point, so txtId still holds whatever the dialog
        ' left in it.
        Seleksi(frm_ope.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        Dim strId As String

        strId = AmbilKey(0)
        If strId = "" Then Exit Sub

        Dim frm_ope As New Pengirim_operation_form
        With frm_ope
            .btnSimpan.Text = "&Ubah"
            .int_operation = "Ubah"
            .txtId.Text = strId
            .ShowDialog()
            .Dispose()
        End With

        ' After the edit dialog closes, the edited id is reselected on the current page.
        Seleksi(strId)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim strId As String

        strId = AmbilKey(0)
        If strId = "" Then Exit Sub

        Dim frm_ope As New Pengirim_operation_form
        With frm_ope
            .btnSimpan.Text = "&Hapus"
            .int_operation = "Hapus"
            .txtId.Text = strId
            .ShowDialog()
        End With

        ' Refetches the current page at the existing offset. total_data and total_halaman are left
        ' as they were.
        ReloadPage()
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click, mCetak.Click
        Dim dtPengirim As New DataTable
        ' The report query receives the filters but no limit or offset arguments.
        lib_report.get_data(dtPengirim, Me.txtFilterId.Text, Me.txtFilterName.Text, Me.cboFilterStatus.Text)
        If dtPengirim.Rows.Count > 0 Then
            Dim rptPengirim As New Pengirim_Report()
            rptPengirim.SetDataSource(dtPengirim)
            rptPengirim.Refresh()
            Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings
            Dim PaperSize As New System.Drawing.Printing.PaperSize
            Dim lib_printer As New Printer_class
            Dim intIndex As Integer

            'get printer settings
            PrinterSettings.PrinterName = var_printer

            'get custom paper size setting
            For intIndex = 0 To PrinterSettings.PaperSizes.Count - 1
                ' The paper is looked up by name in the chosen printer's list. If no name matches,
                ' PaperSize stays the default instance created above.
                If PrinterSettings.PaperSizes(intIndex).PaperName = var_printer_paper Then
                    PaperSize = PrinterSettings.PaperSizes(intIndex)
                    Exit For
                End If
            Next intIndex


            'parsing laporan
            rptPengirim.SetParameterValue(0, var_company_nama)
            ' Parameter 0 carries the company name and parameter 1 carries the user and group, as
            ' in "name | group".
            rptPengirim.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

            'passing printer and paper to crystal report
            rptPengirim.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            ' The printer's raw paper kind is cast directly to Crystal's PaperSize enum, which
            ' relies on the numeric codes lining up.
            rptPengirim.PrintOptions.PaperSize = CType(PaperSize.RawKind, CrystalDecisions.Shared.PaperSize)
            'parsing laporan ke form
            Dim form_view As New ReportViewer_form
            form_view.Text = "Print " & Me.Text
            form_view.CrystalReportViewer1.ReportSource = rptPengirim
            ' The preview is modal, so the report is closed and disposed only after the viewer
            ' window is dismissed.
            form_view.ShowDialog()
            rptPengirim.Close()
            rptPengirim.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
    Private Sub btnCetakAmplop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetakLabel.Click, mCetakLabel.Click
        Dim strId As String

        strId = AmbilKey(0)
        If strId = "" Then Exit Sub

        Dim dtPengirim As New DataTable
        ' The label data depends only on the selected id and ignores the grid filters.
        lib_report_amplop.get_data(dtPengirim, strId)
        If dtPengirim.Rows.Count > 0 Then
            Dim rptPengirim_Amplop As New PengirimLabel_Report()
            rptPengirim_Amplop.SetDataSource(dtPengirim)
            rptPengirim_Amplop.Refresh()
            Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings
            Dim PaperSize As New System.Drawing.Printing.PaperSize
            Dim lib_printer As New Printer_class
            Dim intIndex As Integer

            'get printer settings
            PrinterSettings.PrinterName = var_printer

            'get custom paper size setting
            For intIndex = 0 To PrinterSettings.PaperSizes.Count - 1
                If PrinterSettings.PaperSizes(intIndex).PaperName = var_printer_paper Then
                    PaperSize = PrinterSettings.PaperSizes(intIndex)
                    Exit For
                End If
            Next intIndex

            'parsing laporan
            rptPengirim_Amplop.SetParameterValue(0, var_company_nama)
            rptPengirim_Amplop.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

            'passing printer and paper to crystal report
            rptPengirim_Amplop.PrintOptions.PrinterName = var_printer
            rptPengirim_Amplop.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rptPengirim_Amplop.PrintOptions.PaperSize = CType(PaperSize.RawKind, CrystalDecisions.Shared.PaperSize)
            ' Prints one uncollated copy. Start and end page 0 print every page.
            rptPengirim_Amplop.PrintToPrinter(1, False, 0, 0)
            rptPengirim_Amplop.Close()
            rptPengirim_Amplop.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
End Class
