Namespace Global.arraylibrary

    Public Class arraylibrary

        ''' <summary>
        ''' Fills lines with the lines of text, broken at CRLF, LF or CR, and returns how many there
        ''' are. A break at the very end of the text starts no empty line after it.
        ''' </summary>
        Public Shared Function ALines(ByRef lines() As String, ByVal text As String) As Integer
            lines = text.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
            If lines.Length > 1 AndAlso lines(lines.Length - 1) = "" Then
                ReDim Preserve lines(lines.Length - 2)
            End If
            Return lines.Length
        End Function

    End Class

End Namespace
