' Stand-in for the maker's ActDatabase.SQLite, which can't be had here: it hands the SQL on to
' Mono.Data.Sqlite against the file named by Location (see Provider.vb).
Imports Mono.Data.Sqlite

Namespace ActDatabase
    Public Class SQLite
        Inherits Provider

        Public Property Location As String = ""

        Public Sub New()
            MyBase.New(SqliteFactory.Instance)
        End Sub

        Protected Overrides Function ConnectionString() As String
            Return "Data Source=" & Location & ";FailIfMissing=True"
        End Function
    End Class
End Namespace
