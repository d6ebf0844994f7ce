' Stand-in for the maker's ActSystem.Reform, which can't be had here: the value conversions its
' callers use.
Namespace ActSystem
    Public Class Reform
        Public Function SetDateToSystem(ByVal value As Object) As String
            Return CDate(value).ToString("yyyy-MM-dd")
        End Function

        Public Function SetDateTimeToSystem(ByVal value As Object) As String
            If IsDBNull(value) OrElse value Is Nothing Then Return ""
            Return CDate(value).ToString()
        End Function

        Public Function SetYNToBoolean(ByVal value As Object) As Boolean
            Return Not IsDBNull(value) AndAlso Trim(CStr(value)) = "Y"
        End Function

        Public Function SetBooleanToYN(ByVal value As Boolean) As String
            Return If(value, "Y", "N")
        End Function

        Public Function SetLocation(ByVal path As String) As String
            If path.EndsWith(IO.Path.DirectorySeparatorChar) Then Return path
            Return path & IO.Path.DirectorySeparatorChar
        End Function
    End Class
End Namespace
