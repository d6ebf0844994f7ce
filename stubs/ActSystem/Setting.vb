' Stand-in for the maker's ActSystem.Setting, which can't be had here.
Namespace ActSystem
    Public Class Setting
        Public Function GetDateTime() As String
            Return Now.ToString("yyyy-MM-dd HH:mm:ss")
        End Function

        ' ActConfig.db and BlankImage.png lie in the application folder.
        Public Function GetLocalPath(ByVal application_path As String, ByVal software_nama As String) As String
            Return application_path
        End Function
    End Class
End Namespace
