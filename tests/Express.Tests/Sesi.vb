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
