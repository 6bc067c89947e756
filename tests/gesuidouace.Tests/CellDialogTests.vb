''' <summary>
''' The cell entry dialogs Form4-8, Form11 and Form19, each opened by a click on the main grid.
''' The lists are the right-flow defaults; a Dgv2 cell a test changes is put back in Finally.
''' </summary>
Public Class CellDialogTests
    ''' <summary>
    ''' Form7, Form8 and Form11 show this text on a blank pick, and each refusal test expects its
    ''' log to hold exactly one entry, caption &amp; ":" &amp; this text.
    ''' </summary>
    Const Hissu As String = "必須数値です。0はありません。"

    ''' <summary>
    ''' The same default Form1 instance that the dialogs write through, so the tests can set and
    ''' read its grids directly.
    ''' </summary>
    Private Shared ReadOnly Property F1 As gesuidou_ace.Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Answers a message box with OK and logs "caption:text".</summary>
    Private Shared Function Ok(log As List(Of String)) As Action(Of Form)
        ' Setting DialogResult closes the message box, so the handler that showed it can go on to
        ' Close and Sukuroru.
        Return Sub(f)
                   log.Add(Ui.Caption(f) & ":" & Ui.Message(f))
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>Picks a list row of dialog T (the harness posts replies, so a message box the pick shows can be answered).</summary>
    Private Shared Function Pick(Of T As Form)(index As Integer) As Action(Of Form)
        ' Setting SelectedIndex raises the dialog's SelectedIndexChanged, which writes the cell
        ' and closes the dialog, just as a user's pick would.
        Return Ui.Use(Of T)(Sub(f) DirectCast(f.Controls("ListBox1"), ListBox).SelectedIndex = index)
    End Function

    <Fact>
    Public Sub NoPickWritesAndBlankClears()
        Ui.Fresh()
        Try
            Ui.Run(Sub()
                       ' Emptying Dgv2 row 5 makes Form6's item 5 blank, because Form6 adds "" for
                       ' an empty Dgv2 name; the second pick then clears the cell.
                       F1.Dgv2(0, 5).Value = ""
                       Ui.Click(F1.Dgv1, 0, 1)
                       ' Form6's list index is the Dgv2 row, and right-flow rows are named "No." &
                       ' r + 1, so item 2 gives "No.3".
                       Assert.Equal("No.3", CStr(F1.Dgv1(0, 1).Value))
                       Ui.Click(F1.Dgv1, 0, 1)
                       Assert.Equal("", CStr(F1.Dgv1(0, 1).Value))
                   End Sub, Pick(Of Form6)(2), Pick(Of Form6)(5))
        Finally
            ' Puts back the right-flow name of row 5 ("No." & 5 + 1), so that later tests see the
            ' list unchanged.
            Ui.Run(Sub() F1.Dgv2(0, 5).Value = "No.6")
        End Try
    End Sub

    <Fact>
    Public Sub DropPickWritesAndBlankClears()
        Ui.Fresh()
        Ui.Run(Sub()
                   Ui.Click(F1.Dgv1, 2, 1)
                   ' Item 1 of Form5's list gives "5.0"; item 40 is expected to be blank and clear
                   ' the cell.
                   Assert.Equal("5.0", CStr(F1.Dgv1(2, 1).Value))
                   Ui.Click(F1.Dgv1, 2, 1)
                   Assert.Equal("", CStr(F1.Dgv1(2, 1).Value))
               End Sub, Pick(Of Form5)(1), Pick(Of Form5)(40))
    End Sub

    <Fact>
    Public Sub AnglePickWritesAndBlankClears()
        Ui.Fresh()
        Ui.Run(Sub()
                   Ui.Click(F1.Dgv1, 3, 1)
                   ' Item 7 of Form19's list gives "45.0", and item 0, the blank first item,
                   ' clears the cell.
                   Assert.Equal("45.0", CStr(F1.Dgv1(3, 1).Value))
                   Ui.Click(F1.Dgv1, 3, 1)
                   Assert.Equal("", CStr(F1.Dgv1(3, 1).Value))
               End Sub, Pick(Of Form19)(7), Pick(Of Form19)(0))
    End Sub

    <Fact>
    Public Sub GroundPickWritesAndBlankIsRefused()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   Ui.Click(F1.Dgv1, 11, 0)
                   ' Item 31 gives 10.2; the second pick, item 150, is refused, so the value stays
                   ' and exactly one message is logged.
                   Assert.Equal(10.2, CDbl(F1.Dgv1(11, 0).Value), 3)
                   Ui.Click(F1.Dgv1, 11, 0)
                   Assert.Equal(10.2, CDbl(F1.Dgv1(11, 0).Value), 3)
               End Sub, Pick(Of Form7)(31), Pick(Of Form7)(150), Ok(log))
        Assert.Equal({"地盤高:" & Hissu}, log)
    End Sub

    <Fact>
    Public Sub GradientPickWritesAndBlankIsRefused()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   Ui.Click(F1.Dgv1, 14, 1)
                   ' Item 15 gives "1.5"; item 50 is refused, so the cell keeps "1.5" and the Ok
                   ' reply logs the message.
                   Assert.Equal("1.5", CStr(F1.Dgv1(14, 1).Value))
                   Ui.Click(F1.Dgv1, 14, 1)
                   Assert.Equal("1.5", CStr(F1.Dgv1(14, 1).Value))
               End Sub, Pick(Of Form8)(15), Pick(Of Form8)(50), Ok(log))
        Assert.Equal({"勾配:" & Hissu}, log)
    End Sub

    <Fact>
    Public Sub PipePickWritesFiveColumnsAndBlankIsRefused()
        Ui.Fresh()
        Dim log As New List(Of String)
        Dim pipe = {"HP", "150", "170", "2", "3"}
        Try
            Ui.Run(Sub()
                       ' Puts a pipe into Dgv2 row 5, columns 10-14, so that Form11's item 5
                       ' writes these five values into Dgv1 columns 15-19.
                       For c = 0 To 4 : F1.Dgv2(10 + c, 5).Value = pipe(c) : Next
                       Ui.Click(F1.Dgv1, 15, 1)
                       Ui.Click(F1.Dgv1, 15, 1)
                       ' The refused second pick leaves all five cells from the first pick.
                       For c = 0 To 4 : Assert.Equal(pipe(c), CStr(F1.Dgv1(15 + c, 1).Value)) : Next
                   End Sub, Pick(Of Form11)(5), Pick(Of Form11)(6), Ok(log)) ' row 6 holds "-": no pipe size
        Finally
            Ui.Run(Sub()
                       ' Dgv2 row 5 holds "-" in each pipe column before the test, so this
                       ' restores it.
                       For c = 10 To 14 : F1.Dgv2(c, 5).Value = "-" : Next
                   End Sub)
        End Try
        Assert.Equal({"管種:" & Hissu}, log)
    End Sub

    <Fact>
    Public Sub DistancePickFillsGradientAndPipeAndBlankClearsDistanceOnly()
        Ui.Fresh()
        Ui.Run(Sub()
                   For r = 0 To 1 ' two manholes with ground heights, as Form2 enters them
                       F1.Dgv1(1, r).Value = "UTK 100*75-150"
                       F1.Dgv1(11, r).Value = "10.00"
                   Next
                   ' Item 45 gives distance 5.0; gradient and pipe are still empty, so Form4
                   ' copies the Dgv2 row 0 defaults: Dgv2(9,0) into column 14 and Dgv2(10-14,0)
                   ' into columns 15-19.
                   Ui.Click(F1.Dgv1, 12, 1)
                   Assert.Equal(5.0, CDbl(F1.Dgv1(12, 1).Value), 3)
                   Assert.Equal({"2.0", "VU", "100", "110", "8", "1"},
                                Enumerable.Range(14, 6).Select(Function(c) CStr(F1.Dgv1(c, 1).Value)))
                   ' Item 200 is blank: only column 12 is cleared, and the gradient and the pipe
                   ' from the first pick stay.
                   Ui.Click(F1.Dgv1, 12, 1)
                   Assert.Equal("", CStr(F1.Dgv1(12, 1).Value))
                   Assert.Equal("2.0", CStr(F1.Dgv1(14, 1).Value))
                   Assert.Equal("110", CStr(F1.Dgv1(17, 1).Value))
               End Sub, Pick(Of Form4)(45), Pick(Of Form4)(200))
    End Sub

    ''' <summary>
    ''' Enters a three-manhole line through the dialogs and checks IttaiCalc against hand values.
    ''' Row 2 gets its gradient and pipe before its distance, so Form4 must keep them.
    ''' </summary>
    <Fact>
    Public Sub WholeMainLineThroughDialogsComputes()
        Ui.Fresh()
        Dim pipe = {"VU", "150", "160", "8", "1"}
        Try
            Ui.Run(Sub()
                       For c = 0 To 4 : F1.Dgv2(10 + c, 5).Value = pipe(c) : Next
                       ' Ui.Fresh already leaves a pipe height of 9.690 in row 0, which is the
                       ' start of the hand computation below.
                       Assert.Equal("9.690", CStr(F1.Dgv1(7, 0).Value))
                       ' Each click opens Form2, and the three Form2 replies are used in the order
                       ' of these clicks.
                       For r = 0 To 2 : Ui.Click(F1.Dgv1, 1, r) : Next
                       ' Items 31, 41 and 51 give the ground heights 10.20, 10.10 and 10.00.
                       For r = 0 To 2 : Ui.Click(F1.Dgv1, 11, r) : Next
                       ' Row 1 gets its distance first, so Form4 fills the defaults, and the Form8
                       ' and Form11 picks then replace them.
                       Ui.Click(F1.Dgv1, 12, 1)
                       Ui.Click(F1.Dgv1, 14, 1)
                       Ui.Click(F1.Dgv1, 15, 1)
                       ' Row 2 is entered in the opposite order, gradient and pipe before
                       ' distance, so Form4 must find both numeric and leave them.
                       Ui.Click(F1.Dgv1, 14, 2)
                       Ui.Click(F1.Dgv1, 15, 2)
                       Ui.Click(F1.Dgv1, 12, 2)
                   End Sub,
                   Pick(Of Form2)(0),
                   Pick(Of Form2)(4),
                   Pick(Of Form2)(0),
                   Pick(Of Form7)(31), Pick(Of Form7)(41), Pick(Of Form7)(51),
                   Pick(Of Form4)(45), Pick(Of Form8)(15), Pick(Of Form11)(5),
                   Pick(Of Form8)(10), Pick(Of Form11)(5), Pick(Of Form4)(75))
        Finally
            Ui.Run(Sub()
                       For c = 10 To 14 : F1.Dgv2(c, 5).Value = "-" : Next
                   End Sub)
        End Try
        ' Inputs: drop 3.0 cm at row 1; ground 10.20, 10.10, 10.00; distances 5.0, 8.0;
        ' gradients 1.5 %, 1.0 %; pipe outer size 160 mm.
        ' Row 0: depth (10.20 - 9.690) * 100 = 51; cover 10.20 - 9.690 - 0.160 = 0.350.
        ' Row 1: 9.690 - 5.0 * 1.5 / 100 = 9.615; after the drop 9.615 - 0.03 = 9.585;
        '        depth (10.10 - 9.615) * 100 = 48.5; cover 10.10 - 9.615 - 0.160 = 0.325.
        ' Row 2: 9.585 - 8.0 * 1.0 / 100 = 9.505; no drop, so no column 8;
        '        depth (10.00 - 9.505) * 100 = 49.5; cover 10.00 - 9.505 - 0.160 = 0.335.
        Dim expect(,) As Object = {{9.69, "", 51.0, 0.35, 0.0},
                                   {9.615, 9.585, 48.5, 0.325, 5.0},
                                   {9.505, "", 49.5, 0.335, 13.0}}
        ' The columns that each expect row is checked against: pipe height, height after the drop,
        ' depth, cover and the running distance (0, 5, then 5 + 8 = 13).
        Dim cols = {7, 8, 5, 9, 13}
        Ui.Run(Sub()
                   For r = 0 To 2
                       For k = 0 To 4
                           ' A String entry marks a cell that must be empty, such as column 8
                           ' where there is no drop.
                           If TypeOf expect(r, k) Is String Then
                               Assert.Equal("", CStr(F1.Dgv1(cols(k), r).Value))
                           Else
                               ' The values are compared to 3 decimal places.
                               Assert.Equal(CDbl(expect(r, k)), CDbl(F1.Dgv1(cols(k), r).Value), 3)
                           End If
                       Next
                   Next
               End Sub)
    End Sub
End Class
