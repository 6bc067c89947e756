''' <summary>
''' Exercises Form1's whole-job commands: new input, saving a project through Form22 and opening it
''' again, opening a file of another format, writing plan output, computing a longer line, and
''' switching flow direction. Every test starts with Ui.Fresh and a computed main line from
''' MainLine, does its grid work inside Ui.Run, and passes handlers that answer the message boxes,
''' forms and file dialogs in the order they appear. Cells takes a text snapshot of all six Eda
''' grids for before/after comparison, and NewDir gives each test its own temp folder. The
''' flow-direction test switches back to right flow in Finally, then checks that the default list
''' returned.
''' </summary>
Public Class JobTests
    Private ReadOnly Property F1 As Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' A main line of three manholes on Dgv1 (as EdaTests.Line), computed; a larger last row adds
    ''' 5 m sections as a project file of more manholes brings them.
    ''' </summary>
    Private Sub MainLine(Optional last As Integer = 2)
        For r As Integer = 0 To last
            ' Manhole names come from column 1 of the list grid's rows 0 to last.
            F1.Dgv1(1, r).Value = F1.Dgv2(1, r).Value
            F1.Dgv1(11, r).Value = "10.00"
            ' Every row after the first gets a 5.00 m section.
            If r > 0 Then F1.Dgv1(12, r).Value = "5.00"
        Next
        ' Row 2 is always overwritten to 4.00, so last=5 gives sections 5, 4, 5, 5, 5, which total
        ' 24 m.
        F1.Dgv1(12, 2).Value = "4.00"
        For r As Integer = 1 To last
            F1.Dgv1(14, r).Value = "2.0"
            ' Pipe columns 15 to 19 copy list row 0's columns 10 to 14.
            For c As Integer = 15 To 19
                F1.Dgv1(c, r).Value = F1.Dgv2(c - 5, 0).Value
            Next
        Next
        ' IttaiCalc runs once, after every row is entered.
        IttaiCalc()
    End Sub

    ''' <summary>Every cell of the six input grids, rows 0-100.</summary>
    Private Function Cells() As List(Of String)
        Dim l As New List(Of String)
        For g As Integer = 0 To 5
            For r As Integer = 0 To 100
                For c As Integer = 0 To 20
                    ' Appending "" turns a Nothing result into an empty string, so snapshots
                    ' compare by text; 6 grids × 101 rows × 21 columns gives 12726 entries.
                    l.Add(CStr(Eda(g)(c, r).Value) & "")
                Next
            Next
        Next
        Return l
    End Function

    Private Function NewDir() As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "job" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    <Fact>
    Public Sub NewInputEmptiesEveryGridAndTheProjectName()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   MainLine()
                   F1.Dgv1(7, 0).Value = "9.600"
                   F1.Dgv5(1, 1).Value = "x"
                   F1.ToolStripLabel1.Text = "kouji"
                   ' The confirmation is answered Yes by the Reply, and its text is logged.
                   F1.新規作成ToolStripMenuItem.PerformClick()
                   Assert.True(CStr(F1.Dgv1(1, 1).Value) = "" AndAlso CStr(F1.Dgv1(12, 1).Value) = "")
                   ' Start height goes back to the list's default in Dgv2 column 6.
                   Assert.Equal(CStr(F1.Dgv2(6, 0).Value), CStr(F1.Dgv1(7, 0).Value))
                   Assert.True(CStr(F1.Dgv5(1, 1).Value) = "")
                   Assert.Equal("", F1.ToolStripLabel1.Text)
               End Sub, Ui.Reply(DialogResult.Yes, log))
        Assert.Contains("新規作成", log(0))
    End Sub

    <Fact>
    Public Sub Form22SavesAProjectThatOpensWithTheSameValues()
        Ui.Fresh()
        Dim file = IO.Path.Combine(NewDir(), "p.wri")
        Dim names As New List(Of String)
        Dim before As List(Of String) = Nothing
        Ui.Run(Sub()
                   MainLine()
                   For g As Integer = 1 To 5
                       ' Row 3 of each branch grid gets a value too, so the round trip also covers
                       ' grids 1 to 5.
                       Eda(g)(20, 3).Value = "b" & g
                   Next
                   ' Form22 takes "a.b", and the dot becomes an underscore in the project name.
                   F1.ToolStripButton4.PerformClick()
                   Assert.Equal("a_b", F1.ToolStripLabel1.Text)
                   before = Cells()
                   ' Sinki empties the input first, so opening asks no over-data question and only
                   ' the file dialog answers.
                   Sinki()
                   F1.ToolStripButton2.PerformClick()
                   Assert.Equal(before, Cells())
                   Assert.Equal("a_b", F1.ToolStripLabel1.Text)
               End Sub, Ui.Use(Of Form22)(Sub(f)
                                              f.TextBox1.Text = "a.b"
                                              f.Button1.PerformClick()
                                          End Sub),
                   Ui.FileAs(file, names), Ui.FileAs(file))
        ' The name proposed in the save dialog starts with the project name.
        Assert.StartsWith("a_b", names(0))
    End Sub

    <Fact>
    Public Sub OpeningOverDataAsksFirstAndAFileOfAnotherFormatRebuildsTheInput()
        Ui.Fresh()
        Dim file = IO.Path.Combine(NewDir(), "x.wri")
        ' Two lines that are not a project of this format.
        IO.File.WriteAllLines(file, {"lg0", "ly0"})
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   MainLine()
                   ' The over-data question is answered No, so the input stays as it was.
                   F1.ToolStripButton2.PerformClick()
                   Assert.Equal("5.00", CStr(F1.Dgv1(12, 1).Value))
                   ' This time Yes, then the file; the two OK replies answer the messages that
                   ' follow.
                   F1.ToolStripButton2.PerformClick()
                   Assert.True(CStr(F1.Dgv1(12, 1).Value) = "" AndAlso CStr(F1.Dgv1(1, 0).Value) = "")
                   ' The rebuilt input has 0.00 in row 0's section, the default start height, and
                   ' no project name.
                   Assert.Equal("0.00", CStr(F1.Dgv1(12, 0).Value))
                   Assert.Equal(CStr(F1.Dgv2(6, 0).Value), CStr(F1.Dgv1(7, 0).Value))
                   Assert.Equal("", F1.ToolStripLabel1.Text)
               End Sub, Ui.Reply(DialogResult.No, log), Ui.Reply(DialogResult.Yes, log), Ui.FileAs(file),
                   Ui.Reply(DialogResult.OK, log), Ui.Reply(DialogResult.OK, log))
        Assert.Contains("現在表示中のファイルがあります", log(0))
        ' log(3) is the second OK message; log(0) and log(1) are the two over-data questions.
        Assert.Contains("形式が合いません", log(3))
    End Sub

    <Fact>
    Public Sub ProfileWithoutNameAsksForItAndPlanWritesLinesAndValues()
        Ui.Fresh()
        Dim dir = NewDir()
        Dim log As New List(Of String)
        Dim names As New List(Of String)
        Dim masu As New List(Of String)
        Ui.Run(Sub()
                   MainLine()
                   ' With no project name, a message asks for one and Form22 opens; cancelling it
                   ' leaves the label empty and writes no profile.
                   F1.ToolStripButton3.PerformClick()
                   Assert.Equal("", F1.ToolStripLabel1.Text)
                   F1.Dgv1(20, 100).Value = "kouji"
                   F1.ToolStripLabel1.Text = "kouji"
                   ' The plan writes two files, lines then values, each followed by an OK message.
                   F1.ToolStripButton7.PerformClick()
                   For r As Integer = 0 To 2
                       ' Trimmed names are kept so each can be looked for in the values file.
                       masu.Add(CStr(F1.Dgv1(1, r).Value).Trim())
                   Next
               End Sub, Ui.Reply(DialogResult.OK, log), Ui.Use(Of Form22)(Sub(f) f.Button2.PerformClick()),
                   Ui.FileAs(IO.Path.Combine(dir, "plan.txt"), names), Ui.Reply(DialogResult.OK, log),
                   Ui.FileAs(IO.Path.Combine(dir, "moji.txt"), names), Ui.Reply(DialogResult.OK, log))
        Assert.Contains("プロジェクト名", log(0))
        Assert.Contains("Jw平面 本線", names(0))
        Assert.Contains("Jw平面 記載数値", names(1))
        Assert.Contains("ci ", IO.File.ReadAllText(IO.Path.Combine(dir, "plan.txt"), Text.Encoding.Default))
        Dim moji = IO.File.ReadAllText(IO.Path.Combine(dir, "moji.txt"), Text.Encoding.Default)
        For Each m In masu
            Assert.Contains(m, moji)
        Next
    End Sub

    <Fact>
    Public Sub AnOpenedLineLongerThanThreeManholesIsComputedToItsEnd()
        Ui.Fresh()
        Ui.Run(Sub()
                   MainLine(5)
                   ' With 24 m at 2 %: 9.690 − 24 × 0.02 = 9.21 at row 5.
                   Assert.Equal(9.21F, CSng(F1.Dgv1(7, 5).Value), 3)
                   Assert.Equal(24.0F, CSng(F1.Dgv1(13, 5).Value), 3)
                   ' Depth in centimetres: (10.00 − 9.21) × 100 = 79.
                   Assert.Equal(79.0F, CSng(F1.Dgv1(5, 5).Value), 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub FlowDirectionRebuildsTheListAndTheInput()
        Ui.Fresh()
        Try
            Ui.Run(Sub()
                       MainLine()
                       ' The confirmation is answered Yes; the list and the input are both
                       ' rebuilt.
                       F1.左流しToolStripMenuItem.PerformClick()
                       Assert.Equal("end16", CStr(F1.Dgv2(1, 300).Value))
                       Assert.Equal("9.000", CStr(F1.Dgv2(6, 0).Value))
                       Assert.Equal("9.000", CStr(F1.Dgv1(7, 0).Value))
                       Assert.True(CStr(F1.Dgv1(12, 1).Value) = "")
                   End Sub, Ui.Reply(DialogResult.Yes))
        Finally
            ' Restores right flow even when an assertion fails, so later tests see the default
            ' list.
            Ui.Run(Sub() F1.右流しToolStripMenuItem.PerformClick(), Ui.Reply(DialogResult.Yes))
        End Try
        ' Checked in a separate Ui.Run, after the Finally block has put right flow back.
        Ui.Run(Sub()
                   Assert.Equal("end1", CStr(F1.Dgv2(1, 300).Value))
                   Assert.Equal("9.690", CStr(F1.Dgv2(6, 0).Value))
                   Assert.Equal("9.690", CStr(F1.Dgv1(7, 0).Value))
               End Sub)
    End Sub
End Class
