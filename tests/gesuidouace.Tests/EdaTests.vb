''' <summary>
''' Tests the branch lines: linking a branch to a main-line manhole through Form33, entering it on
''' tab 1 in Dgv4, the heights computed upstream from the join, the reversed copy that Dgv9Eda6LtoR
''' writes to Dgv9, saving and reopening with profile and plan output, and the refusals of Form33.
''' Line, LinkedBranch and EnteredBranch build on one another in that order. Each test body runs in
''' Ui.Run, and the dialogs that its clicks open are answered by the handlers passed after it, in
''' order.
''' </summary>
Public Class EdaTests
    Private ReadOnly Property F1 As Form1
        Get
            ' The default Form1 instance, which IttaiCalc and the dialogs also use.
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Three manholes with their sections on grid g (rows 0-2), computed.</summary>
    Private Sub Line(g As DataGridView, d1 As String, d2 As String)
        For r As Integer = 0 To 2
            ' Manhole names come from Dgv2 column 1, rows 0-2, and every ground height is 10.00.
            g(1, r).Value = F1.Dgv2(1, r).Value
            g(11, r).Value = "10.00"
        Next
        g(12, 1).Value = d1
        g(12, 2).Value = d2
        ' Sections start at row 1; each gets gradient 2.0 and the Dgv2 row 0 pipe, the same values
        ' that Form4 fills in by default.
        For r As Integer = 1 To 2
            g(14, r).Value = "2.0"
            For c As Integer = 15 To 19
                g(c, r).Value = F1.Dgv2(c - 5, 0).Value
            Next
        Next
    End Sub

    ''' <summary>Main line entered, branch 1 linked at main row 1 through Form33, branch 1 entered.</summary>
    Private Sub LinkedBranch()
        Line(F1.Dgv1, "5.00", "4.00")
        ' Computes the main line before linking, so that the join manhole, row 1, has the pipe
        ' height 9.69 - 5.00 * 2.0 / 100 = 9.59 for the branch to take.
        IttaiCalc()
        ' The column 20 click opens Form33, so each caller must supply a Form33 handler.
        Ui.Click(F1.Dgv1, 20, 1)
    End Sub

    ''' <summary>The linked branch entered on tab 1, its row 1 picked through Form2.</summary>
    Private Sub EnteredBranch()
        LinkedBranch()
        F1.TabControl1.SelectTab(1)
        Line(F1.Dgv4, "3.00", "2.00")
        ' Clearing the manhole of branch row 1 and clicking it sends that row through Form2, whose
        ' pick enters the row and recomputes the branch.
        F1.Dgv4(1, 1).Value = ""
        Ui.Click(F1.Dgv4, 1, 1)
    End Sub

    <Fact>
    Public Sub LinkingABranchShowsTheJoinManholeOnItsTopRow()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   ' Before any link, a click on the branch's top row only brings up a message;
                   ' the OK reply logs it for the check at the end.
                   F1.TabControl1.SelectTab(1)
                   Ui.Click(F1.Dgv4, 1, 0)
                   F1.TabControl1.SelectTab(0)
                   LinkedBranch()
                   Assert.Equal("枝線1", CStr(F1.Dgv1(20, 1).Value))
                   F1.TabControl1.SelectTab(1)
                   ' The join manhole's columns 0, 1, 3, 4, 7 and 11 are copied from main row 1 to
                   ' branch row 0.
                   For Each c In {0, 1, 3, 4, 7, 11}
                       Assert.Equal(CStr(F1.Dgv1(c, 1).Value), CStr(F1.Dgv4(c, 0).Value))
                   Next
                   ' The branch's own top row is not named as a branch.
                   Assert.True(CStr(F1.Dgv4(20, 0).Value) = "")
                   ' 9.69 - 5.00 * 2.0 / 100 = 9.59, the main line's height at the join.
                   Assert.Equal(9.59F, CSng(F1.Dgv4(7, 0).Value), 3)
               End Sub, Ui.Reply(DialogResult.OK, log), Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1))
        Assert.Contains("流入マス", log(0))
    End Sub

    <Fact>
    Public Sub BranchEntryRunsThroughEdaformAndComputesUpstreamHeights()
        Ui.Fresh()
        Ui.Run(Sub()
                   EnteredBranch()
                   ' right flow: a branch rises upstream from the join manhole (9.59)
                   Assert.Equal(9.65F, CSng(F1.Dgv4(7, 1).Value), 3)
                   ' Worked: 9.59 + 3.00 * 2.0 / 100 = 9.65, then 9.65 + 2.00 * 2.0 / 100 = 9.69.
                   Assert.Equal(9.69F, CSng(F1.Dgv4(7, 2).Value), 3)
                   ' Cover is ground minus pipe height minus 0.11, the outer size of the default
                   ' pipe in millimetres divided by 1000.
                   Assert.Equal(10.0F - 9.65F - 0.11F, CSng(F1.Dgv4(9, 1).Value), 3)
                   ' Column 13 holds the running distance, 3.00 + 2.00 = 5.
                   Assert.Equal(5.0F, CSng(F1.Dgv4(13, 2).Value), 3)
                   ' the trial edition: no step dialog on a branch
                   Ui.Click(F1.Dgv4, 2, 1)
                   ' trueCalc is still False after the column 2 click.
                   Assert.True(trueCalc = False)
               End Sub, Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1),
                   Ui.Use(Of Form2)(Sub(f) f.ListBox1.SelectedIndex = 1))
    End Sub

    <Fact>
    Public Sub ReversedBranchInDgv9ReadsLeftToRight()
        Ui.Fresh()
        Ui.Run(Sub()
                   LinkedBranch()
                   F1.TabControl1.SelectTab(1)
                   Line(F1.Dgv4, "3.00", "2.00")
                   IttaiCalc()
                   no = 1
                   Dgv9Eda6LtoR()
                   ' Dgv9Eda6LtoR leaves no at 6 and EdamotNo at 1, the branch it copied.
                   Assert.Equal(6, no)
                   Assert.Equal(1, EdamotNo)
                   ' The rows are reversed: branch row 2, the top, becomes Dgv9 row 0, and the
                   ' join manhole becomes row 2.
                   For c As Integer = 0 To 11
                       Assert.Equal(CStr(F1.Dgv4(c, 2).Value), CStr(F1.Dgv9(c, 0).Value))
                       Assert.Equal(CStr(F1.Dgv4(c, 0).Value), CStr(F1.Dgv9(c, 2).Value))
                   Next
                   ' The distances move one row down as they are reversed: row 0 gets "0.00" and
                   ' the gradient placeholder "--", then 2.00 and 3.00 follow.
                   Assert.Equal("0.00", CStr(F1.Dgv9(12, 0).Value))
                   Assert.Equal("--", CStr(F1.Dgv9(14, 0).Value))
                   Assert.Equal("2.00", CStr(F1.Dgv9(12, 1).Value))
                   Assert.Equal("3.00", CStr(F1.Dgv9(12, 2).Value))
                   ' The running distance at the join end is 2.00 + 3.00 = 5.
                   Assert.Equal(5.0F, CSng(F1.Dgv9(13, 2).Value))
                   ' Only three rows are written, so row 3 stays unset.
                   Assert.Null(F1.Dgv9(1, 3).Value)
               End Sub, Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1))
    End Sub

    <Fact>
    Public Sub BranchStepIsTheBranchsOwnAndReadsUpstreamFirstInDgv9()
        Ui.Fresh()
        Ui.Run(Sub()
                   EnteredBranch()
                   ' Form2 item 4 gives the stepped manhole "3.0" in column 2: 9.59 + 0.06 = 9.65
                   ' downstream, 9.65 + 0.03 = 9.68 upstream, and row 2 is 9.68 + 0.04 = 9.72.
                   Assert.Equal("3.0", CStr(F1.Dgv4(2, 1).Value))
                   Assert.Equal(9.65F, CSng(F1.Dgv4(7, 1).Value), 3)
                   Assert.Equal(9.68F, CSng(F1.Dgv4(8, 1).Value), 3)
                   Assert.Equal(9.72F, CSng(F1.Dgv4(7, 2).Value), 3)
                   ' the main line's step at the join manhole leaves the branch where it was
                   F1.TabControl1.SelectTab(0)
                   ' The Form5 reply (item 1) puts the step "5.0" on the main line's join manhole.
                   Ui.Click(F1.Dgv1, 2, 1)
                   Assert.Equal("5.0", CStr(F1.Dgv1(2, 1).Value))
                   F1.TabControl1.SelectTab(1)
                   Assert.True(CStr(F1.Dgv4(2, 0).Value) = "")
                   Assert.True(CStr(F1.Dgv4(8, 0).Value) = "")
                   Assert.Equal(9.59F, CSng(F1.Dgv4(7, 0).Value), 3)
                   Assert.Equal(9.72F, CSng(F1.Dgv4(7, 2).Value), 3)
                   no = 1
                   Dgv9Eda6LtoR()
                   ' the pipe from row 2 (9.72) falls to 9.68, the upstream side of the stepped
                   ' manhole, which leaves at 9.65 toward the join manhole (9.59)
                   Assert.Equal(9.72F, CSng(F1.Dgv9(7, 0).Value), 3)
                   Assert.Equal(9.68F, CSng(F1.Dgv9(7, 1).Value), 3)
                   Assert.Equal(9.65F, CSng(F1.Dgv9(8, 1).Value), 3)
                   ' The two columns change places in the reversed copy, because its reading
                   ' direction is reversed.
                   Assert.Equal(CStr(F1.Dgv4(10, 1).Value), CStr(F1.Dgv9(9, 1).Value))
                   Assert.Equal(CStr(F1.Dgv4(9, 1).Value), CStr(F1.Dgv9(10, 1).Value))
                   Assert.Equal(9.59F, CSng(F1.Dgv9(7, 2).Value), 3)
                   ' the stepped manhole as the top of the branch: no cover above its step, and
                   ' the preview still draws
                   F1.Dgv4(12, 2).Value = ""
                   F1.Dgv4(17, 2).Value = ""
                   Ui.Click(F1.Dgv4, 1, 1)
                   ' Dgv9 row 0 is now the stepped manhole at its upstream height, and its column
                   ' 9 is copied without swapping.
                   Assert.Equal(9.68F, CSng(F1.Dgv9(7, 0).Value), 3)
                   Assert.Equal(CStr(F1.Dgv4(9, 1).Value), CStr(F1.Dgv9(9, 0).Value))
               End Sub, Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1),
                   Ui.Use(Of Form2)(Sub(f) f.ListBox1.SelectedIndex = 4),
                   Ui.Use(Of Form5)(Sub(f) f.ListBox1.SelectedIndex = 1),
                   Ui.Use(Of Form2)(Sub(f) f.ListBox1.SelectedIndex = 4))
    End Sub

    <Fact>
    Public Sub ProjectWithABranchIsSavedAndOpenedAndItsProfileAndPlanWritten()
        Ui.Fresh()
        ' A new folder on each run, so the files from an earlier run cannot match the asserts.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "eda" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim names As New List(Of String)
        Dim top As String = ""
        Ui.Run(Sub()
                   LinkedBranch()
                   F1.TabControl1.SelectTab(1)
                   Line(F1.Dgv4, "3.00", "2.00")
                   F1.TabControl1.SelectTab(0)
                   ' The project name is set in the cell and in the label before ToolStripButton1
                   ' uses the first p.wri reply.
                   F1.Dgv1(20, 100).Value = "kouji"
                   F1.ToolStripLabel1.Text = "kouji"
                   F1.ToolStripButton1.PerformClick()
                   Sinki()
                   ' Takes the second p.wri reply; the asserts that follow check that the link,
                   ' the distance and the height computed for the branch are back.
                   F1.ToolStripButton2.PerformClick()
                   Assert.Equal("枝線1", CStr(F1.Dgv1(20, 1).Value))
                   Assert.Equal("3.00", CStr(F1.Dgv4(12, 1).Value))
                   Assert.Equal(9.65F, CSng(F1.Dgv4(7, 1).Value), 3)
                   ' Each written file takes its path from the next FileAs reply, logs the file
                   ' name offered into names, and closes with an OK reply.
                   F1.ToolStripButton3.PerformClick()
                   F1.ToolStripButton7.PerformClick()
                   ' Branch row 2's manhole name, which must appear in the branch profile and in
                   ' the values file.
                   top = CStr(F1.Dgv4(1, 2).Value)
               End Sub, Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1),
                   Ui.FileAs(IO.Path.Combine(dir, "p.wri")), Ui.FileAs(IO.Path.Combine(dir, "p.wri")),
                   Ui.FileAs(IO.Path.Combine(dir, "main.txt"), names), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "eda.txt"), names), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "plan.txt"), names), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "planeda.txt"), names), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "values.txt"), names), Ui.Reply(DialogResult.OK))
        Assert.Contains("本線", names(0))
        Assert.Contains("枝線1", names(1))
        ' The files are read with the system's default ANSI encoding, Text.Encoding.Default.
        Dim eda = IO.File.ReadAllText(IO.Path.Combine(dir, "eda.txt"), Text.Encoding.Default)
        Assert.Contains(top, eda)
        Assert.Contains("平面 枝線1", names(3))
        Assert.Contains("本線 & 枝線", names(4))
        Assert.Contains(top, IO.File.ReadAllText(IO.Path.Combine(dir, "values.txt"), Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub Form33RefusesRowsWithoutManholeItsOwnBranchAndABranchNamedTwice()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   LinkedBranch()
                   ' Without a manhole in row 2, Form33 refuses the first pick, which is logged as
                   ' log(0).
                   F1.Dgv1(1, 2).Value = ""
                   Ui.Click(F1.Dgv1, 20, 2)
                   Assert.True(CStr(F1.Dgv1(20, 2).Value) = "")
                   ' With the manhole back, picking item 1 is refused because main row 1 already
                   ' names that branch, which is log(1).
                   F1.Dgv1(1, 2).Value = F1.Dgv2(1, 2).Value
                   Ui.Click(F1.Dgv1, 20, 2)
                   Assert.True(CStr(F1.Dgv1(20, 2).Value) = "")
                   F1.TabControl1.SelectTab(1)
                   ' On tab 1, item 1 is the branch's own name; the own-branch message is set
                   ' before the scan, so it is the one logged, as log(2).
                   Ui.Click(F1.Dgv4, 20, 0)
                   Assert.True(CStr(F1.Dgv4(20, 0).Value) = "")
               End Sub, Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1),
                   Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 2), Ui.Reply(DialogResult.OK, log),
                   Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1), Ui.Reply(DialogResult.OK, log),
                   Ui.Use(Of Form33)(Sub(f) f.ListBox1.SelectedIndex = 1), Ui.Reply(DialogResult.OK, log))
        Assert.Contains("マス", log(0))
        Assert.Contains("指定済み", log(1))
        Assert.Contains("自分", log(2))
    End Sub
End Class
