''' <summary>
''' Covers Form1's screen-level commands: colour schemes, the sound toggle, the trial-information
''' message, keeping a list-tab edit when closing, scales set through the preset dialogs Form23 and
''' Form30, and the Form35 preview. Each test starts with Ui.Fresh, does its grid work inside
''' Ui.Run, and answers dialogs with the handlers passed after the body, in order. Settings a test
''' changes in the list grid Dgv2 are put back before it ends, in Finally for the scheme, row 61 and
''' the edited cell, and for sound by toggling twice, so the shared list does not carry them into
''' later tests.
''' </summary>
Public Class ScreenJobTests
    Private ReadOnly Property F1 As Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    <Fact>
    Public Sub ColourSchemeIsAppliedToEveryGridAndKeptInTheList()
        Ui.Fresh()
        Ui.Run(Sub()
                   Try
                       F1.ミントクリームライトゴールデンイエローToolStripMenuItem.PerformClick()
                       ' The scheme is recorded as a letter in row 60 of Dgv2 column 17.
                       Assert.Equal("M", CStr(F1.Dgv2(17, 60).Value))
                       Assert.Equal(Color.LightGoldenrodYellow, F1.Dgv8.AlternatingRowsDefaultCellStyle.BackColor)
                       ' a new input keeps the scheme, on the branch grids too
                       Sinki()
                       Assert.Equal(Color.MintCream, F1.Dgv1.RowsDefaultCellStyle.BackColor)
                       Assert.Equal(Color.MintCream, F1.Dgv4.RowsDefaultCellStyle.BackColor)
                   Finally
                       F1.ホワイトホワイトスモークToolStripMenuItem.PerformClick()
                   End Try
                   Assert.Equal("S", CStr(F1.Dgv2(17, 60).Value))
                   Assert.Equal(Color.WhiteSmoke, F1.Dgv4.AlternatingRowsDefaultCellStyle.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub SoundButtonTogglesTheSoundSetting()
        Ui.Fresh()
        Ui.Run(Sub()
                   ' Starting from "1", the first click turns sound off by emptying the cell, and
                   ' the second click sets it back.
                   F1.ToolStripButton8.PerformClick()
                   Assert.Equal("", CStr(F1.Dgv2(17, 0).Value))
                   ' Played with sound off.
                   Ongaku4()
                   F1.ToolStripButton8.PerformClick()
                   Assert.Equal("1", CStr(F1.Dgv2(17, 0).Value))
                   ' the chime's file is missing here: it is ignored, nothing stops
                   Ongaku4()
               End Sub)
    End Sub

    <Fact>
    Public Sub TrialInformationNamesTheLimitsAndTheEndDate()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub() F1.ninToolStripMenuItem.PerformClick(), Ui.Reply(DialogResult.OK, log))
        Assert.Contains("マス個数は3マスまで", log(0))
        ' The message also names the manhole limit and the trial end.
        Assert.Contains("試用期限 2027年2月末", log(0))
    End Sub

    <Fact>
    Public Sub ListTabEditIsKeptInTheListFileAtExit()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   Try
                       ' Tab 6 is the list tab, as the status label confirms.
                       F1.TabControl1.SelectTab(6)
                       Assert.StartsWith("リスト欄", F1.ToolStripStatusLabel1.Text)
                       F1.Dgv2.CurrentCell = F1.Dgv2(16, 1)
                       ' BeginEdit(True) opens the editor with its text selected; EndEdit then
                       ' commits "メモ" into cell (16, 1).
                       Assert.True(F1.Dgv2.BeginEdit(True))
                       F1.Dgv2.EditingControl.Text = "メモ"
                       F1.Dgv2.EndEdit()
                       ' owaru is set False before Close.
                       owaru = False
                       ' closing is refused after the unsaved-input warning, and the list is written all the same
                       F1.Close()
                       Assert.True(F1.Visible)
                   Finally
                       ' The cell is cleared only after Close, so the list file written at exit
                       ' holds "メモ".
                       F1.Dgv2(16, 1).Value = ""
                       F1.TabControl1.SelectTab(0)
                   End Try
               End Sub, Ui.Reply(DialogResult.No, log))
        Assert.Contains("保存されていません", log(0))
        ' The list file is read in Encoding.Default, and the memo appears between commas as a
        ' field of its own.
        Assert.Contains(",メモ,", IO.File.ReadAllText(Ui.ListFile(), Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub ScalesAreSetThroughForm23AndForm30()
        Ui.Fresh()
        Ui.Run(Sub()
                   Try
                       F1.ToolStripButton5.PerformClick()
                       ' RadioButton4 on Form23 with OK gives 300, shown as "1/300".
                       Assert.Equal("300", CStr(F1.Dgv1(19, 100).Value))
                       Assert.Equal("1/300", F1.ToolStripLabel2.Text)
                       F1.ToolStripLabel4.PerformClick()
                       Assert.Equal("100", CStr(F1.Dgv1(17, 100).Value))
                       Assert.Equal("1/100", F1.ToolStripLabel5.Text)
                       ' The Form30 choice also sets row 61 to 2 and the direction label; Finally
                       ' puts row 61 back to 1.
                       Assert.Equal("2", CStr(F1.Dgv2(17, 61).Value))
                       Assert.Equal("西←東", F1.ToolStripLabel6.Text)
                       Assert.False(owaru)
                   Finally
                       F1.Dgv2(17, 61).Value = "1"
                   End Try
               End Sub, Ui.Use(Of Form23)(Sub(f)
                                              f.RadioButton4.Checked = True
                                              f.Button1.PerformClick()
                                          End Sub),
                   Ui.Use(Of Form30)(Sub(f)
                                         f.RadioButton1.Checked = True
                                         f.RadioButton4.Checked = True
                                         f.Button1.PerformClick()
                                     End Sub))
    End Sub

    <Fact>
    Public Sub PreviewShowsOnceADistanceIsInAndItsElevationLabelIsDragged()
        Ui.Fresh()
        Ui.Run(Sub()
                   For r As Integer = 0 To 1
                       F1.Dgv1(1, r).Value = F1.Dgv2(1, r).Value
                       F1.Dgv1(11, r).Value = "10.00"
                   Next
                   F1.Dgv1(12, 1).Value = "5.00"
                   F1.Dgv1(14, 1).Value = "2.0"
                   For c As Integer = 15 To 19
                       F1.Dgv1(c, 1).Value = F1.Dgv2(c - 5, 0).Value
                   Next
                   ' A distance in row 1 lets this click show the preview; Form29 opens first and
                   ' index 0 is chosen.
                   Ui.Click(F1.Dgv1, 4, 1)
                   Dim pv = gesuidou_ace.My.MyProject.Forms.Form35
                   Assert.True(pv.Visible)
                   Dim pic = pv.PictureBox2
                   Dim was = pic.Location
                   ' Panel1_DragDrop and start_pt are private, so they are reached by reflection
                   ' with NonPublic and Instance flags.
                   Dim drop = GetType(Form35).GetMethod("Panel1_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   Dim data As New DataObject(pic)
                   GetType(Form35).GetField("start_pt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(pv, New Point(100, 100))
                   ' With start_pt at (100,100) and the drop at (130,90), the label moves by (+30,
                   ' −10).
                   drop.Invoke(pv, {pv.SplitContainer1.Panel1, New DragEventArgs(data, 0, 130, 90, DragDropEffects.Move, DragDropEffects.Move)})
                   Assert.Equal(New Point(was.X + 30, was.Y - 10), pic.Location)
                   F1.TabControl1.SelectTab(6)
                   ' Selecting the list tab hides the preview, and going back to tab 0 leaves it
                   ' hidden until the next command.
                   Assert.False(pv.Visible)
                   F1.TabControl1.SelectTab(0)
                   ' the colour loop leaves no at 6: a scale dialog still keeps the main line's preview
                   F1.ホワイトホワイトスモークToolStripMenuItem.PerformClick()
                   ' ToolStripButton6 opens Form25, whose Button1 is clicked by the last handler;
                   ' the preview shows again.
                   F1.ToolStripButton6.PerformClick()
                   Assert.True(pv.Visible)
               End Sub, Ui.Use(Of Form29)(Sub(f) f.ListBox1.SelectedIndex = 0), Ui.Use(Of Form25)(Sub(f) f.Button1.PerformClick()))
    End Sub
End Class
