''' <summary>
''' Shows records in a paged, filtered grid and opens modal dialogs to add, edit and delete them or
''' to print them. Any filter change calls ReloadDataFromServer, which recounts matching rows,
''' returns to page 1 and loads the first page. The paging buttons and delete call ReloadPage, which
''' loads at the current offset without recounting. Both reload routines share the fields
''' total_data, total_halaman, halaman_ke, limit and offset, rebind the grid and then refresh the
''' navigation buttons and status text. The list print sends every filtered row to a Crystal report
''' viewer, while the label print sends only the selected record straight to the configured printer.
''' </summary>
Public Class Kontak_form

#Region "Global Variable - Standart and Additional"

    ''' <summary>
    ''' Supplies both the row count and the page of rows, and receives the same six filter values in
    ''' the same order for each.
    ''' </summary>
    Dim lib_kontak As New Kontak_class
    Dim lib_otorisasi As New Main_Otorisasi_class
    Dim lib_report As New Kontak_Report_class
    Dim lib_report_amplop As New KontakLabel_Report_class
    Dim lib_pengirim As New Pengirim_Browser_class

    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' Rows per page. Paging keeps offset equal to (halaman_ke - 1) * limit, because every handler
    ''' changes the two together.
    ''' </summary>
    Dim limit As Integer = 100
    Dim offset As Integer = 0

#End Region

#Region "Routine"

    Sub ReloadDataFromServer()
        Dim dt As New DataTable

        total_data = lib_kontak.get_hitung_data(txtFilterId.Text, txtFilterName.Text, txtKontak.Text, cboFilterStatus.Text, cboPengirim.Text, cboArea.Text)
        ' Math.Ceiling works on the Double quotient: 250 rows / 100 = 2.5 gives 3 pages, while 0
        ' rows gives 0 pages, so the status shows "1 / 0" and both paging buttons stay disabled.
        total_halaman = Math.Ceiling(total_data / limit)
        halaman_ke = 1
        offset = 0

        lib_kontak.get_data(dt, txtFilterId.Text, txtFilterName.Text, txtKontak.Text, cboFilterStatus.Text, cboPengirim.Text, cboArea.Text, limit, offset)

        'Bind Column Name
        For i As Integer = 0 To DataGridView1.ColumnCount - 1
            ' Columns are bound by position, so grid column i takes the name of table column i.
            ' The designer's column order must match the query's columns, and a table with fewer
            ' columns than the grid makes dt.Columns(i) throw.
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next

        'data dari sumber data grid ke datatable
        DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub

    ''' <summary>
    ''' Keeps halaman_ke and offset as they are and does not recount, so after a delete
    ''' total_halaman can be one page too high.
    ''' </summary>
    Sub ReloadPage()
        Dim dt As New DataTable

        lib_kontak.get_data(dt, txtFilterId.Text, txtFilterName.Text, txtKontak.Text, cboFilterStatus.Text, cboPengirim.Text, cboArea.Text, limit, offset)

        'Bind Column Name
        For i As Integer = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next

        'data dari sumber data grid ke datatable
        DataGridView1.DataSource = dt

        PageNavigation()
        Status()
    End Sub

    ''' <summary>
    ''' Disables everything first and re-enables only when there is more than one page. Next is
    ''' enabled below the last page and Previous above the first, and each toolbar button has a
    ''' matching menu item.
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

    ''' <summary>
    ''' On an empty grid CurrentCell is Nothing, so reading RowIndex throws and the catch shows
    ''' "..." instead.
    ''' </summary>
    Private Sub Status()
        Try
            tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            tssJumlahData.Text = "..."
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current page and looks for Id in column 1. The last matching row wins, row 0 is
    ''' chosen when nothing matches, and on an empty page Rows(0) throws and the catch leaves no
    ''' selection. Only the loaded page is searched.
    ''' </summary>
    Sub Seleksi(ByVal Id As String)
        ReloadPage()

        Dim nomor_baris As Integer

        Try
            nomor_baris = 0

            For i As Integer = 0 To DataGridView1.RowCount - 1
                If Id = DataGridView1.Rows(i).Cells(1).Value Then
                    nomor_baris = i
                End If
            Next
            DataGridView1.CurrentCell = DataGridView1.Rows(nomor_baris).Cells(1)
            DataGridView1.Rows(nomor_baris).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed value of column ColKe in the current row. An empty string means nothing
    ''' was selected, after a message has been shown, and callers stop on "".
    ''' </summary>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            AmbilKey = Trim(DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            AmbilKey = ""
        End Try
    End Function

#End Region

#Region "Form Control "

    Private Sub Kontak_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same permission code is applied to the toolbar buttons and to their menu items so
        ' both sets stay in step.
        lib_otorisasi.get_otorisasi_command("EXP.02.004", btnBaru, btnUbah, btnHapus, btnCetak, btnCetakLabel)

        lib_otorisasi.get_otorisasi_command("EXP.02.004", mBaru, mUbah, mHapus, mCetak, mCetakLabel)

        lib_pengirim.set_combo(cboPengirim, "Seluruh", "Seluruh")

        ' Setting SelectedIndex fires the shared filter handler when the index changes, so the
        ' grid can already be loaded before the explicit reload below.
        cboFilterStatus.SelectedIndex = 0
        cboArea.SelectedIndex = 0

        ReloadDataFromServer()
    End Sub

    Private Sub Kontak_form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke or selection in any filter triggers a full recount and reloads from page 1.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterId.TextChanged, txtFilterName.TextChanged, _
                                                                                                            cboFilterStatus.SelectedIndexChanged, _
                                                                                                            cboPengirim.SelectedIndexChanged, _
                                                                                                            cboArea.SelectedIndexChanged, _
                                                                                                            txtKontak.TextChanged
        ReloadDataFromServer()
    End Sub
    Private Sub btnBrowsePengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePengirim.Click
        Dim jendela As New Pengirim_Browser_form
        jendela.ShowDialog()

        ' An empty ret_id means the dialog closed without a choice, so the combo is left
        ' unchanged.
        If jendela.ret_id <> "" Then
            cboPengirim.Text = jendela.ret_nama
        End If
    End Sub

    ''' <summary>
    ''' Paints column 0 itself so that runs of equal values look merged. Text is drawn only when it
    ''' differs from the row above, and the bottom border only when the next row differs. The header
    ''' row (-1) keeps default painting.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        Dim myGridBrush As Brush
        Dim mybackgroundBrush As Brush
        Dim myPen As Pen
        If e.ColumnIndex = 0 Then
            If e.RowIndex <> -1 Then
                myGridBrush = New SolidBrush(Me.DataGridView1.GridColor)
                mybackgroundBrush = New SolidBrush(e.CellStyle.BackColor)
                myPen = New Pen(myGridBrush)
                e.Graphics.FillRectangle(mybackgroundBrush, e.CellBounds)
                ' Only rows below Count - 2 are compared with the next row. With 5 rows, rows 0 to
                ' 2 are checked and rows 3 and 4 never get a bottom line.
                If e.RowIndex < Me.DataGridView1.Rows.Count - 2 AndAlso Me.DataGridView1.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString <> e.Value.ToString Then
                    e.Graphics.DrawLine(myPen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                End If
                e.Graphics.DrawLine(myPen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom)
                If Not e.Value Is Nothing Then
                    ' The empty branch leaves a repeated value blank.
                    If e.RowIndex > 0 AndAlso Me.DataGridView1.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString = e.Value.ToString Then
                    Else
                        e.Graphics.DrawString(e.Value, e.CellStyle.Font, Brushes.Black, e.CellBounds.X + 2, e.CellBounds.Y + 5, StringFormat.GenericDefault)
                    End If
                End If
                Me.DataGridView1.Columns(e.ColumnIndex).DefaultCellStyle.BackColor = Color.White
                myPen.Dispose()
                myGridBrush.Dispose()
                mybackgroundBrush.Dispose()
                ' Marks the cell as painted so the grid's default drawing does not overwrite the
                ' custom output.
                e.Handled = True
            End If

        End If

    End Sub


    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Double-click edits only when the Edit button was enabled by the permission check.
        If btnUbah.Enabled = True Then
            btnUbah_Click(sender, e)
        End If
    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        'reset filter ke nilai asal
        txtFilterId.Text = ""
        txtFilterName.Text = ""
        txtKontak.Text = ""

        cboFilterStatus.SelectedIndex = 0
        cboPengirim.SelectedIndex = 0
        cboArea.SelectedIndex = 0

        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        ' The page number and offset move together: page 3 at offset 200 becomes page 2 at offset
        ' 100. ReloadPage then repeats the navigation and status refresh with the new rows.
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()
            offset = offset - limit
            ReloadPage()
        End If

    End Sub

    Private Sub btnBerikutnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerikutnya.Click, mBerikutnya.Click
        ' Mirrors Previous: page 1 at offset 0 becomes page 2 at offset 100.
        If halaman_ke < total_halaman Then
            halaman_ke = halaman_ke + 1
            PageNavigation()
            Status()
            offset = offset + limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim jendela As New Kontak_Operation_form
        With jendela
            .btnSimpan.Text = "&Simpan"
            .int_operation = "Simpan"
            .ShowDialog()
        End With
        ' The count is refreshed because a new row can add a page. halaman_ke and offset stay the
        ' same, so the new record is selected only if it lands on the current page.
        total_data = lib_kontak.get_hitung_data(txtFilterId.Text, txtFilterName.Text, txtKontak.Text, cboFilterStatus.Text, cboPengirim.Text, cboArea.Text)
        total_halaman = Math.Ceiling(total_data / limit)
        Seleksi(jendela.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        ' Column 1 holds the key used by edit, delete and label print.
        Dim Id As String = AmbilKey(1)

        If Id = "" Then
            Exit Sub
        End If

        Dim jendela As New Kontak_Operation_form
        With jendela
            .btnSimpan.Text = "&Ubah"
            .int_operation = "Ubah"
            .txtId.Text = Id

            .ShowDialog()
            .Dispose()
        End With
        ' Reloads the current page and reselects the edited row. The row may have moved off the
        ' page if the change affected the filters.
        Seleksi(Id)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim Id As String = AmbilKey(1)

        If Id = "" Then
            Exit Sub
        End If

        Dim jendela As New Kontak_Operation_form
        With jendela
            .btnSimpan.Text = "&Hapus"
            .int_operation = "Hapus"
            .txtId.Text = Id
            .ShowDialog()
        End With
        ' Reloads the current page without recounting, so total_halaman and the page buttons can
        ' still include a page that is now empty.
        ReloadPage()
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click, mCetak.Click
        Dim dt As DataTable = New DataTable

        ' The report query takes the filters but no limit or offset, so the report covers every
        ' matching row and not just the page on screen.
        lib_report.get_data(dt, txtFilterId.Text, txtFilterName.Text, txtKontak.Text, cboFilterStatus.Text, cboPengirim.Text, cboArea.Text)


        If dt.Rows.Count > 0 Then
            Dim cr As New Kontak_Report
            cr.SetDataSource(dt)
            cr.Refresh()

            Dim ps As New Drawing.Printing.PrinterSettings
            Dim papersize As New System.Drawing.Printing.PaperSize
            Dim lib_printer As New Printer_class

            ps.PrinterName = var_printer

            ' Chooses the paper whose name equals var_printer_paper. With no match, papersize
            ' stays a default-constructed PaperSize and its RawKind is still assigned below.
            For ii As Integer = 0 To ps.PaperSizes.Count - 1
                If ps.PaperSizes.Item(ii).PaperName = var_printer_paper Then
                    papersize = ps.PaperSizes.Item(ii)
                    Exit For
                End If
            Next

            ' Parameter 0 takes the company name and parameter 1 takes "user | group".
            cr.SetParameterValue(0, var_company_nama)
            cr.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

            cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            cr.PrintOptions.PaperSize = papersize.RawKind

            Dim jendela As New ReportViewer_form
            jendela.Text = "Print " & Me.Text
            jendela.CrystalReportViewer1.ReportSource = cr
            jendela.ShowDialog()
            ' The report is closed and disposed only after the modal viewer returns.
            cr.Close()
            cr.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub

    Private Sub btnCetakAmplop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetakLabel.Click, mCetakLabel.Click
        Dim Id As String = AmbilKey(1)

        If Id = "" Then
            Exit Sub
        End If

        Dim dt As DataTable = New DataTable

        ' Only the selected record is fetched for the label.
        lib_report_amplop.get_data(dt, Id)

        If dt.Rows.Count > 0 Then
            Dim cr As New KontakLabel_Report
            cr.SetDataSource(dt)
            cr.Refresh()

            Dim ps As New Drawing.Printing.PrinterSettings
            Dim papersize As New System.Drawing.Printing.PaperSize
            Dim lib_printer As New Printer_class

            ps.PrinterName = var_printer

            For ii As Integer = 0 To ps.PaperSizes.Count - 1
                If ps.PaperSizes.Item(ii).PaperName = var_printer_paper Then
                    papersize = ps.PaperSizes.Item(ii)
                    Exit For
                End If
            Next

            cr.SetParameterValue(0, var_company_nama)
            cr.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)

            ' Unlike the list print, the printer name is set on the report itself because the
            ' label goes straight to the printer without a viewer.
            cr.PrintOptions.PrinterName = var_printer
            cr.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            cr.PrintOptions.PaperSize = papersize.RawKind
            ' Prints one uncollated copy with page range arguments 0 and 0.
            cr.PrintToPrinter(1, False, 0, 0)
            cr.Close()
            cr.Dispose()

        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
#End Region


End Class
