''' <summary>
''' A Windows form for collecting shipments by receipt number. Pressing Enter in txtNoResi first
''' checks the grid for the same number, then looks it up through lib_konfirmasi.get_data. The first
''' matching row is appended to dgvBerhasil. After each addition, HitungData re-sums the row count
''' and the package, weight and price columns into the status labels. New rows always enter with a
''' price of "0.00".
''' </summary>
Public Class KonfirmasiTagihan_form
    Dim lib_konfirmasi As New KonfirmasiTagihan_class
    Private Sub HitungData()
        With dgvBerhasil
            Dim iTotalData As Integer = .RowCount
            Dim iTotalPaket As Integer = 0
            Dim iTotalBerat As Double = 0
            Dim iTotalHarga As Double = 0

            For i = 0 To .RowCount - 1
                ' Totals are rebuilt from every row on each call rather than adjusted
                ' incrementally, so they stay correct regardless of how rows got into the grid.
                iTotalPaket += CInt(.Rows(i).Cells(7).Value)
                iTotalBerat += CDbl(FormatNumber(.Rows(i).Cells(8).Value, 4, TriState.False, TriState.False, TriState.False))
                iTotalHarga += CDbl(FormatNumber(.Rows(i).Cells(9).Value, 2, TriState.False, TriState.False, TriState.False))
            Next

            tssTotalData.Text = "Total Data : " & iTotalData
            tssTotalPaket.Text = "Total Paket : " & iTotalPaket
            tssTotalBerat.Text = "Total Berat : " & iTotalBerat & " KG"
            tssTotalHarga.Text = "Total Harga : " & iTotalHarga
        End With
    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Scans every row without exiting early, comparing the trimmed receipt column (cell 2) with
    ''' the untrimmed textbox text; any single match returns True.
    ''' </summary>
    Private Function AdaOnGrid() As Boolean
        Dim bAdaOnGrid As Boolean = False

        With dgvBerhasil
            For i = 0 To .RowCount - 1
                If Trim(.Rows(i).Cells(2).Value) = txtNoResi.Text Then
                    bAdaOnGrid = True
                End If
            Next
        End With

        Return bAdaOnGrid
    End Function
    Private Sub txtNoResi_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNoResi.KeyPress
        ' Character code 13 is Enter, so other keystrokes type normally.
        If Asc(e.KeyChar) = 13 Then
            If txtNoResi.Text = "" Then
                txtNoResi.Focus()
                Exit Sub
            End If

            If AdaOnGrid() = True Then
                MsgBox("No. Resi sudah terdaftar dalam daftar.", MsgBoxStyle.Critical, var_software_nama)
                txtNoResi.Text = ""
                txtNoResi.Focus()
                Exit Sub
            End If

            Dim dt_data As New DataTable

            lib_konfirmasi.get_data(dt_data, txtNoResi.Text)

            ' Only the first returned row is used. An empty result clears the box and reports an
            ' unregistered receipt.
            If dt_data.Rows.Count > 0 Then
                With dgvBerhasil
                    .Rows.Add()
                    ' Right after Rows.Add, RowCount is the new row's 1-based position, so a third
                    ' row gets the number 3.
                    .Rows(.RowCount - 1).Cells(0).Value = .RowCount
                    .Rows(.RowCount - 1).Cells(1).Value = Trim(dt_data.Rows(0).Item("no_transaksi"))
                    .Rows(.RowCount - 1).Cells(2).Value = Trim(dt_data.Rows(0).Item("no_resi"))
                    .Rows(.RowCount - 1).Cells(3).Value = Format(CDate(dt_data.Rows(0).Item("tgl_transaksi")), "dd/MM/yyyy")
                    .Rows(.RowCount - 1).Cells(4).Value = Trim(dt_data.Rows(0).Item("nama_pengirim"))
                    .Rows(.RowCount - 1).Cells(5).Value = Trim(dt_data.Rows(0).Item("nama_penerima"))
                    .Rows(.RowCount - 1).Cells(6).Value = Trim(dt_data.Rows(0).Item("kontak_penerima"))
                    .Rows(.RowCount - 1).Cells(7).Value = Trim(dt_data.Rows(0).Item("jumlah"))
                    .Rows(.RowCount - 1).Cells(8).Value = FormatNumber(dt_data.Rows(0).Item("berat_kg"), 4, TriState.True, TriState.True, TriState.True)
                    .Rows(.RowCount - 1).Cells(9).Value = "0.00"

                    .Rows(.RowCount - 1).Selected = True
                    .CurrentCell = .Rows(.Rows.Count - 1).Cells(0)

                    HitungData()

                    txtNoResi.Text = ""
                    txtNoResi.Focus()
                End With
            Else
                MsgBox("No. Resi tidak terdaftar.", MsgBoxStyle.Critical, var_software_nama)
                txtNoResi.Text = ""
            End If
        End If
    End Sub
End Class
