Imports System

Public Class KonfirmasiTagihan_class
    Public ret_hasil As String = ""

    Sub get_data(ByRef tbl_ekspedisi As DataTable, ByVal no_resi As String)
        ' B supplies no columns but still drops shipments without a matching expedition row. An
        ' exact comparison is used with backslashes and quotes escaped, so no_resi matches only
        ' rows with that exact receipt number.
        Dim sql As String = "SELECT " &
                "    A.*, " &
                "    C.nama as nama_pengirim, " &
                "    D.nama as nama_penerima, " &
                "    D.kontak as kontak_penerima " &
                "FROM " &
                "    db_express.tb_exp_trs_eks A " &
                "INNER JOIN " &
                "    db_express.tb_exp_mst_eks B ON A.id_ekspedisi = B.id " &
                "INNER JOIN " &
                "    db_express.tb_exp_mst_snd C ON A.id_pengirim = C.id " &
                "INNER JOIN " &
                "    db_express.tb_exp_mst_des D ON A.id_penerima = D.id " &
                "WHERE " &
                "    A.no_resi = '" & Replace(Replace(no_resi, "\", "\\"), "'", "''") & "'"
        ' Rows go into tbl_ekspedisi; none when nothing matches.
        lib_data_remote.GetExecute(sql, ret_hasil, tbl_ekspedisi)
    End Sub

End Class
