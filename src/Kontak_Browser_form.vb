''' <summary>
''' A paged picker dialog: it asks Kontak_Browser_class for a row count and a page of rows, shows
''' them in dgvBrowser, and returns the chosen row through ret_id and ret_nama. ReloadDataFromServer
''' runs on load and on every filter edit, and resets to the first page. ReloadPage fetches the page
''' at the current offset after Previous or Next. Both rebind the grid and then refresh the buttons
''' and the status label. Clicking a column header changes the sort column for later queries.
''' </summary>
Public Class Kontak_Browser_form
    Private lib_tujuan As New Kontak_Browser_class
    Private total_data As Integer = 0
    Private total_halaman As Integer = 1
    Private halaman_ke As Integer = 1
    Private limit As Integer = 100
    Private offset As Integer = 0
    Private order_by As String = "id"
    ''' <summary>
    ''' int_area and int_nama_pengirim are public so the caller can set them before showing the
    ''' form; every count and page query passes them.
    ''' </summary>
    Public int_area As String = "Domestik"
    Public int_nama_pengirim As String = ""
    ''' <summary>
    ''' These hold the chosen row's first two cells after the form closes, or empty strings after
    ''' Exit.
    ''' </summary>
    Public ret_id As String = ""
    Public ret_nama As String = ""

    Private Sub ReloadDataFromServer()
        Dim dt As New DataTable
        ' The same filter text is passed five times, along with area, sender name and sort column.
        total_data = lib_tujuan.get_hitung_data(txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, int_area, int_nama_pengirim, order_by)
        ' The page count rounds up. For example, 250 rows with a limit of 100 gives 2.5, which
        ' becomes 3 pages. Zero rows gives 0 pages, so neither navigation button is enabled.
        total_halaman = Math.Ceiling(total_data / limit)
        halaman_ke = 1
        offset = 0
        lib_tujuan.get_data(dt, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, int_area, int_nama_pengirim, limit, offset, order_by)
        ' Grid columns are bound to DataTable columns by position, so the result must have at
        ' least as many columns as the grid.
        For i = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = dt
        PageNavigation()
        Status()
    End Sub

    Public Sub ReloadPage()
        Dim dt As New DataTable
        lib_tujuan.get_data(dt, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, int_area, int_nama_pengirim, limit, offset, order_by)
        For i = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dt.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = dt
        PageNavigation()
        Status()
    End Sub

    Private Sub PageNavigation()
        ' Both buttons start disabled and are only enabled when there is more than one page. On
        ' page 1 of 3, Next is on and Previous is off.
        btnPrevious.Enabled = False
        btnNext.Enabled = False
        If total_halaman > 1 Then
            If halaman_ke >= total_halaman Then
                btnNext.Enabled = False
            Else
                btnNext.Enabled = True
            End If
            If halaman_ke <= 1 Then
                btnPrevious.Enabled = False
            Else
                btnPrevious.Enabled = True
            End If
        End If
    End Sub

    Private Sub Status()
        ' CurrentCell can be Nothing, for example when the grid is empty. The catch then shows
        ' "..." instead.
        Try
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & (dgvBrowser.CurrentCell.RowIndex + 1)
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try
    End Sub

    Private Sub Tujuan_Browser_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBasedOn.Text = "Cari berdasarkan " + order_by + " :"
        ReloadDataFromServer()
    End Sub

    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Status()
    End Sub

    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' The header text becomes the sort column. Clearing a non-empty filter raises TextChanged,
        ' which reloads with the new order.
        order_by = dgvBrowser.Columns(e.ColumnIndex).HeaderText
        lblBasedOn.Text = "Cari berdasarkan " + order_by + " :"
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub

    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' Keys.Left to Keys.Down are the arrow keys; any other key moves focus to the filter box so
        ' typing goes into the search.
        If Not ((e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down) Or (e.KeyCode = Keys.Enter)) Then
            txtFilterText.Focus()
        End If
        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub

    Private Sub dgvBrowser_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBrowser.CellDoubleClick
        btnChoose_Click(sender, e)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub

    Private Sub btnChoose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            ' Cell 0 is taken as the id and cell 1 as the name. If there is no current row, the
            ' exception is swallowed and the form stays open.
            ret_id = dgvBrowser.Item(0, dgvBrowser.CurrentRow.Index).Value
            ret_nama = dgvBrowser.Item(1, dgvBrowser.CurrentRow.Index).Value
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ret_id = ""
        ret_nama = ""
        Me.Close()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()
            ' The offset moves by one limit per page, so going from page 3 back to page 2 moves
            ' the offset from 200 to 100. ReloadPage then re-runs PageNavigation and Status with
            ' the new data.
            offset = offset - limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If halaman_ke < total_halaman Then
            halaman_ke = halaman_ke + 1
            PageNavigation()
            Status()
            offset = offset + limit
            ReloadPage()
        End If
    End Sub

    Private Sub txtFilterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        ReloadDataFromServer()
    End Sub

    Private Sub txtFilterText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' The arrow keys hand focus back to the grid, and Enter selects the current row, just as
        ' in the grid's own KeyDown.
        If e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Then
            dgvBrowser.Focus()
        End If
        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub
End Class
