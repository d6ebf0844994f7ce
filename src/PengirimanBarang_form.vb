' Shows a paged, filtered list of shipments in a grid and starts the new, edit, delete and print
' actions for the selected shipment. Every filter change goes through ReloadDataFromServer, which
' recounts the matching rows, resets to page one and fetches one page of at most limit rows. The
' previous and next handlers move offset by limit and call ReloadPage, which fetches again without
' recounting. The page fields and the grid's current row are shared by PageNavigation, Status,
' AmbilKey and Seleksi. The three print handlers load setup and profile rows, fetch report data
' for the shipment number in grid column 1, and send a Crystal report to the configured printer.
Imports ActSystem
Imports ActDatabase
Imports ActControl

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Public Class PengirimanBarang_form
    Private lib_pengiriman As New PengirimanBarang_class
    Private lib_otorisasi As New Main_Otorisasi_class
    Private lib_report As New PengirimanBarang_Report_class
    Private lib_ekspedisi As New Ekspedisi_Browser_class
    Private lib_pengirim As New Pengirim_Browser_class
    Private lib_penerima As New Kontak_Browser_class

    ''' <summary>
    ''' Paging state shared by the reload, navigation and status methods. The handlers keep offset
    ''' equal to (halaman_ke - 1) * limit: ReloadDataFromServer resets it to page 1 and offset 0,
    ''' and each previous or next step moves both together.
    ''' </summary>
    Private total_data As Integer = 0
    Private total_halaman As Integer = 1
    Private halaman_ke As Integer = 1
    Private limit As Integer = 100          'default limit
    Private offset As Integer = 0           'default offset

    Public Sub ReloadDataFromServer()
        Dim dt As New DataTable
        ' The count uses the same nine filter values as the page query below, so the page total
        ' matches the rows that get_data can return.
        Me.total_data = Me.lib_pengiriman.get_hitung_data(dtpDari.Value, dtpSampai.Value, cboEkspedisi.Text, Me.txtNoTransaksi.Text, Me.txtNoResi.Text, cboTipeLayanan.Text, cboPengirim.Text, cboPenerima.Text, cboBarang.Text)
        ' Rounds up so a partial last page still counts: 250 rows with a limit of 100 gives 2.5,
        ' which becomes 3 pages. With zero rows the result is 0 pages, and PageNavigation then
        ' leaves all paging controls disabled.
        Me.total_halaman = Math.Ceiling(Me.total_data / Me.limit)
        Me.halaman_ke = 1
        Me.offset = 0

        Me.lib_pengiriman.get_data(dt, dtpDari.Value, dtpSampai.Value, cboEkspedisi.Text, Me.txtNoTransaksi.Text, Me.txtNoResi.Text, cboTipeLayanan.Text, cboPengirim.Text, cboPenerima.Text, cboBarang.Text, Me.limit, Me.offset)
        ' Grid columns are bound by position: grid column i takes the name of data column i. The
        ' query must return at least as many columns, in the same order, as the grid defines.
        ' Column 1 must hold the shipment number that AmbilKey(1) and Seleksi read.
        For i = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next
        DataGridView1.DataSource = dt
        Me.PageNavigation()
        Me.Status()
    End Sub
    ''' <summary>
    ''' Fetches the page at the current offset without recounting, so total_halaman stays as last
    ''' computed. Callers that change the row count must recount first, as btnBaru_Click does.
    ''' </summary>
    Public Sub ReloadPage()
        Dim dt As New DataTable
        Me.lib_pengiriman.get_data(dt, dtpDari.Value, dtpSampai.Value, cboEkspedisi.Text, Me.txtNoTransaksi.Text, Me.txtNoResi.Text, cboTipeLayanan.Text, cboPengirim.Text, cboPenerima.Text, cboBarang.Text, Me.limit, Me.offset)
        For i = 0 To DataGridView1.ColumnCount - 1
            DataGridView1.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next

        DataGridView1.DataSource = dt
        Me.PageNavigation()
        Me.Status()
    End Sub
    ''' <summary>
    ''' Disables all four paging controls first, then enables next only below the last page and
    ''' previous only above page 1. With one page or fewer both stay off; on page 2 of 3 both are
    ''' on.
    ''' </summary>
    Private Sub PageNavigation()
        Me.btnSebelumnya.Enabled = False
        Me.btnBerikutnya.Enabled = False
        Me.mSebelumnya.Enabled = False
        Me.mBerikutnya.Enabled = False
        If Me.total_halaman > 1 Then
            If Me.halaman_ke >= Me.total_halaman Then
                Me.btnBerikutnya.Enabled = False
                Me.mBerikutnya.Enabled = False
            Else
                Me.btnBerikutnya.Enabled = True
                Me.mBerikutnya.Enabled = True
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
    ''' Shows text such as "Halaman : 2 / 3, Data Ke : 5", where the last number is the one-based
    ''' index of the current row on this page. When the grid has no current cell, reading RowIndex
    ''' throws and "..." is shown instead.
    ''' </summary>
    Private Sub Status()
        Try
            tssJumlahData.Text = "Halaman : " & Me.halaman_ke & " / " & Me.total_halaman & ", Data Ke : " & DataGridView1.CurrentCell.RowIndex + 1
        Catch ex As Exception
            tssJumlahData.Text = "..."
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the current page, then moves the current cell to the row whose column 1 equals Id.
    ''' If several rows match, the last one wins. If none match, row 0 is selected. On an empty grid
    ''' the exception is swallowed and nothing is selected.
    ''' </summary>
    Public Sub Seleksi(ByVal Id As String)
        Me.ReloadPage()
        Try
            Dim selected As Integer = 0
            For i = 0 To DataGridView1.RowCount - 1
                If Id = DataGridView1.Rows(i).Cells(1).Value Then
                    selected = i
                End If
            Next
            DataGridView1.CurrentCell = DataGridView1.Rows(selected).Cells(1)
            DataGridView1.Rows(selected).Selected = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the trimmed value of column ColKe in the current row. When no row is current, the
    ''' lookup throws, the user is warned, and "" is returned; callers treat "" as "nothing
    ''' selected".
    ''' </summary>
    Private Function AmbilKey(ByVal ColKe As Integer) As String
        Try
            AmbilKey = Trim(DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex).Cells(ColKe).Value)
        Catch ex As Exception
            MsgBox("Please choose the data first.", MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            AmbilKey = ""
        End Try
    End Function

#Region "Event"
    Private Sub PengirimanBarang_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same command code is passed first with the six toolbar buttons and then with the six
        ' menu items in the same order, so each button and its menu entry are handled alike.
        Call lib_otorisasi.get_otorisasi_command("EXP.02.005", Me.btnBaru, Me.btnUbah, Me.btnHapus, Me.btnCetakFormulir, Me.btnCetakLabel, Me.btnCetakAmplop)
        Call lib_otorisasi.get_otorisasi_command("EXP.02.005", Me.mBaru, Me.mUbah, Me.mHapus, Me.mCetakFormulir, Me.mCetakLabel, Me.mCetakAmplop)
        ' The string is implicitly converted to a date, giving midnight on the first day of the
        ' current month. Together with the next line, the default range runs from the start of the
        ' month to now.
        dtpDari.Value = Now.Year & "/" & Now.Month & "/01 00:00:00"
        dtpSampai.Value = Now
        ' Each combo gets a "Seluruh" entry. The assignments in this method can raise the change
        ' events wired to txtFilterId_TextChanged, so the grid may reload several times before the
        ' explicit call at the end.
        Call lib_ekspedisi.set_combo(Me.cboEkspedisi, "Seluruh", "Seluruh")
        cboTipeLayanan.SelectedIndex = 0
        Call Me.lib_pengirim.set_combo(Me.cboPengirim, "Seluruh", "Seluruh")
        Call Me.lib_penerima.set_combo(Me.cboPenerima, "", "", "Seluruh", "Seluruh")
        cboBarang.SelectedIndex = 0
        Call Me.ReloadDataFromServer()
    End Sub

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub PengirimanBarang_form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>
    ''' One handler serves all nine filter controls. Any change in dates, text or combos recounts
    ''' and returns to page 1, because the old page number may not exist under the new filter.
    ''' </summary>
    Private Sub txtFilterId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDari.ValueChanged, dtpSampai.ValueChanged, cboEkspedisi.SelectedIndexChanged, txtNoTransaksi.TextChanged, txtNoResi.TextChanged, cboTipeLayanan.SelectedIndexChanged, cboPengirim.SelectedIndexChanged, cboPenerima.SelectedIndexChanged, cboBarang.SelectedIndexChanged
        Me.ReloadDataFromServer()
    End Sub

    ''' <summary>
    ''' Opens the lookup modally. Only a non-empty ret_id changes the combo, so cancelling keeps the
    ''' current filter. Setting Text can raise the combo's change event and so reload the grid.
    ''' </summary>
    Private Sub btnBrowseEkspedisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseEkspedisi.Click
        Dim brw As New Ekspedisi_Browser_form
        brw.ShowDialog()
        If brw.ret_id <> "" Then cboEkspedisi.Text = brw.ret_nama
    End Sub

    Private Sub btnBrowsePengirim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePengirim.Click
        Dim brw As New Pengirim_Browser_form
        brw.ShowDialog()
        If brw.ret_id <> "" Then cboPengirim.Text = brw.ret_nama
    End Sub
    Private Sub btnBrowsePenerima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePenerima.Click
        Dim brw As New Kontak_Browser_form
        brw.int_area = ""
        brw.int_nama_pengirim = ""
        brw.ShowDialog()
        If brw.ret_id <> "" Then cboPenerima.Text = brw.ret_nama
    End Sub

    ''' <summary>
    ''' Custom drawing for column 0 only, skipping the header row (-1): a run of equal values in
    ''' consecutive rows looks like one merged cell.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        If e.ColumnIndex = 0 Then
            If Not e.RowIndex = -1 Then
                Dim gridBrush As Brush = New SolidBrush(Me.DataGridView1.GridColor)
                Dim backColorBrush As Brush = New SolidBrush(e.CellStyle.BackColor)
                Dim gridLinePen As New Pen(gridBrush)

                e.Graphics.FillRectangle(backColorBrush, e.CellBounds)
                ' The bottom grid line is drawn only where the next row's value differs, so rows
                ' in a run share one block. Rows at index Count - 2 or later get no bottom line
                ' from this branch.
                If (e.RowIndex < Me.DataGridView1.Rows.Count - 2) AndAlso (Me.DataGridView1.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString() <> e.Value.ToString()) Then
                    e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                End If
                e.Graphics.DrawLine(gridLinePen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom)

                If e.Value IsNot Nothing Then
                    ' The text is written only in the first row of a run. A row whose value equals
                    ' the row above is left blank apart from its background and right border.
                    If (e.RowIndex > 0) AndAlso (Me.DataGridView1.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString() = e.Value.ToString()) Then
                    Else
                        e.Graphics.DrawString(CType(e.Value, String), e.CellStyle.Font, Brushes.Black, e.CellBounds.X + 2, e.CellBounds.Y + 5, StringFormat.GenericDefault)
                    End If
                End If

                gridLinePen.Dispose()
                gridBrush.Dispose()
                backColorBrush.Dispose()

                Me.DataGridView1.Columns(e.ColumnIndex).DefaultCellStyle.BackColor = Color.White
                ' Marks the paint as done so the grid does not draw the default cell content over
                ' the custom drawing.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Status()
    End Sub

    ''' <summary>
    ''' Double-click opens the edit dialog only while btnUbah is enabled, so it follows the same
    ''' permission state as the edit button.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If btnUbah.Enabled Then Call btnUbah_Click(sender, e)
    End Sub

#Region "Navigation"

    ''' <summary>
    ''' Restores the same filter defaults as the Load handler, then reloads from the server. The
    ''' assignments can also trigger reloads through the filter change handler.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, mRefresh.Click
        dtpDari.Value = Now.Year & "/" & Now.Month & "/01 00:00:00"
        dtpSampai.Value = Now
        cboEkspedisi.SelectedIndex = 0
        txtNoTransaksi.Text = ""
        txtNoResi.Text = ""
        cboTipeLayanan.SelectedIndex = 0
        cboPengirim.SelectedIndex = 0
        cboPenerima.SelectedIndex = 0
        cboBarang.SelectedIndex = 0
        Call Me.ReloadDataFromServer()
    End Sub

    ''' <summary>
    ''' Example with limit 100: page 3 at offset 200 becomes page 2 at offset 100. ReloadPage then
    ''' fetches that page and refreshes the controls and status again.
    ''' </summary>
    Private Sub btnSebelumnya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSebelumnya.Click, mSebelumnya.Click
        If Me.halaman_ke <= Me.total_halaman And Me.halaman_ke > 1 Then
            Me.halaman_ke = Me.halaman_ke - 1
            Call Me.PageNavigation()
            Call Me.Status()
            Me.offset = Me.offset - Me.limit
            Call Me.ReloadPage()
        End If
    End Sub

    ''' <summary>
    ''' Moves forward one page only while pages remain, for example page 1 at offset 0 becomes page
    ''' 2 at offset 100.
    ''' </summary>
    Private Sub btnBerikutnya_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBerikutnya.Click, mBerikutnya.Click
        If Me.halaman_ke < Me.total_halaman Then
            Me.halaman_ke = Me.halaman_ke + 1
            Call Me.PageNavigation()
            Call Me.Status()
            Me.offset = Me.offset + Me.limit
            Call Me.ReloadPage()
        End If
    End Sub
#End Region

#Region "Main"
    ''' <summary>
    ''' After the dialog closes, the total is recounted because a new record may add a page. Seleksi
    ''' then reloads the current offset and selects the row numbered by the dialog's txtNomor; if
    ''' that row is not on this page, row 0 is selected.
    ''' </summary>
    Private Sub btnBaru_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBaru.Click, mBaru.Click
        Dim frm As New PengirimanBarang_Operation_form
        With frm
            .btnSimpan.Text = "&Simpan"
            .int_operation = "Simpan"
            .ShowDialog()
        End With
        Me.total_data = Me.lib_pengiriman.get_hitung_data(dtpDari.Value, dtpSampai.Value, cboEkspedisi.Text, Me.txtNoTransaksi.Text, Me.txtNoResi.Text, cboTipeLayanan.Text, cboPengirim.Text, cboPenerima.Text, cboBarang.Text)
        Me.total_halaman = Math.Ceiling(Me.total_data / Me.limit)
        Call Me.Seleksi(frm.txtNomor.Text)
    End Sub

    ''' <summary>
    ''' Column 1 of the current row is the shipment number. The dialog is opened in "Ubah" mode with
    ''' that number, then the same row is reselected after the page reloads.
    ''' </summary>
    Private Sub btnUbah_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUbah.Click, mUbah.Click
        Dim idx As String = AmbilKey(1)
        If idx = "" Then Exit Sub
        Dim frm As New PengirimanBarang_Operation_form
        With frm
            .int_operation = "Ubah"
            .btnSimpan.Text = "&Ubah"
            .txtNomor.Text = idx
            .ShowDialog()
            .Dispose()
        End With
        Call Me.Seleksi(idx)
    End Sub

    ''' <summary>
    ''' Opens the dialog in "Hapus" mode for the selected shipment, then reloads the current page
    ''' using the existing offset and page count.
    ''' </summary>
    Private Sub btnHapus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHapus.Click, mHapus.Click
        Dim idx As String = AmbilKey(1)
        If idx = "" Then Exit Sub
        Dim frm As New PengirimanBarang_Operation_form
        With frm
            .int_operation = "Hapus"
            .btnSimpan.Text = "&Hapus"
            .txtNomor.Text = idx
            .ShowDialog()
        End With
        Call Me.ReloadPage()
    End Sub

    ''' <summary>
    ''' The expedition id comes from grid column 8 and decides which report layout is printed. Setup
    ''' and profile data must each have at least one row, because only row 0 of each feeds the
    ''' report parameters.
    ''' </summary>
    Private Sub btnCetak_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCetakFormulir.Click, mCetakFormulir.Click
        Dim id_ekspedisi As String = lib_ekspedisi.get_id_ekspedisi(AmbilKey(8))
        Dim id_kirim As String = AmbilKey(1)
        If id_kirim = "" Then Exit Sub

        '   cek data setup
        Dim dtset As New DataTable
        Dim set_lib As New Pengaturan_class
        Call set_lib.get_data(dtset)

        If dtset.Rows.Count <= 0 Then
            MsgBox("Setup tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If


        '   cek data profile
        Dim dt_pro As New DataTable
        Dim pro As New Profil_class
        Call pro.get_profile(dt_pro)

        If dt_pro.Rows.Count <= 0 Then
            MsgBox("Profil tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If

        Dim dt As New DataTable
        Call lib_report.get_data(dt, id_kirim)
        If dt.Rows.Count > 0 Then
            Dim report As Object
            ' The id is upper-cased and matched as text against fixed codes, each with its own
            ' report class. Any other id falls back to one of two reports chosen by whether grid
            ' column 9 is "Domestik".
            Select Case id_ekspedisi.ToUpper
                Case "001" : report = New A_TAS_Report
                Case "002" : report = New B_REX_Report
                Case "003" : report = New C_GDE_Report
                Case "004" : report = New D_AS_Report
                Case "005" : report = New E_Pandu_Report
                Case "006" : report = New F_TNT_Report
                Case "007" : report = New G_Toll_Report
                Case "008" : report = New H_DHL_Report
                Case "011" : report = New K_APX_Report
                Case "012" : report = New L_TASBaru_Report
                Case "010" : report = New M_CityLink_Report
                Case "015" : report = New N_DPEx_Report
                Case Else
                    If AmbilKey(9) = "Domestik" Then
                        report = New I_Sekai_Domestik_Report
                    Else
                        report = New J_Sekai_Internasional_Report
                    End If
            End Select
            ' Report is typed Object, so these calls are late-bound and resolved at run time on
            ' whichever report class was chosen.
            Call report.SetDataSource(dt)
            Call report.Refresh()

            Dim PS As New PrinterSettings
            Dim PPS As New System.Drawing.Printing.PaperSize
            Dim prn As New Printer_class
            PS.PrinterName = var_printer
            ' Searches the configured printer's paper sizes for the first one whose name equals
            ' var_printer_paper. If none matches, PPS stays the freshly constructed PaperSize.
            For i As Integer = 0 To PS.PaperSizes.Count - 1
                If PS.PaperSizes.Item(i).PaperName = var_printer_paper Then
                    PPS = PS.PaperSizes.Item(i)
                    Exit For
                End If
            Next

            ' Parameters are set by index, so indices 0 to 10 must follow the parameter order
            ' defined in each report: company name, nine profile fields from row 0, and the setup
            ' origin_code.
            Call report.SetParameterValue(0, var_company_nama)
            Call report.SetParameterValue(1, dt_pro.Rows(0)("alamat"))
            Call report.SetParameterValue(2, dt_pro.Rows(0)("kota"))
            Call report.SetParameterValue(3, dt_pro.Rows(0)("provinsi"))
            Call report.SetParameterValue(4, dt_pro.Rows(0)("negara"))
            Call report.SetParameterValue(5, dt_pro.Rows(0)("kode_pos"))
            Call report.SetParameterValue(6, dt_pro.Rows(0)("telepon"))
            Call report.SetParameterValue(7, dt_pro.Rows(0)("fax"))
            Call report.SetParameterValue(8, dt_pro.Rows(0)("e_mail"))
            Call report.SetParameterValue(9, dt_pro.Rows(0)("website"))
            Call report.SetParameterValue(10, dtset.Rows(0)("origin_code"))
            report.PrintOptions.PrinterName = var_printer
            report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            ' RawKind is the printer driver's numeric paper code; it is cast to the Crystal
            ' paper-size enum so the report uses the paper found above.
            report.PrintOptions.PaperSize = CType(PPS.RawKind, CrystalDecisions.Shared.PaperSize)
            ' Prints one copy without collation; zero start and end pages ask for all pages. The
            ' report is then closed and disposed.
            Call report.PrintToPrinter(1, False, 0, 0)
            Call report.Close()
            Call report.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as the form print, but always uses Label_Report regardless of
    ''' expedition. The printer name is set before the data source here.
    ''' </summary>
    Private Sub tsmLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCetakLabel.Click, mCetakLabel.Click
        Dim id_ekspedisi As String = lib_ekspedisi.get_id_ekspedisi(AmbilKey(8))
        Dim id_kirim As String = AmbilKey(1)
        If id_kirim = "" Then Exit Sub

        '   cek data setup
        Dim dtset As New DataTable
        Dim set_lib As New Pengaturan_class
        Call set_lib.get_data(dtset)

        If dtset.Rows.Count <= 0 Then
            MsgBox("Setup tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If


        '   cek data profile
        Dim dt_pro As New DataTable
        Dim pro As New Profil_class
        Call pro.get_profile(dt_pro)

        If dt_pro.Rows.Count <= 0 Then
            MsgBox("Profil tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If

        Dim dt As New DataTable
        Call lib_report.get_data(dt, id_kirim)
        ' Prints only when the report query returns rows for this shipment; otherwise the user is
        ' told there is nothing to show.
        If dt.Rows.Count > 0 Then
            Dim report As New Label_Report
            report.PrintOptions.PrinterName = var_printer
            Call report.SetDataSource(dt)
            Call report.Refresh()

            Dim PS As New PrinterSettings
            Dim PPS As New System.Drawing.Printing.PaperSize
            Dim prn As New Printer_class
            PS.PrinterName = var_printer
            For i As Integer = 0 To PS.PaperSizes.Count - 1
                If PS.PaperSizes.Item(i).PaperName = var_printer_paper Then
                    PPS = PS.PaperSizes.Item(i)
                    Exit For
                End If
            Next

            Call report.SetParameterValue(0, var_company_nama)
            Call report.SetParameterValue(1, dt_pro.Rows(0)("alamat"))
            Call report.SetParameterValue(2, dt_pro.Rows(0)("kota"))
            Call report.SetParameterValue(3, dt_pro.Rows(0)("provinsi"))
            Call report.SetParameterValue(4, dt_pro.Rows(0)("negara"))
            Call report.SetParameterValue(5, dt_pro.Rows(0)("kode_pos"))
            Call report.SetParameterValue(6, dt_pro.Rows(0)("telepon"))
            Call report.SetParameterValue(7, dt_pro.Rows(0)("fax"))
            Call report.SetParameterValue(8, dt_pro.Rows(0)("e_mail"))
            Call report.SetParameterValue(9, dt_pro.Rows(0)("website"))
            Call report.SetParameterValue(10, dtset.Rows(0)("origin_code"))
            report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            ' RawKind is assigned without an explicit cast and relies on implicit conversion to
            ' the report's paper-size type.
            report.PrintOptions.PaperSize = PPS.RawKind
            Call report.PrintToPrinter(1, False, 0, 0)
            Call report.Close()
            Call report.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the label print, using Amplop_Report with the same eleven indexed parameters
    ''' and the same paper lookup.
    ''' </summary>
    Private Sub tsmAmplop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCetakAmplop.Click, mCetakAmplop.Click
        Dim id_ekspedisi As String = lib_ekspedisi.get_id_ekspedisi(AmbilKey(8))
        Dim id_kirim As String = AmbilKey(1)
        If id_kirim = "" Then Exit Sub

        '   cek data setup
        Dim dtset As New DataTable
        Dim set_lib As New Pengaturan_class
        Call set_lib.get_data(dtset)

        If dtset.Rows.Count <= 0 Then
            MsgBox("Setup tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If


        '   cek data profile
        Dim dt_pro As New DataTable
        Dim pro As New Profil_class
        Call pro.get_profile(dt_pro)

        If dt_pro.Rows.Count <= 0 Then
            MsgBox("Profil tidak ditemukan.", MsgBoxStyle.Critical, var_software_nama)
            Exit Sub
        End If

        Dim dt As New DataTable
        Call lib_report.get_data(dt, id_kirim)
        If dt.Rows.Count > 0 Then
            Dim report As New Amplop_Report
            report.PrintOptions.PrinterName = var_printer
            Call report.SetDataSource(dt)
            Call report.Refresh()

            Dim PS As New PrinterSettings
            Dim PPS As New System.Drawing.Printing.PaperSize
            Dim prn As New Printer_class
            PS.PrinterName = var_printer
            ' The first paper whose name equals var_printer_paper is used; the loop exits at the
            ' first match.
            For i As Integer = 0 To PS.PaperSizes.Count - 1
                If PS.PaperSizes.Item(i).PaperName = var_printer_paper Then
                    PPS = PS.PaperSizes.Item(i)
                    Exit For
                End If
            Next

            Call report.SetParameterValue(0, var_company_nama)
            Call report.SetParameterValue(1, dt_pro.Rows(0)("alamat"))
            Call report.SetParameterValue(2, dt_pro.Rows(0)("kota"))
            Call report.SetParameterValue(3, dt_pro.Rows(0)("provinsi"))
            Call report.SetParameterValue(4, dt_pro.Rows(0)("negara"))
            Call report.SetParameterValue(5, dt_pro.Rows(0)("kode_pos"))
            Call report.SetParameterValue(6, dt_pro.Rows(0)("telepon"))
            Call report.SetParameterValue(7, dt_pro.Rows(0)("fax"))
            Call report.SetParameterValue(8, dt_pro.Rows(0)("e_mail"))
            Call report.SetParameterValue(9, dt_pro.Rows(0)("website"))
            Call report.SetParameterValue(10, dtset.Rows(0)("origin_code"))
            report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            ' Portrait orientation and the matched paper code are applied just before printing one
            ' copy of every page.
            report.PrintOptions.PaperSize = PPS.RawKind
            Call report.PrintToPrinter(1, False, 0, 0)
            Call report.Close()
            Call report.Dispose()
        Else
            MsgBox("Tidak ada data yang ditampilkan.", MsgBoxStyle.Critical, var_software_nama)
        End If
    End Sub
#End Region

#End Region
End Class
