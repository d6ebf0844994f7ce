''' <summary>
''' Provides the user lookups for a browse screen, all read from tb_sys_usr through
''' lib_data_remote.GetExecute. get_data fetches one page of active users, and get_hitung_Data
''' counts the rows matching the same filter so the caller can size the paging. get_combo fills a
''' ComboBox with active user names, and the last two functions convert between a user's id and
''' name. Every query embeds its values through sql_escape and hands the shared ret_hasil field to
''' GetExecute.
''' </summary>
Public Class Pengguna_Browser_class
    ''' <summary>
    ''' Passed as the second argument of every GetExecute call, so it is shared by all methods and
    ''' holds whatever the latest query left in it.
    ''' </summary>
    Public ret_hasil As String = ""

    ''' <summary>
    ''' Doubles backslashes and then single quotes, so a value can sit inside a quoted SQL literal;
    ''' for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function sql_escape(ByVal nilai As String) As String
        Return Replace(Replace(nilai, "\", "\\"), "'", "''")
    End Function

    Public Sub get_data(ByRef tbl_pengguna As DataTable, ByVal id As String, ByVal nama As String, ByVal id_group As String, ByVal limit As Integer, ByVal offset As Integer, ByVal order_by As String)

        ' Only one text filter is active at a time. With order_by "id", id "ab" becomes "%ab%" and
        ' nama matches anything. An empty id gives "%%", which the Replace collapses to "%".
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If

        ' id_group is matched by prefix only, so an empty group matches every group.
        id_group = id_group & "%"


        ' Rows are always sorted by id, whatever order_by says; order_by only chooses which column
        ' is filtered.
        lib_data_remote.GetExecute("SELECT " & _
                "   id, " & _
                "   nama " & _
                "FROM " & _
                "   tb_sys_usr " & _
                "WHERE " & _
                "   id LIKE '" & sql_escape(id) & "' AND " & _
                "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                "   id_group LIKE '" & sql_escape(id_group) & "' AND " & _
                "   active = 'Y' ORDER BY id LIMIT " & limit & " OFFSET " & offset & "", ret_hasil, tbl_pengguna)

    End Sub

    Public Function get_hitung_Data(ByVal id As String, _
                ByVal nama As String, _
                ByVal id_group As String, _
                ByVal order_by As String) As Integer

        ' Builds the same patterns as get_data, so the count covers exactly the rows that get_data
        ' pages through.
        If order_by.ToLower = "id" Then
            id = Replace("%" & id & "%", "%%", "%")
            nama = "%"
        Else
            id = "%"
            nama = Replace("%" & nama & "%", "%%", "%")
        End If

        id_group = id_group & "%"

        Dim tbl_jumlah_data As New DataTable
        lib_data_remote.GetExecute("SELECT " & _
                    "   COUNT(id) AS total_data " & _
                    "FROM " & _
                    "   tb_sys_usr " & _
                    "WHERE " & _
                    "   id LIKE '" & sql_escape(id) & "' AND " & _
                    "   nama LIKE '" & sql_escape(nama) & "' AND " & _
                    "   id_group LIKE '" & sql_escape(id_group) & "' AND " & _
                    "   active = 'Y'", ret_hasil, tbl_jumlah_data)

        ' Returns 0 when the query produced no row.
        If tbl_jumlah_data.Rows.Count = 0 Then Return 0
        Return CInt(tbl_jumlah_data.Rows(0)("total_data"))
    End Function

    Public Sub get_combo(ByRef combo As ComboBox, ByVal id_group As String, ByVal nilai_pertama As String, ByVal nilai_default As String)

        ' Unlike the other methods, the group here is a contains match, not a prefix match.
        id_group = Replace("%" & id_group & "%", "%%", "%")
        Dim tbl_pengguna_group As New DataTable

        lib_data_remote.GetExecute("SELECT " & _
                   "   nama " & _
                   "FROM " & _
                   "   tb_sys_usr " & _
                   "WHERE " & _
                   "   id_group LIKE '" & sql_escape(id_group) & "' AND " & _
                   "   active = 'Y' " & _
                   "ORDER BY " & _
                   "   nama", ret_hasil, tbl_pengguna_group)


        combo.Items.Clear()
        If nilai_pertama <> "" Then combo.Items.Add(nilai_pertama)
        If tbl_pengguna_group.Rows.Count > 0 Then
            For i As Integer = 0 To tbl_pengguna_group.Rows.Count - 1
                combo.Items.Add(Trim(CStr(tbl_pengguna_group.Rows(i)(0))))
            Next
        End If

        Try
            ' When the list is empty and no default is given, SelectedIndex = 0 throws, and the
            ' empty Catch leaves the combo unselected.
            If nilai_default <> "" Then combo.Text = nilai_default Else combo.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Exact id match without the active filter; returns the trimmed name of the first row, or ""
    ''' when none is found.
    ''' </summary>
    Public Function get_nama_pengguna(ByVal id_pengguna As String) As String
        Dim tbl_pengguna As New DataTable
        lib_data_remote.GetExecute("SELECT " & _
                    "   nama " & _
                    "FROM " & _
                    "   tb_sys_usr " & _
                    "WHERE " & _
                    "   id = '" & sql_escape(id_pengguna) & "'", ret_hasil, tbl_pengguna)

        If tbl_pengguna.Rows.Count > 0 Then
            Return Trim(CStr(tbl_pengguna.Rows(0)("nama")))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Reverse of get_nama_pengguna by exact name; if several users share the name, the first row's
    ''' id is returned.
    ''' </summary>
    Public Function get_id_pengguna(ByVal nama_pengguna As String) As String
        Dim tbl_pengguna As New DataTable
        lib_data_remote.GetExecute("SELECT " & _
                    "   id " & _
                    "FROM " & _
                    "   tb_sys_usr " & _
                    "WHERE " & _
                    "   nama = '" & sql_escape(nama_pengguna) & "'", ret_hasil, tbl_pengguna)

        If tbl_pengguna.Rows.Count > 0 Then
            Return Trim(CStr(tbl_pengguna.Rows(0)("id")))
        Else
            Return ""
        End If
    End Function


End Class
