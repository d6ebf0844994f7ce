''' <summary>
''' A paged, filterable pick-list dialog that shows rows from lib_pengguna in dgvBrowser and hands
''' the chosen row back to its caller. Loading the form or editing the filter text recounts the
''' matches, resets to page 1 and fetches one page of limit rows at offset. Previous and Next shift
''' offset by limit and refetch through ReloadPage without recounting. Clicking a column header
''' changes order_by and clears the filter. Choosing a row by button, Enter or double-click copies
''' its first two cells into ret_id and ret_nama and closes the form, while Exit blanks both, so the
''' caller reads them after the dialog closes.
''' </summary>
Public Class Pengguna_Browser_form
    Private lib_pengguna As New Pengguna_Browser_class
    ''' <summary>
    ''' Paging state: Next and Previous keep offset equal to (halaman_ke - 1) * limit, so page 3
    ''' starts at offset 200.
    ''' </summary>
    Dim total_data As Integer = 0, total_halaman As Integer = 1, halaman_ke As Integer = 1, limit As Integer = 100, offset As Integer = 0
    Dim order_by As String = "Id"
    Public int_group_pengguna As String = ""
    Public ret_id As String = ""
    Public ret_nama As String = ""

    Private Sub ReloadDataFromServer()
        total_data = lib_pengguna.get_hitung_Data(txtFilterText.Text, txtFilterText.Text, int_group_pengguna, order_by)
        ' VB "/" divides as floating point, so 250 rows give 2.5, which rounds up to 3 pages; 0
        ' rows give 0 pages, which leaves both navigation buttons disabled.
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        halaman_ke = 1 : offset = 0
        Dim dtb As New DataTable()
        lib_pengguna.get_data(dtb, txtFilterText.Text, txtFilterText.Text, int_group_pengguna, limit, offset, order_by)
        ' Grid columns are bound by position, so the DataTable must have at least as many columns
        ' as the grid, in the same order.
        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dtb.Columns(i).ColumnName 'mengisi Column data dgv dan column data sql sama
        Next
        dgvBrowser.DataSource = dtb
        PageNavigation()
        Status()
    End Sub
    ''' <summary>
    ''' Refetches the current page at the existing offset and keeps halaman_ke and total_halaman,
    ''' unlike ReloadDataFromServer.
    ''' </summary>
    Public Sub ReloadPage()
        Dim dtb As New DataTable()
        lib_pengguna.get_data(dtb, txtFilterText.Text, txtFilterText.Text, int_group_pengguna, limit, offset, order_by)
        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dtb.Columns(i).ColumnName 'mengisi Column data dgv dan column data sql sama
        Next
        dgvBrowser.DataSource = dtb
        PageNavigation()
        Status()
    End Sub
    Private Sub PageNavigation()
        ' Both buttons start disabled, so a single page or an empty result never enables either
        ' one.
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
        Try
            ' CurrentCell is Nothing when the grid has no rows, which throws and shows "..."
            ' instead.
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & dgvBrowser.CurrentCell.RowIndex + 1
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try
    End Sub
    Private Sub Pengguna_Browser_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"
        Call ReloadDataFromServer()
    End Sub
   
    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Call Status()
    End Sub
 
    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' The header text, not the DataPropertyName, becomes order_by for every later count and
        ' fetch.
        order_by = dgvBrowser.Columns(e.ColumnIndex).HeaderText
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"
        ' If the box held text, clearing it raises TextChanged, which reloads from page 1 with the
        ' new order.
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub
    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' Keys.Left to Keys.Down are the arrow keys. Any other key except Enter sends typing to the
        ' filter box.
        If Not (e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Or e.KeyCode = Keys.Enter) Then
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
    Private Sub btnChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            ' Column 0 is returned as the id and column 1 as the name; with no current row the
            ' exception is swallowed and the dialog stays open.
            ret_id = dgvBrowser.Item(0, dgvBrowser.CurrentRow.Index).Value
            ret_nama = dgvBrowser.Item(1, dgvBrowser.CurrentRow.Index).Value
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Empty strings tell the caller that nothing was chosen.
        ret_id = "" : ret_nama = ""
        Me.Close()
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' halaman_ke changes before PageNavigation and Status so the buttons and label show the
        ' new page; going from page 3 to page 2 moves offset from 200 to 100.
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke -= 1 'kurangi halaman ke
            Call PageNavigation()
            Call Status()

            offset -= limit
            Call ReloadPage()
        End If
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If halaman_ke < total_halaman Then
            halaman_ke += 1 'tambah halaman ke
            Call PageNavigation()
            Call Status()

            offset += limit 'tambah offset
            Call ReloadPage()
        End If
    End Sub
    ''' <summary>
    ''' Every keystroke triggers a fresh count and a fetch of page 1.
    ''' </summary>
    Private Sub txtFilterText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        Call ReloadDataFromServer()
    End Sub
    Private Sub txtFilterText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' Arrow keys move focus to the grid so the user can browse the results without leaving the
        ' keyboard.
        If e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Then
            dgvBrowser.Focus()
        End If
        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub
   
End Class
