''' <summary>
''' Shows a filtered, paged grid of records fetched through Ekspedisi_class, 100 rows per page, and
''' opens Ekspedisi_Operation_form to add, change or delete a row. ReloadDataFromServer recounts the
''' rows and returns to page one whenever a filter changes, while ReloadPage fetches the current
''' offset again after paging or an edit. The fields halaman_ke, total_halaman and offset are shared
''' state that PageNavigation and Status read to enable the previous/next controls and write the
''' page text. Printing pulls the whole filtered set through Ekspedisi_Report_class into a Crystal
''' report shown in a modal viewer.
''' </summary>
Public Class Ekspedisi_form
    Private lib_ekspedisi As New Ekspedisi_class
    Private lib_otorisasi As New Main_Otorisasi_class
    Private lib_report As New Ekspedisi_Report_class

    Private total_data As Integer = 0
    Private total_halaman As Integer = 1
    Private halaman_ke As Integer = 1
    Private limit As Integer = 100
    ''' <summary>
    ''' offset moves in steps of limit from the paging buttons and goes back to 0 only in
    ''' ReloadDataFromServer, so it stays a multiple of limit.
    ''' </summary>
    Private offset As Integer = 0

    Public Sub ReloadDataFromServer()
        Dim dt As New DataTable
        total_data = lib_ekspedisi.get_hitung_data(txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text)
        ' The / operator divides as Double here, so 250 rows give 2.5, rounded up to 3 pages; 0
        ' rows give 0 pages, so the status reads "1 / 0" and both paging controls stay off.
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        halaman_ke = 1
        offset = 0
        lib_ekspedisi.get_data(dt, _
                               txtFilterId.Text, _
                               txtFilterName.Text, _
                               cboFilterStatus.Text, _
                               limit, _
                               offset)

        Dim i As Integer
        ' Grid columns are bound by position: designer column i takes the name of result column i,
        ' so the query must return at least as many columns as the grid, in the same order, or
        ' this indexing throws.
        For i = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next
        DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub
    ''' <summary>
    ''' Keeps halaman_ke, offset and total_halaman as they are and only fetches the current page
    ''' again, so the page count is not recounted here.
    ''' </summary>
    Public Sub ReloadPage()
        Dim dt As New DataTable
        lib_ekspedisi.get_data(dt, _
                               txtFilterId.Text, _
                               txtFilterName.Text, _
                               cboFilterStatus.Text, _
                               limit, _
                               offset)

        Dim i As Integer
        For i = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next
        DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub

    Private Sub PageNavigation()
        ' All four controls start disabled and are turned on only when there is more than one
        ' page, so a single page or an empty result leaves paging off.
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
            ' With an empty grid CurrentCell is Nothing, so reading RowIndex throws and the text
            ' falls back to "...".
            tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            tssJumlahData.Text = "..."
        End Try
    End Sub

    Public Sub Seleksi(ByVal Id As String)
        ' The row is searched only within the current page; the page is not moved to find it.
        ReloadPage()

        Dim i, baris As Integer
        Try
            baris = 0
            For i = 0 To DataGridView1.RowCount - 1
                ' Compares against column 0. When several rows match, the last one is kept, and
                ' when none match, row 0 is selected; with no rows, Rows(0) throws and the error
                ' is ignored.
                If Id = DataGridView1.Rows(i).Cells(0).Value Then
                    baris = i
                End If
            Next
            DataGridView1.CurrentCell = DataGridView1.Rows(baris).Cells(0)
            DataGridView1.Rows(baris).Selected = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns "" after warning the user when no cell is current; the edit and delete handlers
    ''' treat "" as a cancel.
    ''' </summary>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            AmbilKey = Trim(DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            AmbilKey = ""
        End Try
    End Function

    Private Sub Ekspedisi_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same permission code drives both the toolbar buttons and their menu twins, so the
        ' two sets stay in step.
        lib_otorisasi.get_otorisasi_command("EXP.02.001", btnBaru, btnUbah, btnHapus, btnCetak)
        lib_otorisasi.get_otorisasi_command("EXP.02.001", mBaru, mUbah, mHapus, mCetak)
        ' If this changes the index, the filter handler below already reloads, so the explicit
        ' reload can fetch a second time.
        cboFilterStatus.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub

    Private Sub Ekspedisi_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in either text box runs a count query and a page fetch, and paging returns
    ''' to page one.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterId.TextChanged, txtFilterName.TextChanged, cboFilterStatus.SelectedIndexChanged
        ReloadDataFromServer()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If btnUbah.Enabled = True Then
            btnUbah_Click(sender, e)
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        txtFilterId.Text = ""
        txtFilterName.Text = ""
        cboFilterStatus.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        ' Example: on page 3 with offset 200, this goes to page 2 and offset 100. The controls are
        ' updated first, and ReloadPage updates them again after the fetch.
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

            offset = offset + limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim form As New Ekspedisi_Operation_form
        With form
            .btnSimpan.Text = "&Simpan"
            .int_operation = "Simpan"
            .ShowDialog()
        End With
        ' A new row can change the page count, so it is recounted before selecting. The dialog is
        ' not disposed, so txtId can still be read after it closes.
        total_data = lib_ekspedisi.get_hitung_data(txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text)
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        Seleksi(form.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        Dim Id As String = AmbilKey(0)

        If Id = "" Then
            Exit Sub
        End If

        Dim form As New Ekspedisi_Operation_form
        With form
            .btnSimpan.Text = "&Ubah"
            .int_operation = "Ubah"
            .txtId.Text = Id
            .ShowDialog()
            ' The form is disposed only after ShowDialog returns; Id was copied earlier, so
            ' Seleksi does not need the form.
            .Dispose()
        End With
        Seleksi(Id)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim Id As String = AmbilKey(0)

        If Id = "" Then
            Exit Sub
        End If

        Dim form As New Ekspedisi_Operation_form
        With form
            .btnSimpan.Text = "&Hapus"
            .int_operation = "Hapus"
            .txtId.Text = Id
            .ShowDialog()
        End With
        ' The page is fetched again without a recount, so total_halaman can still count the
        ' deleted row.
        ReloadPage()
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click, mCetak.Click
        Dim dt As New DataTable
        lib_report.get_data(dt, _
                            txtFilterId.Text, _
                            txtFilterName.Text, _
                            cboFilterStatus.Text)

        ' An empty result shows a message instead of opening an empty report.
        If dt.Rows.Count > 0 Then
            Dim rpt As New Ekspedisi_Report
            rpt.SetDataSource(dt)
            rpt.Refresh()

            Dim printer As New System.Drawing.Printing.PrinterSettings
            Dim pages As New System.Drawing.Printing.PaperSize
            Dim lib_printer As New Printer_class

            printer.PrinterName = var_printer
            Dim i As Integer
            ' Looks for the paper whose name equals var_printer_paper. If none matches, pages
            ' stays a new PaperSize and its RawKind is what goes to the report.
            For i = 0 To printer.PaperSizes.Count - 1
                If printer.PaperSizes.Item(i).PaperName = var_printer_paper Then
                    pages = printer.PaperSizes.Item(i)
                    Exit For
                End If
            Next

            ' Parameters are set by position: index 0 receives the company name and index 1
            ' receives the user and group joined with " | ".
            rpt.SetParameterValue(0, var_company_nama)
            rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = pages.RawKind

            Dim report As New ReportViewer_form
            report.Text = "Print " & Me.Text
            report.CrystalReportViewer1.ReportSource = rpt
            report.ShowDialog()
            ' ShowDialog blocks until the viewer closes, so the report is closed and disposed only
            ' after it has been viewed or printed.
            rpt.Close()
            rpt.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
End Class
