Imports ActControl
Imports ActDatabase

Public Class MataUang_Operation_class

    Public ret_hasil As String = ""

    ''' <summary>
    ''' Doubles every backslash and single quote so the value can sit inside the quoted SQL literals
    ''' built below; Nothing is returned unchanged.
    ''' </summary>
    Private Function sql_escape(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub get_data(ByRef tbl_currency As DataTable, ByVal id As String, ByVal nama As String, ByVal active As String)

        ' Wraps the text in % wildcards, then collapses doubled %; for example "AB" becomes
        ' "%AB%", while an empty id becomes "%%" and then "%", so it matches every row.
        id = Replace("%" & id & "%", "%%", "%")
        nama = Replace("%" & nama & "%", "%%", "%")

        ' "All" becomes a lone wildcard that matches any active value; any other value gets no
        ' wildcards added.
        If active = "All" Then
            active = "%"
        End If

        ' Matching rows go into tbl_currency, and ret_hasil is passed as the second argument, as
        ' in every call in this class.
        lib_data_remote.GetExecute( _
            "SELECT " & _
            "   * " & _
            "FROM " & _
            "   db_cures.tb_set_cur " & _
            "WHERE " & _
            "   id LIKE '" & sql_escape(id) & "' AND " & _
            "   nama LIKE '" & sql_escape(nama) & "' AND " & _
            "   active LIKE '" & sql_escape(active) & "'", _
            ret_hasil, tbl_currency)

    End Sub

    Public Sub set_data(ByVal id As String, ByVal nama As String, ByVal kurs_bank As Double, ByVal kurs_pajak As Double, ByVal active As String, ByVal operation As String)

        Select Case operation

            Case "Simpan"

                ' The INSERT has no column list, so values must follow the table's column order:
                ' id, nama, both rates, active, then user id and timestamp twice. Invariant
                ' culture keeps a rate such as 15250.5 as "15250.5", not "15250,5".
                lib_data_remote.GetExecute( _
                    "INSERT INTO db_cures.tb_set_cur VALUES (" & _
                        "'" & sql_escape(id) & "','" & _
                        sql_escape(nama) & "'," & _
                        kurs_bank.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _
                        kurs_pajak.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & _
                        sql_escape(active) & "','" & _
                        sql_escape(CStr(var_user_id)) & "','" & _
                        lib_setting.GetDateTime & "','" & _
                        sql_escape(CStr(var_user_id)) & "','" & _
                        lib_setting.GetDateTime & "'" & _
                    ")", ret_hasil)

            Case "Ubah"

                ' Only the descriptive fields plus update_by and update_at change; id and the
                ' creation fields stay as stored.
                lib_data_remote.GetExecute( _
                    "UPDATE db_cures.tb_set_cur SET " & _
                    "   nama = '" & sql_escape(nama) & "'," & _
                    "   kurs_bank = " & kurs_bank.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _
                    "   kurs_pajak = " & kurs_pajak.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _
                    "   active = '" & sql_escape(active) & "'," & _
                    "   update_by = '" & sql_escape(CStr(var_user_id)) & "'," & _
                    "   update_at = '" & lib_setting.GetDateTime & "' " & _
                    "WHERE " & _
                    "   id = '" & sql_escape(id) & "'", ret_hasil)

            ' Any operation other than "Simpan" or "Ubah" deletes the row with this id.
            Case Else
                lib_data_remote.GetExecute( _
                    "DELETE FROM db_cures.tb_set_cur WHERE " & _
                    "   id = '" & sql_escape(id) & "'", _
                    ret_hasil)

        End Select

    End Sub

End Class
