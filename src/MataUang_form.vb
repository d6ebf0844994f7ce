''' <summary>
''' A paged list screen: it counts and loads rows matching the id, name and status filters from the
''' lib_currency object, 100 rows at a time, and binds each page to DataGridView1. The total_data,
''' total_halaman, halaman_ke and offset fields hold the paging state that ReloadDataFromServer
''' resets and the previous and next handlers move. New, edit and delete each open
''' MataUang_operation_form as a modal dialog and then reload the grid and re-select the affected
''' row. Print loads the filtered rows through lib_report into a Crystal report and shows it in a
''' viewer.
''' </summary>
Public Class MataUang_form
    Dim lib_currency As New MataUang_class
    Dim lib_otorisasi As New Main_Otorisasi_class
    Dim lib_report As New MataUang_Report_class

#Region " CONSTRUCTOR & DESTRUCTOR "

#End Region

#Region " DATA FILELD "
    ''' <summary>
    ''' Row count for the current filters; total_halaman is derived from it as the ceiling of
    ''' total_data / limit.
    ''' </summary>
    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' Rows per page; offset is kept equal to (halaman_ke - 1) * limit, so page 3 starts at offset
    ''' 200.
    ''' </summary>
    Dim limit As Integer = 100
    Dim offset As Integer = 0

#End Region

#Region " PROPERTIES "

#End Region


#Region " FUNCTION & SUB "


    Public Sub ReloadDataFromServer()
        Dim Tabel As New DataTable
        total_data = lib_currency.get_hitung_data(txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text)
        ' With 250 matching rows this gives Ceiling(2.5) = 3 pages; with no rows it gives 0, and
        ' PageNavigation then leaves both buttons disabled.
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        halaman_ke = 1
        offset = 0

        lib_currency.get_data(Tabel, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, limit, offset)

        ' Grid columns are mapped by position to the query's columns, so the designer columns must
        ' follow the query's column order and must not outnumber them.
        For i As Integer = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = Tabel.Columns(i).ColumnName
        Next
        DataGridView1.DataSource = Tabel

        PageNavigation()

        Status()
    End Sub

    ''' <summary>
    ''' Reloads the page at the current offset without recounting, so total_halaman must already be
    ''' correct when this is called.
    ''' </summary>
    Public Sub ReloadPage()
        Dim Tabel As New DataTable

        lib_currency.get_data(Tabel, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text, limit, offset)

        For i As Integer = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = Tabel.Columns(i).ColumnName
        Next
        DataGridView1.DataSource = Tabel

        PageNavigation()

        Status()
    End Sub

    Private Sub PageNavigation()
        ' Everything starts disabled so that a single page, or no pages, leaves both directions
        ' off.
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
            ' With no current cell (an empty page), CurrentCell is Nothing and the catch shows
            ' "..." instead.
            tssJumlahData.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            tssJumlahData.Text = "..."
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the current page and selects the row whose first cell equals Id; if no row matches,
    ''' Baris stays 0 and the first row is selected.
    ''' </summary>
    Public Sub Seleksi(ByVal Id As String)
        ReloadPage()
        Try
            Dim Baris As Integer = 0
            ' The loop does not stop at the first match, so if ids repeat, the last matching row
            ' wins.
            For i As Integer = 0 To DataGridView1.RowCount - 1
                If Id = DataGridView1.Rows(i).Cells(0).Value Then
                    Baris = i
                End If
            Next

            DataGridView1.CurrentCell = DataGridView1.Rows(Baris).Cells(0)
            DataGridView1.Rows(Baris).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed value of column ColKe in the current row, or an empty string after
    ''' warning the user when nothing is selected; callers treat the empty string as "abort".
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

