' Stand-in for the maker's ActDatabase.SQLite, which can't be had here: it hands the SQL on to
' Mono.Data.Sqlite against the file named by Location. Same "SUKSES" contract as MySQL.
Imports Mono.Data.Sqlite

Namespace ActDatabase
    Public Class SQLite
        Public Property Location As String = ""

        Private Function Connect() As SqliteConnection
            Dim conn As New SqliteConnection("Data Source=" & Location & ";FailIfMissing=True")
            conn.Open()
            Return conn
        End Function

        Public Sub GetExecute(ByVal sql As String, ByRef ret_hasil As String)
            Try
                Using conn As SqliteConnection = Connect(), cmd As New SqliteCommand(sql, conn)
                    cmd.ExecuteNonQuery()
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        Public Sub GetExecute(ByVal sql As String, ByRef ret_hasil As String, ByRef tbl As DataTable)
            tbl = New DataTable()
            Try
                Using conn As SqliteConnection = Connect(), adapter As New SqliteDataAdapter(sql, conn)
                    adapter.Fill(tbl)
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        ' The values are bound in order to @p0, @p1, ...
        Private Function Command(ByVal sql As String, ByVal conn As SqliteConnection, ByVal values As Object()) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd
        End Function

        Public Sub GetExecute(ByVal sql As String, ByVal values As Object(), ByRef ret_hasil As String)
            Try
                Using conn As SqliteConnection = Connect(), cmd As SqliteCommand = Command(sql, conn, values)
                    cmd.ExecuteNonQuery()
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        Public Sub GetExecute(ByVal sql As String, ByVal values As Object(), ByRef ret_hasil As String, ByRef tbl As DataTable)
            tbl = New DataTable()
            Try
                Using conn As SqliteConnection = Connect(), adapter As New SqliteDataAdapter(Command(sql, conn, values))
                    adapter.Fill(tbl)
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub
    End Class
End Namespace
