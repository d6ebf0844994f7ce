' Stand-in for the maker's ActDatabase.MySQL, which can't be had here: it hands the SQL on to
' MySqlConnector. ret_hasil is "SUKSES" on success, otherwise the error text; it never throws.
Imports MySqlConnector

Namespace ActDatabase
    Public Class MySQL
        ' Set by the start from var_database_server, _database, _user_id and _password.
        Public Property Server As String = ""
        Public Property Database As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""

        Private Function Connect() As MySqlConnection
            Dim builder As New MySqlConnectionStringBuilder()
            builder.Server = Server
            builder.Database = Database
            builder.UserID = UserID
            builder.Password = Password
            builder.ConvertZeroDateTime = True
            builder.CharacterSet = "utf8mb4"
            Dim conn As New MySqlConnection(builder.ConnectionString)
            conn.Open()
            Return conn
        End Function

        Public Sub GetExecute(ByVal sql As String, ByRef ret_hasil As String)
            Try
                Using conn As MySqlConnection = Connect(), cmd As New MySqlCommand(sql, conn)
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
                Using conn As MySqlConnection = Connect(), adapter As New MySqlDataAdapter(sql, conn)
                    adapter.Fill(tbl)
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        ' Binds the image to @Picture.
        Public Sub GetExecute(ByVal sql As String, ByVal data As Byte(), ByRef ret_hasil As String)
            Try
                Using conn As MySqlConnection = Connect(), cmd As New MySqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@Picture", data)
                    cmd.ExecuteNonQuery()
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        ' The values are bound in order to @p0, @p1, ...
        Private Function Command(ByVal sql As String, ByVal conn As MySqlConnection, ByVal values As Object()) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd
        End Function

        Public Sub GetExecute(ByVal sql As String, ByVal values As Object(), ByRef ret_hasil As String)
            Try
                Using conn As MySqlConnection = Connect(), cmd As MySqlCommand = Command(sql, conn, values)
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
                Using conn As MySqlConnection = Connect(), adapter As New MySqlDataAdapter(Command(sql, conn, values))
                    adapter.Fill(tbl)
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub
    End Class
End Namespace
