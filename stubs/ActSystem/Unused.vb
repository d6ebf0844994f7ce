' Stand-ins for the maker's ActSystem.Security, Spelling and Zipper: the program only creates them.
Namespace ActSystem
    Public Class Security
    End Class

    Public Class Spelling
    End Class

    Public Class Zipper
    End Class
End Namespace
