Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each job goes through Form1 as a user works it: the test writes a text file, loads it with
''' Load File, sets Number of Ops and clicks the job's button.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Writes text to a fresh temp file, shows a new Form1 and clicks Load File; the form is shown
    ''' first because PerformClick does nothing on a control that cannot be selected, and the file
    ''' is deleted right after the click, so later assertions rely only on what the form kept from
    ''' it.
    ''' </summary>
    Private Shared Function Loaded(ByVal text As String) As Form1
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Dim form As New Form1
        form.Show()
        form.txtFilePath.Text = path
        form.cmdLoad.PerformClick()
        IO.File.Delete(path)
        Return form
    End Function

    ''' <summary>
    ''' Loads text, types ops into Number of Ops, clicks the button that the selector picks and
    ''' returns the Results box; Using disposes the form afterward.
    ''' </summary>
    Private Shared Function Run(ByVal text As String, ByVal button As Func(Of Form1, Button), ByVal ops As Integer) As String
        Using form As Form1 = Loaded(text)
            form.txtNumOps.Text = ops.ToString
            button(form).PerformClick()
            Return form.txtResults.Text
        End Using
    End Function

    <Fact>
    Public Sub LoadFileShowsTheLength()
        ' "one", CRLF and "two" make 3 + 2 + 3 = 8 characters.
        Using form As Form1 = Loaded("one" & vbCrLf & "two")
            Assert.Equal("8", form.txtLengthOfString.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StringOccursFindsTheEndEvenAtTheStart()
        Assert.Equal("True", Run("the end comes first", Function(f) f.Button2, 1))
    End Sub

    <Fact>
    Public Sub StringPositionIsZeroBased()
        ' "We reach " is 9 characters, so "the end" starts at zero-based 9.
        Assert.Equal("9", Run("We reach the end here", Function(f) f.Button3, 1))
    End Sub

    <Fact>
    Public Sub StringPositionCaseInsensitive()
        Assert.Equal("9", Run("We reach THE End here", Function(f) f.Button4, 1))
    End Sub

    <Fact>
    Public Sub TwentyCharsBeginningAtTheEnd()
        ' Twenty characters counted from "the end" stop at the "a" of "at"; a shorter tail is
        ' shown whole, and with no match the result is empty.
        Assert.Equal("the end of it all, a", Run("We reach the end of it all, at last", Function(f) f.Button5, 1))
        Assert.Equal("the end.", Run("We reach the end.", Function(f) f.Button5, 1))
        Assert.Equal("", Run("No ending here", Function(f) f.Button5, 1))
    End Sub

    <Fact>
    Public Sub FiveWordsOccurCountsOnePass()
        ' Number of Ops is 2, yet 5 is expected, a single pass's count.
        Assert.Equal("5", Run("Russia Anna Czar windows pentium Windows Pentium", Function(f) f.Button6, 2))
    End Sub

    <Fact>
    Public Sub NthPositionOfAWordShowsThe701st()
        Dim text As String = String.Concat(Enumerable.Repeat("Russia ", 702))
        ' Each "Russia " is 7 characters, so the 701st copy starts at zero-based 700 × 7 = 4900,
        ' shown 1-based as 4901.
        Assert.Equal("4901", Run(text, Function(f) f.Button7, 1))
    End Sub

    <Fact>
    Public Sub LineByLineTraverseShowsTheLastLine()
        ' The trailing CRLF adds no empty line, so "last" is the final line.
        Assert.Equal("last", Run("first" & vbCrLf & "second" & vbCrLf & "last" & vbCrLf, Function(f) f.Button8, 1))
    End Sub

    <Fact>
    Public Sub ReplaceStringCountsTheReplacement()
        Assert.Equal("3", Run("Anna, Anna and the Halvorsen twins", Function(f) f.Button9, 1))
    End Sub

    <Fact>
    Public Sub ReplaceCharCountsTheReplacement()
        Assert.Equal("4", Run("sash such", Function(f) f.Button10, 1))
    End Sub

    <Fact>
    Public Sub AppendTextAdds17CharactersAnOp()
        ' 3 original characters plus 3 ops × 17 gives 54.
        Assert.Equal("54", Run("abc", Function(f) f.Button11, 3))
    End Sub

    <Fact>
    Public Sub AppendTextUsingStringBuilderMakes26000000Characters()
        Assert.Equal("26000000", Run("abc", Function(f) f.Button13, 1))
    End Sub

    <Fact>
    Public Sub FileIsFalseForAPathThatDoesNotExist()
        Assert.False(FileLibrary.FileLibrary.File(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())))
        Assert.False(FileLibrary.FileLibrary.File(""))
    End Sub

    <Fact>
    Public Sub AtGivesZeroForFewerOccurrencesThanAsked()
        ' The second "Russia" starts at zero-based 7, so At reports 1-based 8.
        Assert.Equal(8, StringLibrary.StringLibrary.At("Russia", "Russia Russia", 2))
        Assert.Equal(0, StringLibrary.StringLibrary.At("Russia", "Russia Russia", 3))
    End Sub

    <Fact>
    Public Sub ALinesBreaksAtCrLfLfAndCrWithNoLineAfterATrailingBreak()
        Dim lines() As String = Nothing
        ' vbCrLf comes first among the separators, so CRLF is a single break; the split leaves a
        ' trailing "" that ALines drops, giving 4.
        Assert.Equal(4, arraylibrary.arraylibrary.ALines(lines, "a" & vbCrLf & "b" & vbLf & "c" & vbCr & "d" & vbCrLf))
        Assert.Equal(New String() {"a", "b", "c", "d"}, lines)
    End Sub

End Class
