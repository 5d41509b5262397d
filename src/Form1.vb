' Runs a set of timed string benchmarks against text loaded from a file chosen by the user. The
' load button reads the file into the shared cContents string, and each numbered button then
' repeats one string operation the number of times entered in txtNumOps. Every benchmark brackets
' its loop with RecordBeginTime and RecordEndTime and then calls ReportElapsedTime, which writes
' the gap in milliseconds to txtLastOp. The last result of each loop is shown in txtResults.
Imports arraylibrary.arraylibrary
Imports FileLibrary.FileLibrary
Imports StringLibrary.StringLibrary
Imports System.Text

Public Class Form1

    ''' <summary>
    ''' Holds the loaded text for every benchmark and stays empty until a file is loaded, so
    ''' benchmarks run before loading work on an empty string.
    ''' </summary>
    Public cContents As String = ""
    Public StartTicks As Long = Now.Ticks, EndTicks As Long = Now.Ticks

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Function RecordBeginTime()
        Me.StartTicks = Now.Ticks
    End Function

    Function RecordEndTime()
        Me.EndTicks = Now.Ticks
    End Function

    ''' <summary>
    ''' Both tick counts are in 100-nanosecond units, so wrapping each in a TimeSpan gives
    ''' milliseconds. For example, 10,000,000 and 25,000,000 ticks give 1000 and 2500 ms, and
    ''' txtLastOp shows 1500.
    ''' </summary>
    Function ReportElapsedTime()
        Dim StartDateTimeSpan As New TimeSpan(Me.StartTicks)
        Dim EndDateTimeSpan As New TimeSpan(Me.EndTicks)
        Me.txtLastOp.Text = CLng(EndDateTimeSpan.TotalMilliseconds - StartDateTimeSpan.TotalMilliseconds)
    End Function



    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The default extension is added only when the user types a file name with no extension.
        ' Choosing a file only fills the path box, and cmdLoad must be clicked to read it.
        Me.OpenFileDialog1.DefaultExt = "txt"
        If (Me.OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            Me.txtFilePath.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        ' The path is trimmed the same way for the check and for the read, so surrounding spaces
        ' in the box do no harm.
        If (File(Me.txtFilePath.Text.Trim())) Then
            RecordBeginTime()
            cContents = FileToStr(Me.txtFilePath.Text.Trim())
            RecordEndTime()
            ReportElapsedTime()
            Me.txtLengthOfString.Text = cContents.Length.ToString

        Else
            MessageBox.Show("File not found")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RecordBeginTime()
        Dim Result As Boolean
        Dim i As Integer = 0
        ' A count of zero or less skips the loop, while non-numeric text makes CInt throw before
        ' any work is done. The text box is updated on every pass, so its cost is part of the
        ' timing.
        For i = 1 To CInt(Me.txtNumOps.Text)
            Result = cContents.IndexOf("the end") >= 0
            Me.txtResults.Text = Result.ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        RecordBeginTime()
        Dim Result As Integer
        Dim i As Integer = 0
        For i = 1 To CInt(Me.txtNumOps.Text)
            Result = cContents.IndexOf("the end")
            Me.txtResults.Text = Result.ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        RecordBeginTime()
        Dim Result As Integer
        Dim i As Integer = 0
        For i = 1 To CInt(Me.txtNumOps.Text)
            ' ToUpper builds a new uppercase copy of the whole text on every pass, and that
            ' copying is part of what is timed.
            Result = cContents.ToUpper.IndexOf("THE END")
            Me.txtResults.Text = Result.ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        RecordBeginTime()
        Dim i As Integer = 0
        Dim Result
        For i = 1 To CInt(Me.txtNumOps.Text)
            Result = cContents.IndexOf("the end")
            ' A missing phrase shows nothing, and one near the end of the text shows what follows it.
            Me.txtResults.Text = If(Result >= 0, cContents.Substring(Result, Math.Min(20, cContents.Length - Result)), "")
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        RecordBeginTime()
        Dim Result As Integer = 0, j As Integer = 0
        For j = 1 To CInt(Me.txtNumOps.Text)
            ' The first call replaces the previous pass's total, so the shown number is the sum
            ' for one pass and does not grow with the repeat count.
            Result = Occurs("Russia", cContents)
            Result += Occurs("Anna", cContents)
            Result += Occurs("Czar", cContents)
            Result += Occurs("windows", cContents)
            Result += Occurs("pentium", cContents)
            Me.txtResults.Text = Result.ToString
        Next j
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        RecordBeginTime()
        Dim Result, j As Integer : Result = 0
        Dim i, Start As Integer
        For j = 1 To CInt(Me.txtNumOps.Text)
            Start = 0 : i = 0
            For i = 1 To 7
                ' Across the seven inner passes, Start takes the values 101, 201 and so on up to
                ' 701, and the box ends up showing the result for 701.
                Start = (i * 100) + 1
                Result = At("Russia", cContents, Start)
                Me.txtResults.Text = Result.ToString
            Next i
        Next j
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim pcResult As String = ""
        RecordBeginTime()
        Dim j As Integer = 0
        Dim NewArr() As String
        Dim k As Integer
        For j = 1 To CInt(Me.txtNumOps.Text)
            ALines(NewArr, cContents)
            For k = 0 To NewArr.Length - 1
                ' Only the last element is kept. If the array is empty the loop is skipped, and
                ' the previous text stays.
                pcResult = NewArr(k)
            Next k
            Me.txtResults.Text = pcResult
        Next j
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        RecordBeginTime()
        Dim tempstring As String
        Dim i As Integer = 0
        For i = 1 To CInt(Me.txtNumOps.Text)
            ' Replace returns a new string and leaves cContents as it was, so every repetition
            ' does the same work. The count also includes any copies of the new phrase that were
            ' already in the text.
            tempstring = cContents.Replace("Anna", "the Halvorsen twins")
            Me.txtResults.Text = Occurs("the Halvorsen twins", tempstring).ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        RecordBeginTime()
        Dim tempstring As String
        Dim i As Integer = 0
        For i = 1 To CInt(Me.txtNumOps.Text)
            ' Only lowercase "s" is replaced, and the count also includes any "ch" that was
            ' already in the text.
            tempstring = cContents.Replace("s", "ch")
            Me.txtResults.Text = Occurs("ch", tempstring).ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        RecordBeginTime()
        Dim i As Integer = 0
        For i = 1 To CInt(Me.txtNumOps.Text)
            ' This changes the shared text itself, adding 17 characters per pass, so ten repeats
            ' make it 170 characters longer and later benchmarks run on the longer text.
            cContents &= "<b>Drink Milk</b>"
            Me.txtResults.Text = cContents.Length.ToString
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        RecordBeginTime()
        Dim i As Integer = 0, tempstring As String = ""
        Dim n As Integer
        For i = 1 To CInt(Me.txtNumOps.Text)
            ' tempstring is never reset between repeats. Each &= copies the whole string built so
            ' far, so the cost grows much faster than the count. After the first repeat the length
            ' is 26 × 1,000,000 = 26,000,000 characters.
            For n = 1 To 1000 * 1000
                If n Mod 1000 = 0 Then
                    Me.txtResults.Text = n.ToString
                End If

                tempstring &= "Strings are amazingly fast"
                ' DoEvents lets the progress number repaint, but it also lets other button
                ' handlers run in the middle of the loop, and its own time is counted.
                System.Windows.Forms.Application.DoEvents()
            Next n
            Me.txtResults.Text = tempstring.Length
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        RecordBeginTime()
        Dim sb As New System.Text.StringBuilder
        Dim tempstring As String = ""
        Dim i As Integer = 0
        Dim n As Integer
        For i = 1 To CInt(Me.txtNumOps.Text)
            For n = 1 To 1000 * 1000
                sb.Append("Strings are amazingly fast")
            Next n
            ' The builder is not cleared between repeats, so the second repeat reports 52,000,000
            ' characters.
            tempstring = sb.ToString
            Me.txtResults.Text = tempstring.Length
        Next i
        RecordEndTime()
        ReportElapsedTime()
    End Sub
End Class
