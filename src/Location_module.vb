''' <summary>
''' ret_location caches all of tb_set_loc, loaded by get_location_all, and get_location_by_city
''' filters that cache by kota, ignoring case, into ret_location_filter, so the load must run first.
''' When no row matches, CopyToDataTable throws and the catch leaves the filter table cleared.
''' set_location inserts one escaped row but does not refresh the cache.
''' </summary>
Module Location_module
    Public ret_location As DataTable = New DataTable()
    Public ret_location_filter As DataTable = New DataTable()

    Public Sub get_location_all()
        Dim str_ret As String = ""
        lib_data_remote.GetExecute("SELECT * FROM tb_set_loc", str_ret, ret_location)
    End Sub

    Public Sub get_location_by_city(ByVal par_kota As String)
        Dim userQuery = From MyTable In ret_location Where UCase(MyTable.Field(Of String)("kota")) = UCase(par_kota)
        ret_location_filter.Rows.Clear()
        Try
            Dim myResults = userQuery.Select(Function(MyTableXX) MyTableXX)
            ret_location_filter = myResults.CopyToDataTable
        Catch ex As Exception

        End Try
    End Sub

    Public Sub set_location(ByVal par_kota As String, ByVal par_provinsi As String, ByVal par_negara As String)
        Dim str_ret As String = ""
        lib_data_remote.GetExecute("INSERT INTO tb_set_loc VALUES ( " _
                                   & "'" & SqlText(par_kota) & "', " _
                                   & "'" & SqlText(par_provinsi) & "', " _
                                   & "'" & SqlText(par_negara) & "')", str_ret)
    End Sub
End Module
