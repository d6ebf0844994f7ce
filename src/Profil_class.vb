Imports System.Data.OleDb

''' <summary>
''' Reads and writes the company profile held in tb_sys_cpy through the shared remote database
''' library.
''' </summary>
Public Class Profil_class
    ''' <summary>
    ''' Result text of the most recent GetExecute call, overwritten by each method of this class.
    ''' </summary>
    Public ret_hasil As String
    Sub New()
        ret_hasil = ""
    End Sub

    ''' <summary>
    ''' Fills the caller's table with every row and column of tb_sys_cpy; the ByRef table is passed
    ''' on to GetExecute.
    ''' </summary>
    Public Sub get_profile(ByRef tbl_profile As DataTable)
        lib_data_remote.GetExecute("SELECT " _
                             & "    * " _
                             & "FROM " _
                             & "    tb_sys_cpy", ret_hasil, tbl_profile)
    End Sub

    ''' <summary>
    ''' Updates the company row matched by id; every text field is escaped with SqlText, while
    ''' tgl_pkp is converted by SetDateToSystem before being quoted.
    ''' </summary>
    Public Sub set_profile(ByVal id As String, ByVal nama As String, ByVal kontak As String, ByVal alamat As String, ByVal kota As String, _
                           ByVal provinsi As String, ByVal negara As String, ByVal kode_pos As String, ByVal telepon As String, ByVal fax As String, _
                           ByVal e_mail As String, ByVal website As String, ByVal npwp As String, ByVal nppkp As String, ByVal tgl_pkp As String)
        lib_data_remote.GetExecute("UPDATE tb_sys_cpy SET   " _
                             & "   nama = '" & SqlText(nama) & "', " _
                             & "  kontak = '" & SqlText(kontak) & "', " _
                             & "  alamat = '" & SqlText(alamat) & "', " _
                             & "  kota = '" & SqlText(kota) & "', " _
                             & "  provinsi = '" & SqlText(provinsi) & "', " _
                             & "  negara = '" & SqlText(negara) & "', " _
                             & "  kode_pos = '" & SqlText(kode_pos) & "', " _
                             & "  telepon = '" & SqlText(telepon) & "', " _
                             & "  fax = '" & SqlText(fax) & "', " _
                             & "  e_mail = '" & SqlText(e_mail) & "', " _
                             & "  website = '" & SqlText(website) & "', " _
                             & "  npwp = '" & SqlText(npwp) & "', " _
                             & "  nppkp = '" & SqlText(nppkp) & "', " _
                             & "  tgl_pkp = '" & lib_reform.SetDateToSystem(tgl_pkp) & "' " _
                             & "WHERE id = '" & SqlText(id) & "'", ret_hasil)
    End Sub

    Public Sub set_logo(ByVal Id As String, ByVal ArrayImage As Byte())
        lib_data_remote.GetExecute("UPDATE tb_sys_cpy SET     logo = @Picture WHERE     id = '" & SqlText(Id) & "'", ArrayImage, ret_hasil)
    End Sub
End Class
