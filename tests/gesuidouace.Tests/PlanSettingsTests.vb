''' <summary>
''' Checks the plan-drawing settings dialog Form32, opened from Form1's menu. Choices made there are
''' stored in column 17 of Dgv2 and reach the line and text files written by ToolStripButton7; a
''' cell holding an unknown value opens as the default, and Cancel writes nothing. Keep copies rows
''' 63 to 101 of that column into an array indexed by row number, and PutBack writes them back, so
''' tests that change the list restore it in Finally, again inside Ui.Run.
''' </summary>
Public Class PlanSettingsTests
    Private Shared ReadOnly Property F As gesuidou_ace.Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    Private Shared Function Keep() As Object()
        ' k(101) has 102 slots, so each row number is its own index; slots 0 to 62 stay Nothing.
        Dim k(101) As Object
        For g = 63 To 101
            k(g) = F.Dgv2(17, g).Value
        Next
        Return k
    End Function

    Private Shared Sub PutBack(k() As Object)
        For g = 63 To 101
            F.Dgv2(17, g).Value = k(g)
        Next
    End Sub

    <Fact>
    Public Sub PickedColourAndLayerReachThePlanFile()
        Ui.Fresh()
        Dim k() As Object = Nothing
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "plan" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim sen = IO.Path.Combine(dir, "sen.txt")
        Dim depth As String = ""
        Try
            Ui.Run(Sub()
                       k = Keep()
                       ' A public manhole, with a step, and two ordinary ones, 10 m apart.
                       F.Dgv1(2, 0).Value = "3.0"
                       ' Input row 0 takes list row 13, and rows 1 and 2 take list rows 7 and 8.
                       For Each p In {({0, 13}), ({1, 7}), ({2, 8})}
                           F.Dgv1(1, p(0)).Value = F.Dgv2(1, p(1)).Value
                           F.Dgv1(11, p(0)).Value = "10.00"
                       Next
                       For row = 1 To 2
                           F.Dgv1(12, row).Value = "10.00"
                           F.Dgv1(14, row).Value = "2.0"
                           For c = 15 To 19
                               F.Dgv1(c, row).Value = F.Dgv2(c - 5, 0).Value
                           Next
                       Next
                       ' The line is computed before the plan settings are opened, so the plan has
                       ' values to write.
                       IttaiCalc()
                       F.ToolStripLabel1.Text = "試験"
                       F.Dgv1(20, 100).Value = "試験"
                       F.平面図設定ToolStripMenuItem.PerformClick()
                       ' ComboBox12 at index 4 is stored as 5 in row 79, and ComboBox20 at index 3
                       ' as 3 in row 91.
                       Assert.Equal("5", CStr(F.Dgv2(17, 79).Value))
                       Assert.Equal("3", CStr(F.Dgv2(17, 91).Value))
                       ' The first plan writes sen.txt and moji.txt; the setting changed below
                       ' applies to the second run, which writes sen2.txt and moji2.txt.
                       F.ToolStripButton7.PerformClick()
                       ' the inner-size table layout gives the first manhole's step depth its own row
                       F.Dgv2(17, 96).Value = "2"
                       ' The depth is formatted the way the text file shows it, and captured
                       ' before the second run.
                       depth = Format(CSng(F.Dgv1(6, 0).Value), "##0.0")
                       F.ToolStripButton7.PerformClick()
                   End Sub,
                   Ui.Use(Of Form32)(Sub(f32)
                                         f32.ComboBox12.SelectedIndex = 4
                                         f32.ComboBox20.SelectedIndex = 3
                                         f32.Button1.PerformClick()
                                     End Sub),
                   Ui.FileAs(sen), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "moji.txt")), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "sen2.txt")), Ui.Reply(DialogResult.OK),
                   Ui.FileAs(IO.Path.Combine(dir, "moji2.txt")), Ui.Reply(DialogResult.OK))
            ' 34.0 matches (10.00 − 9.690) × 100 = 31, plus the 3.0 put in column 2 of row 0.
            Assert.Equal("34.0", depth)
            ' The depth text is written at position 2700 −400, the place taken under the layout
            ' set in row 96.
            Assert.Contains("ch 2700 -400 """ & depth, IO.File.ReadAllText(IO.Path.Combine(dir, "moji2.txt"), Text.Encoding.Default))
            Dim lines = IO.File.ReadAllLines(sen, Text.Encoding.Default)
            ' The chosen layer 3 heads the lines file.
            Assert.Equal("lg3", lines(0))
            ' The public manhole keeps its own colour 2; the two ordinary ones are drawn in colour 5,
            ' each as a circle of the fixed 450 mm diameter (radius 112.5 at 1/200).
            Dim ci = Enumerable.Range(0, lines.Length).Where(Function(i) lines(i).StartsWith("ci ")).ToList()
            ' For each circle record, the line two above it is the colour record.
            Assert.Equal({"lc2", "lc2", "lc5", "lc5"}, ci.Select(Function(i) lines(i - 2)).ToArray())
            Assert.EndsWith(" 112.5", lines(ci(3)))
        Finally
            ' The list is restored inside Ui.Run because the Form1 grids are reached through the
            ' per-thread default instance.
            Ui.Run(Sub()
                       PutBack(k)
                       F.ToolStripLabel1.Text = ""
                   End Sub)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub UnknownCellShowsTheDefaultAndRiserDiameterIsFixed()
        Ui.Fresh()
        Dim k() As Object = Nothing
        Dim shown As String = "", fixedEnabled As Boolean = True
        Try
            Ui.Run(Sub()
                       k = Keep()
                       ' "x" matches no choice, and row 86 is set to 6 so it can be checked that
                       ' it survives OK.
                       F.Dgv2(17, 79).Value = "x"
                       F.Dgv2(17, 86).Value = "6"
                       F.平面図設定ToolStripMenuItem.PerformClick()
                       ' The dialog shows default 8 for the unknown cell, with 600 in TextBox2.
                       Assert.Equal("8 600", shown)
                       Assert.False(fixedEnabled)
                       ' OK writes the shown default back, replacing "x".
                       Assert.Equal("8", CStr(F.Dgv2(17, 79).Value))
                       Assert.Equal("6", CStr(F.Dgv2(17, 86).Value))
                   End Sub,
                   Ui.Use(Of Form32)(Sub(f32)
                                         shown = f32.ComboBox12.Text & " " & f32.TextBox2.Text
                                         fixedEnabled = f32.TextBox2.Enabled Or f32.TextBox3.Enabled Or f32.ComboBox3.Enabled Or f32.ComboBox6.Enabled
                                         f32.Button1.PerformClick()
                                     End Sub))
        Finally
            Ui.Run(Sub() PutBack(k))
        End Try
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Ui.Fresh()
        Ui.Run(Sub()
                   F.平面図設定ToolStripMenuItem.PerformClick()
                   ' Row 71 keeps its 1 although ComboBox4 was changed before Cancel.
                   Assert.Equal("1", CStr(F.Dgv2(17, 71).Value))
               End Sub,
               Ui.Use(Of Form32)(Sub(f32)
                                     f32.ComboBox4.SelectedIndex = 1
                                     f32.Button2.PerformClick()
                                 End Sub))
    End Sub
End Class
