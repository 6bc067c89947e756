''' <summary>
''' Checks the main grid as the start path leaves it, and that a manhole cell click writes the
''' manhole chosen in Form2.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartPathFillsMainGrid()
        Ui.Fresh()
        Ui.Run(Sub()
                   With gesuidou_ace.My.MyProject.Forms.Form1
                       Assert.Equal("end1", CStr(.Dgv2(1, 300).Value))
                       Assert.True(.Dgv1.RowCount >= 101)
                       Assert.Equal("9.690", CStr(.Dgv1(7, 0).Value))
                       Assert.Equal("0.00", CStr(.Dgv1(12, 0).Value))
                       Assert.Equal("--", CStr(.Dgv1(17, 0).Value))
                       Assert.Equal("200", CStr(.Dgv1(19, 100).Value))
                       Assert.Equal("1/50", .ToolStripLabel3.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ManholeClickOpensForm2AndWritesTheManhole()
        Ui.Fresh()
        Ui.Run(Sub()
                   With gesuidou_ace.My.MyProject.Forms.Form1
                       ' Runs Form1's Dgv1_CellMouseClick for column 1, row 0; the Form2 it opens
                       ' is answered with its first entry, which then fills columns 1 and 11.
                       Ui.Click(.Dgv1, 1, 0)
                       Assert.Equal("UTK 100*75-150", CStr(.Dgv1(1, 0).Value))
                       Assert.Equal("10.00", CStr(.Dgv1(11, 0).Value))
                   End With
               End Sub, Ui.Use(Of Form2)(Sub(f) f.ListBox1.SelectedIndex = 0))
    End Sub
End Class
