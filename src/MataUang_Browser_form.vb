' Lookup dialog that lists currency records in a grid, one page at a time, filtered by the search
' box and sorted by the column whose header was last clicked. Typing in the search box calls
' ReloadDataFromServer, which recounts the rows, returns to the first page and loads it. Previous
' and Next move offset by one page and call ReloadPage, which loads rows without recounting. Every
' load goes through lib_currency using the shared limit, offset and order_by fields. Choosing a
' row copies its first two cells into ret_id and ret_nama and closes the form; Exit empties both
' before closing.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data

Public Class MataUang_Browser_form
#Region "Deklarasi"
    Dim lib_currency As New MataUang_Browser_class
    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' limit is the page size; offset is the number of rows skipped, starting at 0 and changed only
    ''' in steps of limit.
    ''' </summary>
    Dim limit As Integer = 100
    Dim offset As Integer = 0
    Dim order_by As String = "Id"
    ''' <summary>
    ''' The caller reads these after the form closes; Exit sets both to empty.
    ''' </summary>
    Public ret_id As String = ""    '### Hasil Pilihan User ##
    Public ret_nama As String = ""    '### Hasil Pilihan User ##
#End Region

#Region "Method"
    Private Sub ReloadDataFromServer()
        Dim tabel_temp As DataTable = New DataTable
        'Hitung total data dan total halaman

        total_data = lib_currency.get_hitung_data(txtFilterText.Text, txtFilterText.Text, order_by)
        ' Integer division by limit yields a Double here, so 250 rows gives 2.5 and Ceiling makes
        ' 3 pages; 0 rows gives 0 pages.
        total_halaman = Math.Ceiling(total_data / limit)
        halaman_ke = 1
        offset = 0

        'Menampilkan data
        lib_currency.get_data(tabel_temp, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        ' Designer columns are bound to table columns by position, so the table needs at least as
        ' many columns as the grid or the index throws.
        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = tabel_temp.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = tabel_temp


        PageNavigation()
        Status()

    End Sub
    ''' <summary>
    ''' Keeps total_halaman and halaman_ke as they are, so the caller must already have moved offset
    ''' to the wanted page.
    ''' </summary>
    Public Sub ReloadPage()
        Dim tabel_temp As DataTable = New DataTable

        'Menampilkan data
        lib_currency.get_data(tabel_temp, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = tabel_temp.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = tabel_temp

        PageNavigation()
        Status()

    End Sub

    ''' <summary>
    ''' Both buttons start disabled and are enabled only when there is more than one page; on page 3
    ''' of 3 only Previous is enabled.
    ''' </summary>
    Private Sub PageNavigation()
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
            ' CurrentCell is Nothing when the grid is empty, so the exception is caught and "..."
            ' is shown.
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & dgvBrowser.CurrentCell.RowIndex + 1
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try
    End Sub

#End Region

#Region "Form Event"
    Private Sub MataUang_Browser_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"

        ReloadDataFromServer()
    End Sub
#End Region

#Region "Datagridview 1 Event"
    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Status()
    End Sub
    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' The header caption becomes the sort and search field. Clearing a non-empty box raises
        ' TextChanged, which reloads from page 1.
        order_by = dgvBrowser.Columns(e.ColumnIndex).HeaderText
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub
    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' Keys.Left through Keys.Down covers the four arrow keys. Any other key except Enter sends
        ' focus to the search box, so typing goes into the filter.
        If (e.KeyCode < Keys.Left Or e.KeyCode > Keys.Down) And (e.KeyCode <> Keys.Enter) Then
            txtFilterText.Focus()
        End If
        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If
    End Sub
    Private Sub dgvBrowser_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBrowser.CellDoubleClick
        btnChoose_Click(sender, e)
    End Sub

#End Region

#Region "Activity Button Event"
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub
    Private Sub btnChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            ' Column 0 is taken as the id and column 1 as the name. With no current row the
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

#End Region

#Region "Browsing Button Event"
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()
            ' Moves back one page; for example, page 3 at offset 200 becomes page 2 at offset 100.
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

#End Region

#Region "txtFilterText event"
    Private Sub txtFilterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        ReloadDataFromServer()
    End Sub
    Private Sub txtFilterText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' Arrow keys hand focus to the grid so the user can move through the rows; Enter picks the
        ' current row.
        If e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Then
            dgvBrowser.Focus()
        End If

        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If

    End Sub
#End Region

End Class
