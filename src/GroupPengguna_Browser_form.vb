' Shows user groups in pages of 100 rows, filtered by the text box and ordered by the column
' header the user clicked, and hands the chosen row back through ret_id and ret_nama. Any filter
' edit calls ReloadDataFromServer, which recounts the rows, goes back to page one and fetches. The
' page buttons move offset and call ReloadPage. Both reload paths then refresh the button states
' and the status label. The filter text is passed twice to both query methods.
Imports ActSystem
Imports ActControl
Imports System.Data.OleDb

Public Class GroupPengguna_Browser_form
    Dim lib_group_pengguna As New GroupPengguna_Browser_class
    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    Dim limit As Integer = 100
    Dim offset As Integer = 0
    ''' <summary>
    ''' Starts as "Id" and is replaced by the header text of a clicked column. It is shown in
    ''' lblBasedOn and passed to every count and fetch.
    ''' </summary>
    Dim order_by As String = "Id"

    ''' <summary>
    ''' The caller reads these after the form closes. Choose fills them from the current row, and
    ''' Exit empties them.
    ''' </summary>
    Public ret_id As String = ""
    Public ret_nama As String = ""

    Private Sub ReloadDataFromServer()
        '
        ' tentukan total data dan total halaman
        '
        total_data = lib_group_pengguna.get_hitung_data(txtFilterText.Text, txtFilterText.Text, order_by)
        ' The "/" operator yields a Double, so Ceiling rounds partial pages up. For example, 250
        ' rows / 100 = 2.5, giving 3 pages. Zero rows gives 0 pages, which leaves both page
        ' buttons disabled.
        total_halaman = CInt(Math.Ceiling(total_data / limit))
        halaman_ke = 1
        offset = 0
        '
        ' retrive data dari database
        '
        Dim dataSet As New DataTable
        lib_group_pengguna.get_data(dataSet, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)
        ' atur ulang dataProperty dari DataGridView
        Dim i As Integer
        ' Binds grid column i to table column i by position, so the returned table needs at least
        ' as many columns as the grid.
        For i = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dataSet.Columns(i).ColumnName
        Next
        ' set datasource untuk DGV
        dgvBrowser.DataSource = dataSet
        PageNavigation()
        Status()
    End Sub

    Sub ReloadPage()
        '
        ' retrive data dari database
        '
        Dim dataSet As New DataTable
        lib_group_pengguna.get_data(dataSet, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)
        ' atur ulang dataProperty dari DataGridView
        Dim i As Integer
        For i = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = dataSet.Columns(i).ColumnName
        Next
        ' set datasource untuk DGV
        dgvBrowser.DataSource = dataSet
        PageNavigation()
        Status()
    End Sub

    ''' <summary>
    ''' Both buttons start disabled and are enabled only when there is more than one page. For
    ''' example, on page 1 of 3, Next is enabled and Previous stays off.
    ''' </summary>
    Private Sub PageNavigation()
        btnPrevious.Enabled = False
        btnNext.Enabled = False

        If total_halaman > 1 Then
            ' disable btnNext
            If halaman_ke >= total_halaman Then
                btnNext.Enabled = False
            Else
                btnNext.Enabled = True
            End If
            ' disable btnPrevious
            If halaman_ke <= 1 Then
                btnPrevious.Enabled = False
            Else
                btnPrevious.Enabled = True
            End If
        End If
    End Sub

    Private Sub Status()
        Try
            ' CurrentCell is Nothing when the grid is empty. The resulting exception makes the
            ' label show "...".
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & (dgvBrowser.CurrentCell.RowIndex + 1)
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try
    End Sub

    Private Sub group_penggunaBrowse_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBasedOn.Text = "Cari berdasarkan " + order_by + " :"
        ReloadDataFromServer()
    End Sub

    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Status()
    End Sub

    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' Clearing the filter raises TextChanged only when the box held text, and only then does
        ' the new ordering trigger a reload.
        order_by = dgvBrowser.Columns(e.ColumnIndex).HeaderText
        lblBasedOn.Text = "Cari berdasarkan " + order_by + " :"
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub

    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' And binds tighter than Or here. Arrow keys (Left through Down) and Enter stay with the
        ' grid, and any other key sends focus to the filter box.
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
            ' With no current row, the exception is swallowed and the form stays open.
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
        ' offset follows the page change. For example, page 3 with offset 200 becomes page 2 with
        ' offset 100 before the page is fetched again.
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke -= 1
            PageNavigation()
            Status()
            offset -= limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If halaman_ke < total_halaman Then
            halaman_ke += 1
            PageNavigation()
            Status()
            offset += limit
            ReloadPage()
        End If
    End Sub

    Private Sub txtFilterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        ' Each keystroke runs a count query and a fetch query.
        ReloadDataFromServer()
    End Sub

    Private Sub txtFilterText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' Arrow keys hand focus to the grid, so the user can move between rows without the mouse.
        If e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Then
            dgvBrowser.Focus()
        End If
        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub
End Class
