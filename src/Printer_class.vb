''' <summary>
''' Reads and rewrites the printer and paper choice, kept in tb_sys_prn of the local store found at
''' var_path_config; each call points lib_data_local there first.
''' </summary>
Public Class Printer_class
    Public ret_hasil As String = ""

    ' The print setup is one row of tb_sys_prn in the local store.
    Public Sub get_print_setup(ByRef tbl_printer As DataTable)
        lib_data_local.Location = var_path_config
        lib_data_local.GetExecute("SELECT printer, paper FROM tb_sys_prn", ret_hasil, tbl_printer)
    End Sub

    Public Sub set_print_setup(ByVal printer As String, ByVal paper As String)
        lib_data_local.Location = var_path_config
        ' Clearing the table before the insert keeps it at one row, so readers take row 0 as the
        ' setup.
        lib_data_local.GetExecute("DELETE FROM tb_sys_prn", ret_hasil)
        lib_data_local.GetExecute("INSERT INTO tb_sys_prn (printer, paper) VALUES (@p0, @p1)", {printer, paper}, ret_hasil)
    End Sub
End Class
