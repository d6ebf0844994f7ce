' Reads active rows of db_cures.tb_set_cur for a paged search list, a row count, a combo box and
' lookups by id or name. get_data and get_hitung_data build the same filter, so a caller can use
' the count to plan the pages that get_data fetches with LIMIT and OFFSET. Every query goes
' through lib_data_remote.GetExecute with the shared ret_hasil field and a local or
' caller-supplied DataTable.
Imports System.Data
Imports ActDatabase
Public Class MataUang_Browser_class
    Public ret_hasil As String = ""
    Public Sub get_data(ByRef tbl_currency As DataTable, ByVal id As String, ByVal nama As String, ByVal limit As Integer, ByVal offset As Integer, ByVal order_by As String)
        ' Only one column is filtered, chosen by order_by: "id" in any letter case filters id and
        ' opens nama to "%", and any other value filters nama instead, while rows stay ordered by
        ' id.
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If

        lib_data_remote.GetExecute( _
            "SELECT " & _
            "id, " & _
            "nama " & _
            "FROM db_cures.tb_set_cur " & _
            "WHERE " & _
            "id LIKE '" & escape_sql(id) & "' AND " & _
            "nama LIKE '" & escape_sql(nama) & "' AND " & _
            "active = 'Y' " & _
            "ORDER BY id " & _
            "LIMIT " & limit & " OFFSET " & offset & "", _
            ret_hasil, _
            tbl_currency _
        )

    End Sub

    ''' <summary>
    ''' Counts with the same filter as get_data but without LIMIT and OFFSET; if the two filters
    ''' drift apart, page counts no longer match the rows fetched.
    ''' </summary>
    Public Function get_hitung_data(ByVal id As String, ByVal nama As String, ByVal order_by As String) As Integer
        Dim tblTemp As DataTable = New DataTable
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If

        lib_data_remote.GetExecute( _
            "SELECT " & _
            "COUNT(id) AS total_data " & _
            "FROM db_cures.tb_set_cur " & _
            "WHERE " & _
            "id LIKE '" & escape_sql(id) & "' AND " & _
            "nama LIKE '" & escape_sql(nama) & "' AND " & _
            "active = 'Y'", _
            ret_hasil, _
            tblTemp _
        )

        ' An empty result gives 0; otherwise the total_data cell is returned as the Integer
        ' result.
        If tblTemp.Rows.Count = 0 Then Return 0
        Return tblTemp.Rows(0).Item("total_data")
    End Function

    ''' <summary>
    ''' Clears the combo, adds nilai_pertama first when it is not empty, then adds the trimmed
    ''' active names in alphabetical order.
    ''' </summary>
    Public Sub set_combo(ByRef combo As ComboBox, ByVal nilai_pertama As String, ByVal nilai_default As String)
        Dim tbl_currency As DataTable = New DataTable

        lib_data_remote.GetExecute( _
            "SELECT " & _
            "nama " & _
            "FROM db_cures.tb_set_cur " & _
            "WHERE " & _
            "active = 'Y' " & _
            "ORDER BY nama", _
            ret_hasil, _
            tbl_currency _
        )

        combo.Items.Clear()
        If nilai_pertama <> "" Then
            combo.Items.Add(nilai_pertama)
        End If

        If tbl_currency.Rows.Count > 0 Then
            For baris = 0 To tbl_currency.Rows.Count - 1
                combo.Items.Add(Trim(tbl_currency.Rows(baris).Item(0)))
            Next
        End If

        ' With no default and an empty list, setting SelectedIndex to 0 throws, and the Catch
        ' leaves the combo blank instead of failing.
        Try
            If nilai_default <> "" Then
                combo.Text = nilai_default
            Else
                combo.SelectedIndex = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the trimmed name of the first row whose id matches exactly, or "" if none does;
    ''' unlike the list queries, this lookup also matches inactive rows.
    ''' </summary>
    Function get_nama(ByVal id_currency As String) As String
        Dim tbl_currency As DataTable = New DataTable

        lib_data_remote.GetExecute( _
            "SELECT " & _
            "nama " & _
            "FROM db_cures.tb_set_cur " & _
            "WHERE " & _
            "id = '" & escape_sql(id_currency) & "'", _
            ret_hasil, _
            tbl_currency _
        )

        If tbl_currency.Rows.Count > 0 Then
            Return Trim(tbl_currency.Rows(0).Item("nama"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Looks up by exact name; if several rows share a name, the first row returned is used, and no
    ''' ORDER BY fixes which one that is.
    ''' </summary>
    Function get_id(ByVal nama_currency As String) As String
        Dim tbl_currency As DataTable = New DataTable

        lib_data_remote.GetExecute( _
            "SELECT " & _
            "id " & _
            "FROM db_cures.tb_set_cur " & _
            "WHERE " & _
            "nama = '" & escape_sql(nama_currency) & "'", _
            ret_hasil, _
            tbl_currency _
        )

        If tbl_currency.Rows.Count > 0 Then
            Return Trim(tbl_currency.Rows(0).Item("id"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Doubles backslashes first, then quotes, so "it's" becomes "it''s" and "a\b" becomes "a\\b"
    ''' inside the quoted literal.
    ''' </summary>
    Private Function escape_sql(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function
End Class
