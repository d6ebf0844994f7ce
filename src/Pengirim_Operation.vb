''' <summary>
''' Builds SQL text for db_express.tb_exp_mst_snd and runs it through lib_data_remote.GetExecute,
''' passing each caller-supplied value through sql_text before quoting it. Pengirim_Operation_class
''' filters, numbers, inserts, updates and deletes rows, while PengirimLabel_Report_class fetches
''' one row joined with tb_sys_cpy.
''' </summary>
Friend Module Sql_text_module
    Function sql_text(ByVal value As String) As String
        ' Doubles backslashes and single quotes, so O'Neil\x becomes O''Neil\\x and stays inside
        ' one quoted literal.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Module

Public Class PengirimLabel_Report_class
    Public ret_hasil As String = ""

    Sub get_data(ByRef tbl_tujuan As DataTable, ByVal id As String)
        ' The CROSS JOIN pairs the chosen row with every tb_sys_cpy row, and the returned text is
        ' shown in a message box afterwards.
        lib_data_remote.GetExecute("SELECT    B.nama,    B.alamat,    B.telepon,    A.nama as kontak FROM    db_express.tb_exp_mst_snd A CROSS JOIN    tb_sys_cpy B WHERE    A.id = '" & sql_text(id) & "' ORDER BY    A.id", ret_hasil, tbl_tujuan)
        MsgBox(ret_hasil)
    End Sub
End Class

Public Class Pengirim_Operation_class
    Public ret_hasil As String = ""

    Sub get_data(ByRef tbl_pengirim As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)
        ' Wrapping the filter in % and then collapsing %% turns an empty filter into "%", which
        ' matches anything, while 12 becomes %12%.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")
        If active = "All" Then active = "%"
        lib_data_remote.GetExecute("SELECT    * FROM    db_express.tb_exp_mst_snd WHERE    id LIKE '" & sql_text(id) & "' AND    nama LIKE '" & sql_text(nama) & "' AND    active LIKE '" & sql_text(active) & "'", ret_hasil, tbl_pengirim)
    End Sub

    Function get_code() As String
        Dim tbl_tmp As New DataTable
        lib_data_remote.GetExecute("SELECT    A.id FROM    db_express.tb_exp_mst_snd A ORDER BY    A.id DESC LIMIT 1", ret_hasil, tbl_tmp)
        If tbl_tmp.Rows.Count > 0 Then
            Try
                ' Because & binds looser than +, an id of 041 gives 42, then "00042", and Right
                ' keeps "042". A non-numeric id throws and falls back to "001".
                get_code = Right("000" & CInt(tbl_tmp.Rows(0).Item(0)) + 1, 3)
            Catch ex As Exception
                get_code = "001"
            End Try
        Else
            get_code = "001"
        End If
    End Function

    Sub set_data(ByVal id As String, ByVal nama As String, ByVal active As String, ByVal operation As String)
        Select Case operation
            Case "Simpan"
                ' The values are inserted by column position: id, nama, active, then var_user_id
                ' and GetDateTime for both the creator and updater columns.
                lib_data_remote.GetExecute("INSERT INTO db_express.tb_exp_mst_snd VALUES ('" & sql_text(id) & "','" & sql_text(nama) & "','" & sql_text(active) & "','" & var_user_id & "','" & lib_setting.GetDateTime() & "','" & var_user_id & "','" & lib_setting.GetDateTime() & "')", ret_hasil)
            Case "Ubah"
                lib_data_remote.GetExecute("UPDATE db_express.tb_exp_mst_snd SET    nama = '" & sql_text(nama) & "',   active = '" & sql_text(active) & "',   update_by = '" & var_user_id & "',   update_at = '" & lib_setting.GetDateTime() & "' WHERE    id = '" & sql_text(id) & "'", ret_hasil)
            ' Any operation other than Simpan or Ubah deletes the row.
            Case Else
                lib_data_remote.GetExecute("DELETE FROM db_express.tb_exp_mst_snd WHERE    id = '" & sql_text(id) & "'", ret_hasil)
        End Select
    End Sub

End Class
