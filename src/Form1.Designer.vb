Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdLoad As System.Windows.Forms.Button
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtLengthOfString As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLastOp As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtNumOps As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdLoad = New System.Windows.Forms.Button
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.txtLengthOfString = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLastOp = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtResults = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.txtNumOps = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(584, 24)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.TabIndex = 0
        Me.cmdLoad.Text = "Load File"
        '
        'txtFilePath
        '
        Me.txtFilePath.Location = New System.Drawing.Point(144, 24)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(400, 20)
        Me.txtFilePath.TabIndex = 1
        Me.txtFilePath.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Path"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(552, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "..."
        '
        'txtLengthOfString
        '
        Me.txtLengthOfString.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.txtLengthOfString.Location = New System.Drawing.Point(144, 56)
        Me.txtLengthOfString.Name = "txtLengthOfString"
        Me.txtLengthOfString.ReadOnly = True
        Me.txtLengthOfString.Size = New System.Drawing.Size(128, 20)
        Me.txtLengthOfString.TabIndex = 4
        Me.txtLengthOfString.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Length of String"
        '
        'txtLastOp
        '
        Me.txtLastOp.Location = New System.Drawing.Point(144, 88)
        Me.txtLastOp.Name = "txtLastOp"
        Me.txtLastOp.TabIndex = 6
        Me.txtLastOp.Text = "0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Last OP Time (ms)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 32)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "String Occurs"
        '
        'txtResults
        '
        Me.txtResults.Location = New System.Drawing.Point(16, 176)
        Me.txtResults.Name = "txtResults"
        Me.txtResults.Size = New System.Drawing.Size(648, 20)
        Me.txtResults.TabIndex = 9
        Me.txtResults.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(184, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 32)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "String Position"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(288, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(96, 32)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "String Position Case Insensitive"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(400, 128)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(112, 32)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "20 Chars Beginning At ""the end"""
        '
        'txtNumOps
        '
        Me.txtNumOps.Location = New System.Drawing.Point(416, 56)
        Me.txtNumOps.Name = "txtNumOps"
        Me.txtNumOps.TabIndex = 13
        Me.txtNumOps.Text = "1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(312, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Number of Ops"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(536, 128)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 32)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "5 words occur"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(16, 216)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 32)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "nTh Position of a Word"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(104, 216)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 32)
        Me.Button8.TabIndex = 17
        Me.Button8.Text = "Line By Line Traverse"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(224, 216)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 32)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "Replace String"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(312, 216)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 32)
        Me.Button10.TabIndex = 19
        Me.Button10.Text = "Replace Char"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(408, 216)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 32)
        Me.Button11.TabIndex = 20
        Me.Button11.Text = "Append Text"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(496, 216)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(112, 32)
        Me.Button12.TabIndex = 21
        Me.Button12.Text = "Append Text using += operator"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(16, 264)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(112, 32)
        Me.Button13.TabIndex = 22
        Me.Button13.Text = "Append Text using string builder"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 326)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNumOps)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtResults)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtLastOp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLengthOfString)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFilePath)
        Me.Controls.Add(Me.cmdLoad)
        Me.Name = "Form1"
        Me.Text = "String Performance Benchmark"
        Me.ResumeLayout(False)

    End Sub

End Class
