Imports System.Data.OleDb

Module Main_module
    Public var_software_id As String
    Public var_software_nama As String
    Public var_software_versi As String
    Public var_software_copyright As String

    ''' <summary>
    ''' Helper library instances shared by the whole program; lib_data_remote runs the database
    ''' statements in these files.
    ''' </summary>
    Public lib_reform As ActSystem.Reform
    Public lib_security As ActSystem.Security
    Public lib_setting As ActSystem.Setting
    Public lib_spelling As ActSystem.Spelling
    Public lib_zipper As ActSystem.Zipper

    Public lib_data_remote As ActDatabase.MySQL
    Public lib_data_local As ActDatabase.SQLite

    Public var_path As String
    Public var_path_config As String
    Public var_path_help As String
    Public var_path_logo As String
    Public var_database_server As String
    Public var_database_database As String
    Public var_database_user_id As String
    Public var_database_password As String
    Public var_user_id As String
    Public var_user_nama
    Public var_user_group_id As String
    Public var_user_group_nama As String
    Public var_company_id As String
    Public var_company_nama As String
    Public var_company_address As String
    Public var_company_kota As String
    Public var_company_provinsi As String
    Public var_company_negara As String
    Public var_company_kode_pos As String
    Public var_company_telepon As String
    Public var_company_fax As String
    Public var_company_e_mail As String
    Public var_company_website As String
    Public var_origin_code As String
    Public var_printer As String
    Public var_printer_paper As String

    ''' <summary>
    ''' Module constructor runs once, before the first use of any module member: it fills the
    ''' product fields from assembly info, creates the shared helper libraries and derives the
    ''' config, help and logo paths by appending file names to var_path.
    ''' </summary>
    Sub New()
        var_software_id = "EXP"
        var_software_nama = My.Application.Info.Title
        var_software_versi = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        var_software_copyright = My.Application.Info.Copyright
        lib_reform = New ActSystem.Reform()
        lib_security = New ActSystem.Security()
        lib_setting = New ActSystem.Setting()
        lib_spelling = New ActSystem.Spelling()
        lib_zipper = New ActSystem.Zipper()
        lib_data_remote = New ActDatabase.MySQL()
        lib_data_local = New ActDatabase.SQLite()
        var_path = lib_reform.SetLocation(lib_setting.GetLocalPath(My.Application.Info.DirectoryPath, var_software_nama))
        var_path_config = var_path & "ActConfig.db"
        var_path_help = var_path & "ActHelp.chm"
        var_path_logo = var_path & "ActCompany.png"
        ' Connection, user, company and printer settings start empty, so code reading them before
        ' assignment sees empty strings rather than Nothing.
        var_database_server = ""
        var_database_database = ""
        var_database_user_id = ""
        var_database_password = ""
        var_user_id = ""
        var_user_nama = ""
        var_user_group_id = ""
        var_user_group_nama = ""
        var_company_id = ""
        var_company_nama = ""
        var_company_address = ""
        var_company_kota = ""
        var_company_provinsi = ""
        var_company_negara = ""
        var_company_kode_pos = ""
        var_company_telepon = ""
        var_company_fax = ""
        var_company_e_mail = ""
        var_company_website = ""
        var_origin_code = ""
        var_printer = ""
        var_printer_paper = ""
    End Sub

    ''' <summary>
    ''' Takes the time from the database server's clock; if the query yields no row, the local
    ''' machine time is used instead.
    ''' </summary>
    Public Function NowDate() As DateTime
        Dim tbl_tanggal As DataTable = New DataTable()
        Dim str_ret As String = ""
        lib_data_remote.GetExecute("SELECT NOW() as tanggal", str_ret, tbl_tanggal)
        If tbl_tanggal.Rows.Count > 0 Then
            ' The first column of the first row is returned as Object and converted to DateTime on
            ' return.
            Return tbl_tanggal.Rows(0).Item(0)
        Else
            Return Now()
        End If
    End Function

    ''' <summary>
    ''' Keeps only the rows whose column equals value as the database compares it (case and
    ''' trailing spaces aside), for lookups whose LIKE also matches longer codes and names.
    ''' </summary>
    Public Sub KeepExact(ByVal tbl As DataTable, ByVal column As String, ByVal value As String)
        ' Walks backwards so RemoveAt does not shift rows not yet checked; e.g. rows A1 and A10
        ' with value "a1 " leave only A1.
        For i As Integer = tbl.Rows.Count - 1 To 0 Step -1
            If Not String.Equals(RTrim(tbl.Rows(i).Item(column).ToString), RTrim(value), StringComparison.OrdinalIgnoreCase) Then tbl.Rows.RemoveAt(i)
        Next
    End Sub

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling backslashes and single quotes, e.g.
    ''' O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Public Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Module
