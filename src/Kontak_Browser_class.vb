Imports System.Data.OleDb
Imports ActDatabase

Public Class Kontak_Browser_class
    ''' <summary>
    ''' Every query in this class passes this same field to GetExecute along with its target table.
    ''' </summary>
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Makes a value safe to place inside a single-quoted SQL literal by doubling backslashes and
    ''' single quotes, so O'Brien becomes O''Brien. The % and _ characters are left alone, so any
    ''' the user types still act as LIKE wildcards.
    ''' </summary>
    Private Function aman_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The order_by argument chooses which one of the five search fields filters the rows. The
    ''' other four become "%", and the rows are always ordered by A.id. The comparison ignores case,
    ''' and any value not listed, telepon included, filters on telepon. Matching rows are loaded
    ''' into the caller's tbl_tujuan.
    ''' </summary>
    Public Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String, ByVal nama As String, ByVal alamat As String, ByVal kontak As String, ByVal telepon As String, _
                                        ByVal area As String, ByVal nama_pengirim As String, ByVal limit As Integer, ByVal offset As Integer, ByVal order_by As String)
        '=====================================
        'ambil data
        '=====================================
        '...standarisasi data
        If order_by.ToLower = "id" Then
            ' The search text is wrapped in % for a contains match, and a doubled % is collapsed.
            ' An empty id gives "%%", which becomes "%" and matches everything. Input "12%" gives
            ' "%12%%", which becomes "%12%".
            id = Replace("%" + id + "%", "%%", "%")
            nama = "%"
            alamat = "%"
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "nama" Then
            id = "%"
            nama = Replace("%" + nama + "%", "%%", "%")
            alamat = "%"
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "alamat" Then
            id = "%"
            nama = "%"
            alamat = Replace("%" + alamat + "%", "%%", "%")
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "kontak" Then
            id = "%"
            nama = "%"
            alamat = "%"
            kontak = Replace("%" + kontak + "%", "%%", "%")
            telepon = "%"
        Else
            id = "%"
            nama = "%"
            alamat = "%"
            kontak = "%"
            telepon = Replace("%" + telepon + "%", "%%", "%")
        End If
        ' "Seluruh" is removed, so it becomes "%" and matches every area. Any other value is a
        ' prefix match, e.g. "Jakarta" becomes "Jakarta%".
        area = Replace(area, "Seluruh", "") + "%"
        ' The sender name gets the same rule as area and is prefix-matched against B.nama.
        ' "Seluruh" is removed wherever it appears, so "Seluruh Jawa" would become " Jawa%".
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") + "%"
        ' Because of the inner join, a destination whose id_pengirim has no matching sender row is
        ' left out. The area value is compared against A.tipe_layanan.
        With lib_data_remote
            ' limit and offset are Integers, so they are written unquoted. For example, limit 20
            ' with offset 40 returns rows 41 to 60. Only active destinations are listed.
            .GetExecute("SELECT " + _
            "   A.id," + _
            "   A.nama," + _
            "   A.alamat," + _
            "   A.kontak," + _
            "   A.telepon " + _
            "FROM " + _
            "   db_express.tb_exp_mst_des A INNER JOIN " + _
            "   db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id " + _
            "WHERE " + _
            "   A.id LIKE '" + aman_sql(id) + "' AND " + _
            "   A.nama LIKE '" + aman_sql(nama) + "' AND " + _
            "   A.alamat LIKE '" + aman_sql(alamat) + "' AND " + _
            "   A.kontak LIKE '" + aman_sql(kontak) + "' AND " + _
            "   A.telepon LIKE '" + aman_sql(telepon) + "' AND " + _
            "   B.nama LIKE '" + aman_sql(nama_pengirim) + "' AND " + _
            "   A.tipe_layanan LIKE '" + aman_sql(area) + "' AND " + _
            "   A.active = 'Y' " + _
            "ORDER BY " + _
            "   A.id " + _
            "LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_tujuan)
        End With
    End Sub

    ''' <summary>
    ''' The filter rules here must stay identical to get_data. Otherwise the total no longer matches
    ''' the rows that get_data pages through.
    ''' </summary>
    Public Function get_hitung_data(ByVal id As String, ByVal nama As String, ByVal alamat As String, ByVal kontak As String, ByVal telepon As String, _
                                        ByVal area As String, ByVal nama_pengirim As String, ByVal order_by As String) As Integer
        ' Holds the one-row COUNT result. It stays local, unlike get_data, which fills the
        ' caller's table.
        Dim tbl As DataTable = New DataTable()

        '...standarisasi data
        If order_by.ToLower = "id" Then
            ' This is the same single-field filter as get_data, where an empty search text
            ' collapses to "%".
            id = Replace("%" + id + "%", "%%", "%")
            nama = "%"
            alamat = "%"
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "nama" Then
            id = "%"
            nama = Replace("%" + nama + "%", "%%", "%")
            alamat = "%"
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "alamat" Then
            id = "%"
            nama = "%"
            alamat = Replace("%" + alamat + "%", "%%", "%")
            kontak = "%"
            telepon = "%"
        ElseIf order_by.ToLower = "kontak" Then
            id = "%"
            nama = "%"
            alamat = "%"
            kontak = Replace("%" + kontak + "%", "%%", "%")
            telepon = "%"
        Else
            id = "%"
            nama = "%"
            alamat = "%"
            kontak = "%"
            telepon = Replace("%" + telepon + "%", "%%", "%")
        End If
        area = Replace(area, "Seluruh", "") + "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") + "%"
        ' The WHERE clause repeats get_data's but has no ORDER BY or LIMIT, so the result covers
        ' every page. For example, a total of 45 with limit 20 means offsets 0, 20 and 40 cover
        ' all the rows.
        With lib_data_remote
            .GetExecute("SELECT " + _
            "   COUNT(A.id) AS total_data " + _
            "FROM " + _
            "   db_express.tb_exp_mst_des A INNER JOIN " + _
            "   db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id " + _
            "WHERE " + _
            "   A.id LIKE '" + aman_sql(id) + "' AND " + _
            "   A.nama LIKE '" + aman_sql(nama) + "' AND " + _
            "   A.alamat LIKE '" + aman_sql(alamat) + "' AND " + _
            "   A.kontak LIKE '" + aman_sql(kontak) + "' AND " + _
            "   A.telepon LIKE '" + aman_sql(telepon) + "' AND " + _
            "   B.nama LIKE '" + aman_sql(nama_pengirim) + "' AND " + _
            "   A.tipe_layanan LIKE '" + aman_sql(area) + "' AND " + _
            "   A.active = 'Y' ", ret_hasil, tbl)
            ' COUNT always yields exactly one row when the query runs, so Rows(0) exists.
            If tbl.Rows.Count = 0 Then Return 0
            ' Assigning the converted count to the function name makes it the return value when
            ' the function ends.
            get_hitung_data = CInt(tbl.Rows(0)("total_data"))
        End With
    End Function


    ''' <summary>
    ''' nilai_pertama, when not empty, is added as the first item, ahead of the destination names.
    ''' </summary>
    Public Sub set_combo(ByRef combo As ComboBox, ByVal area As String, ByVal nama_pengirim As String, ByVal nilai_pertama As String, ByVal nilai_default As String)
        ' Only the sender and area filters apply here, with no limit. The combo therefore receives
        ' every matching active destination name, sorted by name.
        Dim tbl As DataTable = New DataTable()
        area = Replace(area, "Seluruh", "") + "%"
        nama_pengirim = Replace(nama_pengirim, "Seluruh", "") + "%"
        With lib_data_remote
            .GetExecute("SELECT " + _
                        "   A.nama " + _
                        "FROM " + _
                        "   db_express.tb_exp_mst_des A INNER JOIN " + _
                        "   db_express.tb_exp_mst_snd B ON A.id_pengirim = B.id " + _
                        "WHERE " + _
                        "   B.nama LIKE '" + aman_sql(nama_pengirim) + "' AND " + _
                        "   A.tipe_layanan LIKE '" + aman_sql(area) + "' AND " + _
                        "   A.active = 'Y' " + _
                        "ORDER BY " + _
                        "   A.nama", ret_hasil, tbl)
            ' Clearing first means that calling this again replaces the list rather than appending
            ' to it.
            combo.Items.Clear()
            If nilai_pertama <> "" Then
                ' When this item is present, it sits at index 0, so the fallback SelectedIndex = 0
                ' selects it instead of the first name.
                combo.Items.Add(nilai_pertama)
            End If
            If tbl.Rows.Count > 0 Then
                For i As Integer = 0 To tbl.Rows.Count - 1 Step 1
                    ' Names are trimmed before display, so padded values appear without
                    ' surrounding spaces.
                    combo.Items.Add(Trim(CStr(tbl.Rows(i)(0))))
                Next
            End If
            ' SelectedIndex = 0 throws on an empty list. The empty Catch leaves the combo without
            ' a selection in that case.
            Try
                If nilai_default <> "" Then
                    ' The default is applied as text rather than looked up by index.
                    combo.Text = nilai_default
                Else
                    combo.SelectedIndex = 0
                End If
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns "" when no destination has this id.
    ''' </summary>
    Public Function get_nama_tujuan(ByVal id_tujuan As String) As String
        '=====================================
        'ambil data
        '=====================================
        Dim tbl As DataTable = New DataTable()
        ' This lookup is an exact match on id and, unlike get_data, does not filter on active. A
        ' deactivated destination still resolves to its name here.
        lib_data_remote.GetExecute("SELECT " + _
        "   nama " + _
        "FROM " + _
        "   db_express.tb_exp_mst_des " + _
        "WHERE " + _
        "   id = '" + aman_sql(id_tujuan) + "'", ret_hasil, tbl)
        If tbl.Rows.Count > 0 Then
            ' The name is trimmed, the same way set_combo trims the names it lists.
            Return Trim(CStr(tbl.Rows(0)("nama")))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns "" when no destination has this name. If several share the name, the id of the first
    ''' returned row is used.
    ''' </summary>
    Public Function get_id_tujuan(ByVal nama_tujuan As String) As String
        '=====================================
        'ambil data
        '=====================================
        Dim tbl As DataTable = New DataTable()
        ' This is the reverse of get_nama_tujuan. It takes an exact match on nama and applies no
        ' active filter, so an inactive destination with the same name can also be returned.
        lib_data_remote.GetExecute("SELECT " + _
        "   id " + _
        "FROM " + _
        "   db_express.tb_exp_mst_des " + _
        "WHERE " + _
        "   nama = '" + aman_sql(nama_tujuan) + "'", ret_hasil, tbl)
        If tbl.Rows.Count > 0 Then
            ' The id is trimmed before it is returned, matching how get_nama_tujuan trims names.
            Return Trim(CStr(tbl.Rows(0)("id")))
        Else
            Return ""
        End If
    End Function
End Class
