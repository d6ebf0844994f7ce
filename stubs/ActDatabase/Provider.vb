' Shared part of the stand-ins MySQL and SQLite for the maker's ActDatabase, which can't be had
' here: runs the SQL unchanged through an ADO.NET provider. ret_hasil is written on every call:
' "SUKSES" on success, otherwise the error text; it never throws. A query replaces the caller's
' DataTable with a new one.
Imports System.Data.Common

Namespace ActDatabase
    Public MustInherit Class Provider
        Private ReadOnly factory As DbProviderFactory

        Protected Sub New(ByVal factory As DbProviderFactory)
            Me.factory = factory
        End Sub

        Protected MustOverride Function ConnectionString() As String

        ' Binds values(i) to names(i); fills tbl when one is given, else runs a non-query.
        Protected Sub Execute(ByVal sql As String, ByVal names As String(), ByVal values As Object(), ByRef ret_hasil As String, ByVal tbl As DataTable)
            Try
                Using conn As DbConnection = factory.CreateConnection()
                    conn.ConnectionString = ConnectionString()
                    conn.Open()
                    Using cmd As DbCommand = conn.CreateCommand()
                        cmd.CommandText = sql
                        For i As Integer = 0 To names.Length - 1
                            Dim parameter As DbParameter = cmd.CreateParameter()
                            parameter.ParameterName = names(i)
                            parameter.Value = If(values(i), DBNull.Value)
                            cmd.Parameters.Add(parameter)
                        Next
                        If tbl Is Nothing Then
                            cmd.ExecuteNonQuery()
                        Else
                            Using adapter As DbDataAdapter = factory.CreateDataAdapter()
                                adapter.SelectCommand = cmd
                                adapter.Fill(tbl)
                            End Using
                        End If
                    End Using
                End Using
                ret_hasil = "SUKSES"
            Catch ex As Exception
                ret_hasil = ex.Message
            End Try
        End Sub

        Public Sub GetExecute(ByVal sql As String, ByRef ret_hasil As String)
            GetExecute(sql, New Object() {}, ret_hasil)
        End Sub

        Public Sub GetExecute(ByVal sql As String, ByRef ret_hasil As String, ByRef tbl As DataTable)
            GetExecute(sql, New Object() {}, ret_hasil, tbl)
        End Sub

        ' The values are bound in order to @p0, @p1, ...
        Public Sub GetExecute(ByVal sql As String, ByVal values As Object(), ByRef ret_hasil As String)
            Execute(sql, Names(values), values, ret_hasil, Nothing)
        End Sub

        Public Sub GetExecute(ByVal sql As String, ByVal values As Object(), ByRef ret_hasil As String, ByRef tbl As DataTable)
            tbl = New DataTable()
            Execute(sql, Names(values), values, ret_hasil, tbl)
        End Sub

        Private Shared Function Names(ByVal values As Object()) As String()
            Return Enumerable.Range(0, values.Length).Select(Function(i) "@p" & i).ToArray()
        End Function
    End Class
End Namespace
