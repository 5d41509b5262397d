Namespace Global.StringLibrary

    Public Class StringLibrary

        ''' <summary>How many times search occurs in text, case-sensitive.</summary>
        Public Shared Function Occurs(ByVal search As String, ByVal text As String) As Integer
            Dim count As Integer = 0
            Dim index As Integer = text.IndexOf(search, StringComparison.Ordinal)
            While index >= 0
                count += 1
                index = text.IndexOf(search, index + search.Length, StringComparison.Ordinal)
            End While
            Return count
        End Function

        ''' <summary>
        ''' The 1-based position in text of the occurrence-th occurrence of search; 0 when search
        ''' occurs fewer times than that.
        ''' </summary>
        Public Shared Function At(ByVal search As String, ByVal text As String, ByVal occurrence As Integer) As Integer
            Dim index As Integer = -search.Length
            For n As Integer = 1 To occurrence
                index = text.IndexOf(search, index + search.Length, StringComparison.Ordinal)
                If index < 0 Then Return 0
            Next n
            Return index + 1
        End Function

    End Class

End Namespace
