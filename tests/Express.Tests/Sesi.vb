' The session the tests share: connected and logged in as the start does it (ActConfig.db beside
' the program, then the seeded administrator of db/schema.sql).
Public Class Sesi
    Public Sub New()
        Dim lib_login As New Login_class
        lib_login.set_connection()
        If Not lib_login.login("ADMIN", "admin") Then Throw New Exception("Login gagal: " & lib_login.ret_hasil)
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class Database_collection
    Implements ICollectionFixture(Of Sesi)
End Class

' What the tests share: the ids of a list, and a report printed with its data into a print folder of
' its own, given back as the printed text.
Friend Module Bersama
    Friend Function ids(ByVal tbl As DataTable) As String()
        Return tbl.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("id"))).ToArray()
    End Function

    ' Runs a step as on a machine with comma decimals (Indonesian settings).
    Friend Sub berkoma(ByVal langkah As Action)
        Dim budaya As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            langkah()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = budaya
        End Try
    End Sub

    Friend Function cetak(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal tbl As DataTable) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "express-print-" & Guid.NewGuid.ToString("N"))
        Environment.SetEnvironmentVariable("EXPRESS_PRINT_DIR", folder)
        Try
            rpt.SetDataSource(tbl)
            rpt.PrintToPrinter(1, False, 0, 0)
            Return IO.File.ReadAllText(IO.Directory.GetFiles(folder).Single())
        Finally
            Environment.SetEnvironmentVariable("EXPRESS_PRINT_DIR", Nothing)
            If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        End Try
    End Function
End Module
