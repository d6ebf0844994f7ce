''' <summary>
''' A paged picker for ekspedisi rows. Each change of the filter text refetches the row count and
''' the first page from Ekspedisi_Browser_class. Previous and Next move offset by limit and fetch
''' that page. Choosing a row copies its first and third grid columns into ret_id and ret_nama and
''' closes the form. The paging fields are shared by every handler, and each new search resets them.
''' A header click changes order_by, which is passed with the filter text on every fetch. Callers
''' read ret_id after ShowDialog.
''' </summary>
Public Class Ekspedisi_Browser_form
#Region "Deklarasi"
    Dim lib_ekspedisi As New Ekspedisi_Browser_class
    Dim total_data As Integer = 0
    Dim total_halaman As Integer = 1
    Dim halaman_ke As Integer = 1
    ''' <summary>
    ''' Rows per page. Offset always equals (halaman_ke - 1) * limit; for example, page 3 starts at
    ''' offset 200.
    ''' </summary>
    Dim limit As Integer = 100
    Dim offset As Integer = 0
    Dim order_by As String = "id"
    Public ret_id As String = ""    '### Hasil Pilihan User ##
    Public ret_nama As String = ""    '### Hasil Pilihan User ##
#End Region

#Region "Method"
    Private Sub ReloadDataFromServer()
        Dim tabel_temp As DataTable = New DataTable
        'Hitung total data dan total halaman

        total_data = lib_ekspedisi.get_hitung_data(txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, order_by)
        ' Example: 250 rows / 100 = 2.5, and Ceiling gives 3 pages. With 0 rows the result is 0,
        ' and PageNavigation then leaves both buttons disabled.
        total_halaman = Math.Ceiling(total_data / limit)
        ' A new search always restarts at the first page.
        halaman_ke = 1
        offset = 0

        'Menampilkan data
        lib_ekspedisi.get_data(tabel_temp, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        ' The loop walks the grid's designer columns, so the query must return at least that many
        ' columns or tabel_temp.Columns(i) throws.
        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            ' Columns are bound by position: id, no_account, nama, as the query returns them.
            dgvBrowser.Columns(i).DataPropertyName = tabel_temp.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = tabel_temp


        ' Runs after total_halaman is recomputed so the button states reflect the new count.
        PageNavigation()
        Status()

    End Sub
    Public Sub ReloadPage()
        Dim tabel_temp As DataTable = New DataTable

        'Menampilkan data
        lib_ekspedisi.get_data(tabel_temp, txtFilterText.Text, txtFilterText.Text, txtFilterText.Text, limit, offset, order_by)

        For i As Integer = 0 To dgvBrowser.ColumnCount - 1
            dgvBrowser.Columns(i).DataPropertyName = tabel_temp.Columns(i).ColumnName
        Next
        dgvBrowser.DataSource = tabel_temp

        PageNavigation()
        Status()

    End Sub

    Private Sub PageNavigation()
        ' Both buttons start disabled. They are enabled only when there is more than one page:
        ' Next unless on the last page, Previous unless on the first. Example: on page 3 of 3,
        ' only Previous is on.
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
            ' CurrentCell is Nothing when the grid is empty; the resulting exception shows "..."
            ' instead.
            lblStatus.Text = "Halaman : " & halaman_ke & " / " & total_halaman & ", Data Ke : " & dgvBrowser.CurrentCell.RowIndex + 1
        Catch ex As Exception
            lblStatus.Text = "..."
        End Try
    End Sub

#End Region

#Region "Form Event"
    Private Sub Ekspedisi_Browser_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"

        ReloadDataFromServer()
    End Sub
#End Region

#Region "Datagridview 1 Event"
    Private Sub dgvBrowser_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowser.SelectionChanged
        Status()
    End Sub
    Private Sub dgvBrowser_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBrowser.ColumnHeaderMouseClick
        ' Ekspedisi_Browser_class compares order_by with "id" and "nama" as written, so the
        ' header text goes in lower case; any other header searches no_account.
        order_by = LCase(dgvBrowser.Columns(e.ColumnIndex).HeaderText)
        lblBasedOn.Text = "Cari berdasarkan " & order_by & " :"
        txtFilterText.Text = ""
        txtFilterText.Focus()
    End Sub
    Private Sub dgvBrowser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowser.KeyDown
        ' Keys.Left through Keys.Down are the four arrow keys. Any other key except Enter moves
        ' focus to the filter box so typing goes into the search.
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
            ' With no current row, CurrentRow is Nothing; the exception is swallowed and the form
            ' stays open with ret_id unchanged.
            ret_id = dgvBrowser.Item(0, dgvBrowser.CurrentRow.Index).Value
            ret_nama = dgvBrowser.Item(2, dgvBrowser.CurrentRow.Index).Value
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
        ' Example: going from page 3 to page 2 moves offset from 200 to 100 before the page is
        ' fetched.
        If halaman_ke <= total_halaman And halaman_ke > 1 Then
            halaman_ke = halaman_ke - 1
            PageNavigation()
            Status()
            offset = offset - limit
            ReloadPage()
        End If
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The guard keeps offset from passing the last page even if the button were clicked while
        ' enabled by stale state.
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
    ''' <summary>
    ''' Every keystroke runs a new count and page fetch.
    ''' </summary>
    Private Sub txtFilterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterText.TextChanged
        ReloadDataFromServer()
    End Sub
    Private Sub txtFilterText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilterText.KeyDown
        ' The arrow keys hand focus to the grid for row movement; Enter chooses the current row,
        ' as it does in the grid.
        If e.KeyCode >= Keys.Left And e.KeyCode <= Keys.Down Then
            dgvBrowser.Focus()
        End If

        If e.KeyCode = Keys.Enter Then
            btnChoose_Click(sender, e)
        End If

    End Sub
#End Region

End Class
