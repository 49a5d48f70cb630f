' Stand-in for the maintenance platform's library clsSystem: path helpers.
Namespace clsSystem

    Public Class clsSystem

        ''' <summary>The path up to and including its last separator.</summary>
        Public Function GetFilePath(ByVal path As String) As String
            Return Left(path, path.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

    End Class

End Namespace
