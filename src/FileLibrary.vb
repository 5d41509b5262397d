Namespace Global.FileLibrary

    Public Class FileLibrary

        ''' <summary>True when a file exists at the path.</summary>
        Public Shared Function File(ByVal path As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function

        ''' <summary>The whole file's text as one string.</summary>
        Public Shared Function FileToStr(ByVal path As String) As String
            Return System.IO.File.ReadAllText(path)
        End Function

    End Class

End Namespace
