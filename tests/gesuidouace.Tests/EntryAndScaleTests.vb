''' <summary>
''' The direct-entry dialogs Form14, Form21 and Form15, the scale dialogs Form24, Form25 and Form31,
''' and Form28 with the profile split it leads to. Grid reads stay inside Ui.Run: the default
''' Form1 instance is per thread.
''' </summary>
Public Class EntryAndScaleTests

    ''' <summary>
    ''' Read on every access and never cached in a field, so it always returns the default Form1
    ''' instance that My.Forms holds on the calling thread at that moment.
    ''' </summary>
    Private ReadOnly Property F1 As gesuidou_ace.Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    <Fact>
    Public Sub Form14WritesTypedStartHeightAndRefusesOutOfRange()
        Ui.Fresh()
        Dim log As New List(Of String)
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   ' Clicking column 7 of row 0 opens Form3, and Form3's Button1 leads on to
                   ' Form14, so the handlers after this body are used in that order.
                   Ui.Click(F1.Dgv1, 7, 0)
                   ' Only one message is logged because only the "15" entry is refused; the "12.5"
                   ' entry closes without a message box.
                   Assert.Equal({"必須数値です。0はありません。"}, log)
                   ' Captured just after the refused click, so the cell still holds its starting
                   ' value 9.690.
                   Assert.Equal("9.690", shown)
                   ' The accepted 12.5 is stored with three decimals, as "12.500".
                   Assert.Equal("12.500", CStr(F1.Dgv1(7, 0).Value))
               End Sub,
               Ui.Use(Of Form3)(Sub(f) f.Button1.PerformClick()),
               Ui.Use(Of Form14)(Sub(f)
                                    ' This value is refused, which raises the message box answered
                                    ' by the Reply passed last.
                                    f.TextBox1.Text = "15"
                                    f.Button1.PerformClick()
                                    shown = CStr(F1.Dgv1(7, 0).Value)
                                    f.TextBox1.Text = "12.5"
                                    f.Button1.PerformClick()
                                End Sub),
               Ui.Reply(DialogResult.OK, log))
    End Sub

    <Fact>
    Public Sub Form21ComputesStartHeightFromGroundAndDepth()
        Ui.Fresh()
        Dim log As New List(Of String)
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   ' Form3's Button2 leads to Form21, which takes a depth instead of a height.
                   Ui.Click(F1.Dgv1, 7, 0)
                   ' The first click fails because column 11 (ground height) of row 0 is still
                   ' empty, and the zero depth fails second, so the two messages arrive in this
                   ' order.
                   Assert.Equal({"地盤高を先に入力してください。", "必須数値です。0はありません。"}, log)
                   Assert.Equal("9.690", shown)
                   ' Start height is ground height minus the depth in centimetres: 10.50 − 31/100
                   ' = 10.190.
                   Assert.Equal("10.190", CStr(F1.Dgv1(7, 0).Value))
                   ' The depth itself, 31, is kept in column 5.
                   Assert.Equal(31.0, CDbl(F1.Dgv1(5, 0).Value), 3)
               End Sub,
               Ui.Use(Of Form3)(Sub(f) f.Button2.PerformClick()),
               Ui.Use(Of Form21)(Sub(f)
                                    f.TextBox1.Text = "31"
                                    f.Button1.PerformClick()
                                    ' Ground height is supplied only now, between the clicks, so
                                    ' the next click can compute from it.
                                    F1.Dgv1(11, 0).Value = "10.50"
                                    f.TextBox1.Text = "0"
                                    f.Button1.PerformClick()
                                    shown = CStr(F1.Dgv1(7, 0).Value)
                                    f.TextBox1.Text = "31"
                                    f.Button1.PerformClick()
                                End Sub),
               Ui.Reply(DialogResult.OK, log), Ui.Reply(DialogResult.OK, log))
    End Sub

    <Fact>
    Public Sub Form15WritesTypedManholeWithForm2FillsAndRefusesEmpty()
        Ui.Fresh()
        Dim log As New List(Of String)
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   ' Clicking the name cell of row 1 opens Form2, and Form2's Button1 opens
                   ' Form15.
                   Ui.Click(F1.Dgv1, 1, 1)
                   Assert.Equal({"マスの名前を入力してください。"}, log)
                   Assert.True(shown = "")
                   With F1
                       Assert.Equal("私設マス A", CStr(.Dgv1(1, 1).Value))
                       ' Besides the typed name, the accepted entry copies column 0 from row 1 of
                       ' the list grid Dgv2 and puts 10.00 in column 11.
                       Assert.Equal(CStr(.Dgv2(0, 1).Value), CStr(.Dgv1(0, 1).Value))
                       Assert.Equal("10.00", CStr(.Dgv1(11, 1).Value))
                   End With
               End Sub,
               Ui.Use(Of Form2)(Sub(f) f.Button1.PerformClick()),
               Ui.Use(Of Form15)(Sub(f)
                                    ' Clicking with TextBox1 still empty gives the message below,
                                    ' and row 1's name stays empty.
                                    f.Button1.PerformClick()
                                    shown = CStr(F1.Dgv1(1, 1).Value)
                                    f.TextBox1.Text = "私設マス A"
                                    f.Button1.PerformClick()
                                End Sub),
               Ui.Reply(DialogResult.OK, log))
    End Sub

    ''' <summary>A scale dialog's reply: what Load showed, an out-of-range value (refused, the cell kept), then a valid one.</summary>
    Private Function Scale(Of T As Form)(bad As String, good As String, col As Integer, kept As List(Of String)) As Action(Of Form)
        ' Controls are found by name with searchAllChildren, so one body works for Form24, Form25
        ' and Form31 alike; Find(...)(0) throws if the form has no control of that name.
        Return Ui.Use(Of T)(Sub(f)
                                Dim box = DirectCast(f.Controls.Find("TextBox1", True)(0), TextBox)
                                Dim ok = DirectCast(f.Controls.Find("Button1", True)(0), Button)
                                ' The first entry is what the dialog showed when it loaded, before
                                ' anything is typed.
                                kept.Add(box.Text)
                                box.Text = bad
                                ok.PerformClick()
                                ' Row 100 of Dgv1 holds the scales, and col picks which one; read
                                ' after the refused value, it shows the cell was left untouched.
                                kept.Add(CStr(F1.Dgv1(col, 100).Value))
                                box.Text = good
                                ok.PerformClick()
                            End Sub)
    End Function

    <Fact>
    Public Sub ScaleDialogsStoreValuesInRangeAndRefuseOthers()
        Ui.Fresh()
        Dim log As New List(Of String), kept As New List(Of String)
        Ui.Run(Sub()
                   ' ToolStripButton5 opens Form23 (Button3 goes on to Form24), ToolStripButton6
                   ' opens Form25 directly, and ToolStripLabel4 opens Form30 (Button3 goes on to
                   ' Form31).
                   F1.ToolStripButton5.PerformClick()
                   F1.ToolStripButton6.PerformClick()
                   F1.ToolStripLabel4.PerformClick()
                   ' OK on Form23 and Form30 with no preset chosen keeps the custom scales.
                   F1.ToolStripButton5.PerformClick()
                   F1.ToolStripLabel4.PerformClick()
                   ' Form25 shows the vertical scale on opening; refused values keep the cells.
                   Assert.Equal({"", "200", "50", "50", "", "200"}, kept)
                   ' There is one message for each refused value: 1001, 141 and 19.
                   Assert.Equal(3, log.Count)
                   Assert.Equal("500", CStr(F1.Dgv1(19, 100).Value))
                   Assert.Equal("1/500", F1.ToolStripLabel2.Text)
                   Assert.Equal("100", CStr(F1.Dgv1(18, 100).Value))
                   Assert.Equal("1/100", F1.ToolStripLabel3.Text)
                   Assert.Equal("20", CStr(F1.Dgv1(17, 100).Value))
                   Assert.Equal("1/20", F1.ToolStripLabel5.Text)
                   Assert.False(owaru)
               End Sub,
               Ui.Use(Of Form23)(Sub(f) f.Button3.PerformClick()), Scale(Of Form24)("1001", "500", 19, kept), Ui.Reply(DialogResult.OK, log),
               Scale(Of Form25)("141", "100", 18, kept), Ui.Reply(DialogResult.OK, log),
               Ui.Use(Of Form30)(Sub(f) f.Button3.PerformClick()), Scale(Of Form31)("19", "20", 17, kept), Ui.Reply(DialogResult.OK, log),
               Ui.Use(Of Form23)(Sub(f) f.Button1.PerformClick()), Ui.Use(Of Form30)(Sub(f) f.Button1.PerformClick()))
    End Sub

    ''' <summary>
    ''' 70 m of main line at 1/200 on a 27 cm sheet (54 m per sheet): Form28 Cancel writes nothing;
    ''' OK splits the profile into two numbered sheets, each saved through SaveFileDialog3 (answered
    ''' with a path in a temp folder).
    ''' </summary>
    <Fact>
    Public Sub LongProfileIsSplitIntoNumberedSheetsAfterForm28Ok()
        Ui.Fresh()
        ' The "N" format gives 32 hex digits without hyphens, so each run gets a folder of its
        ' own.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "jwsheets" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim log As New List(Of String)
        Try
            Ui.Run(Sub()
                       With F1
                           ' M1 to M3 each get ground height 10.00; sections of 40 m and 30 m give
                           ' the 70 m line.
                           For r = 0 To 2
                               .Dgv1(1, r).Value = "M" & r + 1
                               .Dgv1(11, r).Value = "10.00"
                           Next
                           .Dgv1(12, 1).Value = "40"
                           .Dgv1(12, 2).Value = "30"
                           For r = 1 To 2
                               .Dgv1(14, r).Value = "2.0"
                               For c = 0 To 4
                                   ' Columns 15 to 19 of each pipe row take the pipe settings from
                                   ' columns 10 to 14 of list row 0.
                                   .Dgv1(15 + c, r).Value = .Dgv2(10 + c, 0).Value
                               Next
                           Next
                           ' IttaiCalc runs after all entry, so the profile works from computed
                           ' values.
                           IttaiCalc()
                           ' The project name is set both in Dgv1 row 100 and in the label, so no
                           ' name prompt appears.
                           .Dgv1(20, 100).Value = "P"
                           .ToolStripLabel1.Text = "P"
                           .ToolStripButton3.PerformClick()
                       End With
                       ' Form28's Button2 (Cancel) ends the command before any save dialog, so the
                       ' folder stays empty.
                       Assert.Empty(IO.Directory.GetFiles(dir))
                   End Sub,
                   Ui.Use(Of Form28)(Sub(f) f.Button2.PerformClick()))

            Dim proposed As New List(Of String)
            ' A second Ui.Run is needed because the first one's handlers were all used up; here OK
            ' leads to one save dialog and one message per sheet.
            Ui.Run(Sub() F1.ToolStripButton3.PerformClick(),
                   Ui.Use(Of Form28)(Sub(f) f.Button1.PerformClick()),
                   Ui.FileAs(IO.Path.Combine(dir, "1.txt"), proposed), Ui.Reply(DialogResult.OK, log),
                   Ui.FileAs(IO.Path.Combine(dir, "2.txt"), proposed), Ui.Reply(DialogResult.OK, log))
            ' Each proposed name is the project name followed by the sheet number, 1 then 2, since
            ' 70 m needs two 54 m sheets.
            Assert.Equal({"P 【Jw縦断 本線 の 1 枚目 】", "P 【Jw縦断 本線 の 2 枚目 】"}, proposed)
            Assert.Equal({"1.txt", "2.txt"}, IO.Directory.GetFiles(dir).Select(Function(p) IO.Path.GetFileName(p)).OrderBy(Function(n) n))
            ' The message after the second save names the path of that file.
            Assert.Contains(IO.Path.Combine(dir, "2.txt"), log(1))
        Finally
            ' The recursive delete runs in Finally, so the temp folder is removed even when an
            ' assertion fails.
            IO.Directory.Delete(dir, True)
        End Try
    End Sub
End Class
