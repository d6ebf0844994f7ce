''' <summary>
''' A paged lookup form that shows records fetched through lib_pengirim, filtered by the text in
''' txtFilterText against the field named in order_by, and hands back the chosen row's first two
''' cells in ret_id and ret_nama. Loading the form and each filter edit call ReloadDataFromServer,
''' which recounts the matches, resets to page one and fetches the first block. Next and Previous
''' move offset by limit and call ReloadPage, which fetches that block without recounting. The
''' caller reads ret_id and ret_nama after the form closes, and Exit blanks them.
''' </summary>
Public Class Pengirim_Browser_form
    Private lib_pengirim As New Pengirim_Browser_class
    Private total_data As Integer = 0
    Private total_halaman As Integer = 1
    Private halaman_ke As Integer = 1

    Private limit As Integer = 100
    Private offset As Integer = 0
    Private order_by As String = "Id"

    Public ret_id As String = ""
    Public ret_nama As String = ""

    Private Sub ReloadDataFromServer()
        Dim dt As New DataTable

        total_data = lib_pengirim.get_hitung_data(txtFilterText.Text, txtFilterText.Text, order_by)
        ' Rounds the page count up, e.g. 250 rows at limit 100 gives 2.5, so 3 pages.
        total_halaman = Math.Ceiling(total_data / limit)
        halaman_ke = 1
        offset = 0
        lib_pengirim.get_data(dt, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        'isikan ke dalam datagridview
        For ix As Integer = 0 To dgvBrowser.ColumnCount - 1
            ' Grid columns are bound to data columns by position, so the grid must not have more
            ' columns than the DataTable.
            dgvBrowser.Columns(ix).DataPropertyName = dt.Columns(ix).ColumnName

        Next

        dgvBrowser.DataSource = dt

        PageNavigation()
        Status()

    End Sub
    Public Sub ReloadPage()
        Dim dt As New DataTable

        lib_pengirim.get_data(dt, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        'isikan ke dalam datagridview
        For ix As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(ix).DataPropertyName = dt.Columns(ix).ColumnName

        Next

        dgvBrowser.DataSource = dt

        PageNavigation()
        Status()

    End Sub

    Private Sub PageNavigation()
        ' Both buttons start disabled, so they stay off when there is only one page. Otherwise
        ' page 3 of 3 enables only Previous.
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
            ' CurrentCell is Nothing when the grid has no rows, so the exception path shows "..."
            ' instead.
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & dgvBrowser.CurrentCell.RowIndex + 1
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try

    End Sub
    Private Sub Pengirim_Browser_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"

        ReloadDataFromServer()
    End Sub


    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Status()
    End Sub

    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' The clicked header's text becomes the field used to filter and sort in the next query.
        ' Clearing the filter raises TextChanged, and so a reload, only when the box held text.
        order_by = dgvBrowser.Columns(e.ColumnIndex).HeaderText
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub

    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' Keys.Left to Keys.Down are the arrow keys; any other key except Enter sends typing to the
        ' filter box.
        If Not ((e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down) Or (e.KeyCode = Windows.Forms.Keys.Enter)) Then
            txtFilterText.Focus()
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter in the grid picks the current row, just as a double-click does.
            btnChoose_Click(sender, e)
        End If
    End Sub

    Private Sub dgvBrowser_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBrowser.CellDoubleClick
        btnChoose_Click(sender, e)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub

    Private Sub btnChoose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            ' Takes the id from column 0 and the name from column 1. If there is no current row,
            ' the exception is swallowed and the form stays open.
            Me.ret_id = dgvBrowser.Item(0, dgvBrowser.CurrentRow.Index).Value
            Me.ret_nama = dgvBrowser.Item(1, dgvBrowser.CurrentRow.Index).Value
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Empty strings tell the caller that nothing was chosen.
        ret_id = ""
        ret_nama = ""
        Me.Close()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            ' The page number changes before the fetch. Page 3 at offset 200 goes to page 2 at
            ' offset 100.
            halaman_ke -= 1
            PageNavigation()
            Status()
            offset -= limit
            ReloadPage()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If halaman_ke < total_halaman Then
            ' Guarded by total_halaman, so the offset never passes the last page's start.
            halaman_ke += 1
            PageNavigation()
            Status()
            offset += limit
            ReloadPage()
        End If
    End Sub

    Private Sub txtFilterText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        ' Every keystroke runs a fresh count and fetch and goes back to page one.
        ReloadDataFromServer()

    End Sub

    Private Sub txtFilterText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' Arrow keys move focus to the grid so the user can move through rows. Enter chooses the
        ' current row directly.
        If (e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down) Then
            dgvBrowser.Focus()
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub
End Class
