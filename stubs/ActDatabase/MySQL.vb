' Stand-in for the maker's ActDatabase.MySQL, which can't be had here: it hands the SQL on to
' MySqlConnector (see Provider.vb).
Imports MySqlConnector

Namespace ActDatabase
    Public Class MySQL
        Inherits Provider

        ' Set by the start from var_database_server, _database, _user_id and _password.
        Public Property Server As String = ""
        Public Property Database As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""

        Public Sub New()
            MyBase.New(MySqlConnectorFactory.Instance)
        End Sub

        Protected Overrides Function ConnectionString() As String
            Dim builder As New MySqlConnectionStringBuilder()
            builder.Server = Server
            builder.Database = Database
            builder.UserID = UserID
            builder.Password = Password
            builder.ConvertZeroDateTime = True
            builder.CharacterSet = "utf8mb4"
            Return builder.ConnectionString
        End Function

        ' Binds the image to @Picture.
        Public Overloads Sub GetExecute(ByVal sql As String, ByVal data As Byte(), ByRef ret_hasil As String)
            Execute(sql, {"@Picture"}, New Object() {data}, ret_hasil, Nothing)
        End Sub
    End Class
End Namespace