#Region " FORM EVENTS "

    Private Sub MataUang_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The toolbar and the context menu are authorised under the same code, so both obey the
        ' same rights.
        Call lib_otorisasi.get_otorisasi_command("EXP.02.002", btnBaru, btnUbah, btnHapus, btnCetak)
        Call lib_otorisasi.get_otorisasi_command("EXP.02.002", mBaru, mUbah, mHapus, mCetak)

        ' Setting the index can raise SelectedIndexChanged, which reloads through the filter
        ' handler before the explicit reload below.
        cboFilterStatus.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub
    Private Sub MataUang_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in either filter box, or any status change, recounts and reloads from page
    ''' 1.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterId.TextChanged, txtFilterName.TextChanged, cboFilterStatus.SelectedIndexChanged
        Call ReloadDataFromServer()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Call Status()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Double-click edits only when the edit button was enabled by authorisation.
        If btnUbah.Enabled = True Then
            Call btnUbah_Click(sender, e)
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        ' Each reset here raises its change event and reloads; the final call makes sure a reload
        ' happens even if nothing changed.
        txtFilterId.Text = ""
        txtFilterName.Text = ""
        cboFilterStatus.SelectedIndex = 0
        ReloadDataFromServer()
    End Sub

    Private Sub btnSebelumnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke -= 1
            Call PageNavigation()
            Call Status()

            ' Moves the offset back one page, e.g. from 200 to 100 when going from page 3 to page
            ' 2.
            offset -= limit
            Call ReloadPage()
        End If
    End Sub

    Private Sub btnBerikutnya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerikutnya.Click, mBerikutnya.Click
        If halaman_ke < total_halaman Then
            halaman_ke += 1
            Call PageNavigation()
            Call Status()

            offset += limit
            Call ReloadPage()
        End If
    End Sub

    Private Sub btnBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim frmMataUang As New MataUang_operation_form
        With frmMataUang
            .btnSimpan.Text = "&Simpan"
            .int_operation = "Simpan"
            .ShowDialog()
        End With
        ' The dialog may have added a row, so the count and page total are recomputed before
        ' re-selecting it on the current page.
        total_data = lib_currency.get_hitung_data(txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text)
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        ' The dialog has not been disposed here, so its txtId still holds the id entered in it.
        Seleksi(frmMataUang.txtId.Text)
    End Sub

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        Dim Id As String
        Id = AmbilKey(0)

        If Id = "" Then Exit Sub

        Dim frmMataUang As New MataUang_operation_form
        With frmMataUang
            .btnSimpan.Text = "&Ubah"
            .int_operation = "Ubah"
            .txtId.Text = Id
            .ShowDialog()
            ' Id was captured before the dialog opened, so Seleksi can still use it after
            ' disposal.
            .Dispose()
        End With
        Seleksi(Id)
    End Sub

    Private Sub btnHapus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim Id As String
        Id = AmbilKey(0)
        If Id = "" Then Exit Sub

        Dim frmMataUang As New MataUang_operation_form
        With frmMataUang
            .btnSimpan.Text = "&Hapus"
            .int_operation = "Hapus"
            .txtId.Text = Id
            .ShowDialog()
        End With
        ' After a delete the selected row may be gone, so the list is recounted and returns to
        ' page 1.
        ReloadDataFromServer()
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click, mCetak.Click
        Dim tabel As New DataTable
        ' The report query gets only the filters, with no limit or offset, so it can cover more
        ' than the visible page.
        lib_report.get_data(tabel, txtFilterId.Text, txtFilterName.Text, cboFilterStatus.Text)

        If tabel.Rows.Count > 0 Then
            Dim rpt As New MataUang_Report
            rpt.SetDataSource(tabel)
            rpt.Refresh()

            Dim printer_setting As New Drawing.Printing.PrinterSettings
            Dim paper_size As New Drawing.Printing.PaperSize
            Dim printer As New Printer_class
            Dim def_paper As Integer

            printer_setting.PrinterName = var_printer
            ' Finds the configured paper by name on the configured printer; if none matches,
            ' paper_size stays a newly constructed PaperSize.
            For def_paper = 0 To printer_setting.PaperSizes.Count - 1
                If printer_setting.PaperSizes(def_paper).PaperName = var_printer_paper Then
                    paper_size = printer_setting.PaperSizes(def_paper)
                    Exit For
                End If
            Next

            rpt.SetParameterValue(0, var_company_nama)
            rpt.SetParameterValue(1, var_user_nama & " | " & var_user_group_nama)
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            ' RawKind is cast straight to the Crystal paper-size enumeration.
            rpt.PrintOptions.PaperSize = CType(paper_size.RawKind, CrystalDecisions.Shared.PaperSize)

            Dim newfrm As New ReportViewer_form
            newfrm.Text = "Print " & Me.Text
            newfrm.CrystalReportViewer1.ReportSource = rpt
            newfrm.ShowDialog()
            ' The report is closed and disposed only after the modal viewer returns.
            rpt.Close()
            rpt.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
#End Region

End Class
