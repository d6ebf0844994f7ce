''' <summary>
''' Shows users in a paged grid filtered by id, name, status and group, with new, edit, delete and
''' print actions enabled according to authorization. ReloadDataFromServer recounts the matching
''' rows, goes back to page 1 and loads the first page, while ReloadPage loads the page at the
''' current offset without recounting. The fields halaman_ke, total_halaman and offset are shared
''' state that the previous and next handlers keep in step, moving offset by limit per page. Each
''' load binds grid columns to result columns by position, then refreshes the navigation buttons and
''' the status strip. Edit and delete open a dialog keyed by the id in grid column 1, then reload
''' the page.
''' </summary>
Public Class UserManagement_form
    Dim lib_pengguna As New UserManagement_class
    Dim lib_otorisasi As New Main_Otorisasi_class
    Dim lib_report As New UserManagement_Report_class
    Dim lib_group_pengguna_search As New GroupPengguna_Browser_class

    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' Rows per page; offset is the starting row passed to get_data and changes only in steps of
    ''' limit.
    ''' </summary>
    Dim limit As Integer = 100
    Dim offset As Integer = 0

    Sub ReloadDataFromServer()
        Dim dt As New DataTable

        total_data = lib_pengguna.get_hitung_data(dt, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, cboGroup.Text)
        ' The division is done in Double before rounding up, e.g. 250 rows with limit 100 gives
        ' 2.5, so 3 pages; zero rows gives 0 pages, which leaves both navigation directions
        ' disabled.
        total_halaman = Math.Ceiling(total_data / limit)
        halaman_ke = 1
        offset = 0

        lib_pengguna.get_data(dt, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, cboGroup.Text, limit, offset)
        Dim index As Integer

        ' Binding is positional: grid column i takes the name of result column i, so the query
        ' must return at least as many columns as the grid has, in the same order, or
        ' dt.Columns(index) throws.
        For index = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(index).DataPropertyName = dt.Columns(index).ColumnName
        Next

        Me.DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub
    Sub ReloadPage()
        Dim dt As New DataTable
        lib_pengguna.get_data(dt, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, cboGroup.Text, limit, offset)
        Dim index As Integer

        For index = 0 To Me.DataGridView1.ColumnCount - 1
            Me.DataGridView1.Columns(index).DataPropertyName = dt.Columns(index).ColumnName
        Next

        Me.DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub
    ''' <summary>
    ''' Both directions are disabled first and re-enabled only when there is more than one page;
    ''' e.g. page 3 of 3 enables only previous, page 1 of 3 only next.
    ''' </summary>
    Private Sub PageNavigation()
        btnSebelumnya.Enabled = False
        btnBerikutnya.Enabled = False
        mSebelumnya.Enabled = False
        mBerikutnya.Enabled = False

        If total_halaman > 1 Then
            If halaman_ke >= total_halaman Then
                btnBerikutnya.Enabled = False
                mBerikutnya.Enabled = False
            Else
                btnBerikutnya.Enabled = True
                mBerikutnya.Enabled = True
            End If
            If halaman_ke <= 1 Then
                btnSebelumnya.Enabled = False
                mSebelumnya.Enabled = False
            Else
                btnSebelumnya.Enabled = True
                mSebelumnya.Enabled = True
            End If
        End If
    End Sub

    Private Sub Status()
        Try
            ' With no rows CurrentCell is Nothing, so the exception is caught and the strip shows
            ' "..." instead.
            tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            tssJumlahData.Text = "..."
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the current page and makes the row whose column 1 equals Id current; if several
    ''' match the last wins, and if none match row 0 is selected. Only the loaded page is searched,
    ''' and any error such as an empty grid is swallowed.
    ''' </summary>
    Public Sub Seleksi(ByVal Id As String)
        ReloadPage()

        Try
            Dim index As Integer
            Dim RowIndexId As Integer = 0
            For index = 0 To DataGridView1.RowCount - 1
                If Id = DataGridView1.Rows(index).Cells(1).Value Then RowIndexId = index
            Next
            DataGridView1.CurrentCell = DataGridView1.Rows(RowIndexId).Cells(1)
            DataGridView1.Rows(RowIndexId).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed value of column ColKe in the current row; when there is no current cell
    ''' it warns and returns an empty string, which the callers treat as nothing selected.
    ''' </summary>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            Return Trim(DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            Return ""
        End Try
    End Function

    Private Sub UserManagement_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same authorization code is applied to the toolbar buttons and their menu
        ' counterparts so both stay in step.
        lib_otorisasi.get_otorisasi_command("EXP.01.008", btnBaru, btnUbah, btnHapus, btnCetak)
        lib_otorisasi.get_otorisasi_command("EXP.01.008", mBaru, mUbah, mHapus, mCetak)

        ' Changing SelectedIndex raises SelectedIndexChanged, which is handled by the filter
        ' handler, so a reload can happen here before the explicit one below.
        cboFilterStatus.SelectedIndex = 0
        lib_group_pengguna_search.set_combo(cboGroup, "Seluruh", "Seluruh")
        ReloadDataFromServer()
    End Sub

    Private Sub UserManagement_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Every keystroke in a filter box or a status change recounts and returns to page 1.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilterStatus.SelectedIndexChanged, txtFilterName.TextChanged, txtFilterId.TextChanged
        ReloadDataFromServer()
    End Sub
    
    ''' <summary>
    ''' Draws column 0 as merged runs of equal values: the text is drawn only on the first row of a
    ''' run and the bottom line only where the next row's value differs. E.g. values A, A, B show A
    ''' on row 0, nothing on row 1, a line under row 1 and B on row 2.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        If e.ColumnIndex = 0 Then
            If Not e.RowIndex = -1 Then
                Dim gridBrush As Brush = New SolidBrush(DataGridView1.GridColor)
                Dim backColorBrush As Brush = New SolidBrush(e.CellStyle.BackColor)
                Dim gridLinePen As Pen = New Pen(gridBrush)

                e.Graphics.FillRectangle(backColorBrush, e.CellBounds)

                ' For the last two rows of the grid the next-row comparison and the bottom line
                ' are skipped.
                If Not e.RowIndex >= DataGridView1.Rows.Count - 2 AndAlso _
                   DataGridView1.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString() <> _
                   e.Value.ToString() Then
                    e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, _
                      e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, _
                      e.CellBounds.Bottom - 1)
                End If

                e.Graphics.DrawLine(gridLinePen, e.CellBounds.Right - 1, _
                             e.CellBounds.Top, e.CellBounds.Right - 1, _
                             e.CellBounds.Bottom)

                If e.Value IsNot Nothing Then
                    If e.RowIndex > 0 AndAlso _
                        DataGridView1.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString() = _
                        e.Value.ToString() Then

                    Else
                        e.Graphics.DrawString(CStr(e.Value), e.CellStyle.Font, _
                                              Brushes.Black, e.CellBounds.X + 2, _
                                              e.CellBounds.Y + 5, StringFormat.GenericDefault)
                    End If

                End If

                gridLinePen.Dispose()
                gridBrush.Dispose()
                backColorBrush.Dispose()

                DataGridView1.Columns(e.ColumnIndex).DefaultCellStyle.BackColor = Color.White
                ' Marks the cell as painted so the grid does not draw its default content over the
                ' custom drawing.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Double-click opens the edit dialog only when editing is authorized.
        If btnUbah.Enabled Then btnUbah_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clearing each filter also raises its change handler, so several reloads occur before this
    ''' final one.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        txtFilterId.Text = ""
        txtFilterName.Text = ""
        cboFilterStatus.SelectedIndex = 0
        cboGroup.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        ' E.g. page 2 with offset 100 becomes page 1 with offset 0; ReloadPage then fetches that
        ' page and refreshes the buttons and status again.
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()
            offset = offset - limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnBerikutnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerikutnya.Click, mBerikutnya.Click
        If halaman_ke < total_halaman Then
            halaman_ke = halaman_ke + 1
            PageNavigation()
            Status()
            ' E.g. page 1 with offset 0 becomes page 2 with offset 100.
            offset = offset + limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim form As New UserManagement_Operation_form
        With form
            .int_operation = "Simpan"
            .btnSimpan.Text = "&Simpan"
            .ShowDialog()
        End With
        ' The count is redone so total_halaman includes the new row, but halaman_ke and offset
        ' stay put, so Seleksi selects the new id only if it falls on the current page, otherwise
        ' row 0.
        total_data = lib_pengguna.get_hitung_data(New DataTable, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, cboGroup.Text)
        total_halaman = Math.Ceiling(total_data / limit)
        Seleksi(form.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        Dim Id As String
        ' Column 1 holds the user id used as the key for the dialog and for reselection.
        Id = AmbilKey(1)
        If Id = "" Then Exit Sub

        Dim form As New UserManagement_Operation_form
        With form
            .int_operation = "Ubah"
            .btnSimpan.Text = "&Ubah"
            .txtId.Text = Id
            .ShowDialog()
            .Dispose()
        End With
        Seleksi(Id)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim Id As String
        Id = AmbilKey(1)
        If Id = "" Then Exit Sub

        Dim form As New UserManagement_Operation_form
        With form
            .int_operation = "Hapus"
            .btnSimpan.Text = "&Hapus"
            .txtId.Text = Id
            .ShowDialog()
        End With
        ' Reloads at the same offset without recounting, so total_halaman keeps its earlier value.
        ReloadPage()
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' Like the other filters, this recounts the data and returns to page 1.
        ReloadDataFromServer()
    End Sub

    Private Sub btnBrowseGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseGroup.Click
        Dim form As New GroupPengguna_Browser_form

        form.ShowDialog()
        ' An empty ret_id means no group was chosen; otherwise only the name is placed in the
        ' combo, since the filters use cboGroup.Text.
        If form.ret_id = "" Then Exit Sub

        cboGroup.Text = form.ret_nama
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click, mCetak.Click
        Dim dt As New DataTable
        ' The report uses the same filters as the grid but no limit or offset, so it covers every
        ' matching row, not just the current page.
        lib_report.get_pengguna(dt, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, cboGroup.Text)
        If dt.Rows.Count > 0 Then
            Dim rpt As New UserManagement_Report

            rpt.SetDataSource(dt)
            rpt.Refresh()

            Dim oPrintDocument As New System.Drawing.Printing.PrinterSettings()
            Dim sPaperSize As New System.Drawing.Printing.PaperSize()

            Dim print As New Printer_class
            Dim ukuranKertas As String = var_printer_paper
            Dim namaPrinter As String = var_printer
            oPrintDocument.PrinterName = namaPrinter
            Dim i As Integer

            ' Picks the paper size whose name matches the configured paper name; if none matches,
            ' sPaperSize stays a new PaperSize and its RawKind is used as is.
            For i = 0 To oPrintDocument.PaperSizes.Count - 1
                If oPrintDocument.PaperSizes.Item(i).PaperName = ukuranKertas Then
                    sPaperSize = oPrintDocument.PaperSizes.Item(i)
                    Exit For
                End If
            Next
            ' Parameter 0 carries the company name and parameter 1 the current user and group
            ' joined with " | ".
            rpt.SetParameterValue(0, var_company_nama)
            rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = sPaperSize.RawKind

            Dim form As New ReportViewer_form
            form.Text = "Print " & Me.Text
            form.CrystalReportViewer1.ReportSource = rpt
            form.ShowDialog()
            ' The viewer and report are released only after the modal viewer closes, since the
            ' viewer holds the report as its source.
            form.Dispose()
            rpt.Close()
            rpt.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
End Class
