''' <summary>
''' Checks the pipe-setting dialog Form10 and the profile-setting dialog Form12. Values accepted
''' there are written into the list grid Dgv2 and carried into the computed main line or into the
''' profile's band titles, while a zero diameter is refused and the dialog stays open. EnterMainLine
''' enters three manholes, copies the list's pipe into columns 15 to 19 and runs IttaiCalc, so the
''' line exists before a setting changes it. The two tests whose dialogs are accepted snapshot the
''' Dgv2 cells they let change and restore them in Finally, inside the same Ui.Run.
''' </summary>
Public Class SettingsDialogTests
    ''' <summary>A main line of three manholes, 5 m apart at 2 %, with the list's pipe set.</summary>
    Private Sub EnterMainLine()
        With gesuidou_ace.My.MyProject.Forms.Form1
            For r = 0 To 2
                ' Every row gets the same manhole name.
                .Dgv1(1, r).Value = "UTK 100*75-150"
                .Dgv1(11, r).Value = "10.00"
                If r > 0 Then
                    .Dgv1(12, r).Value = "5.00"
                    .Dgv1(14, r).Value = "2.0"
                    For c = 15 To 19
                        .Dgv1(c, r).Value = .Dgv2(c - 5, 0).Value
                    Next
                End If
            Next
            IttaiCalc()
        End With
    End Sub

    <Fact>
    Public Sub PipeSettingReachesTheLineAndItsCover()
        Ui.Fresh()
        Ui.Run(Sub()
                   With gesuidou_ace.My.MyProject.Forms.Form1
                       ' List row 0 columns 10 to 14 are kept in order, so keep(c − 10) restores
                       ' column c.
                       Dim keep = (From c In {10, 11, 12, 13, 14} Select .Dgv2(c, 0).Value).ToArray()
                       Try
                           EnterMainLine()
                           ' The cover before the change: 10.00 − 9.690 − 110/1000 = 0.20.
                           Assert.Equal(0.2, CDbl(.Dgv1(9, 0).Value), 3)
                           .管種設定ToolStripMenuItem.PerformClick()
                           Assert.Equal("VP", CStr(.Dgv2(10, 0).Value))
                           ' The new pipe reaches the existing line: type in column 15 of row 1,
                           ' and diameter and column 18 in row 2.
                           Assert.Equal("VP", CStr(.Dgv1(15, 1).Value))
                           Assert.Equal("150", CStr(.Dgv1(17, 2).Value))
                           Assert.Equal("3", CStr(.Dgv1(18, 2).Value))
                           ' 10.00 - 9.690 - 150 / 1000
                           Assert.Equal(0.16, CDbl(.Dgv1(9, 0).Value), 3)
                       Finally
                           For c = 10 To 14
                               .Dgv2(c, 0).Value = keep(c - 10)
                           Next
                       End Try
                   End With
               End Sub, Ui.Use(Of Form10)(Sub(f)
                                              ' The dialog opens with the current diameter, 110.
                                              Assert.Equal("110", f.TextBox3.Text)
                                              f.TextBox1.Text = "VP"
                                              f.TextBox3.Text = "150"
                                              f.TextBox4.Text = "3"
                                              f.Button1.PerformClick()
                                          End Sub))
    End Sub

    <Fact>
    Public Sub PipeSettingRefusesAZeroDiameter()
        Dim log As New List(Of String)
        Dim stillOpen As Boolean
        Ui.Fresh()
        Ui.Run(Sub()
                   With gesuidou_ace.My.MyProject.Forms.Form1
                       EnterMainLine()
                       .管種設定ToolStripMenuItem.PerformClick()
                       ' After the refusal and Cancel, the list and row 1 still hold 110.
                       Assert.Equal("110", CStr(.Dgv2(12, 0).Value))
                       Assert.Equal("110", CStr(.Dgv1(17, 1).Value))
                   End With
               End Sub, Ui.Use(Of Form10)(Sub(f)
                                              f.TextBox3.Text = "0"
                                              ' Clicked once this reply has returned, so the message box can get the next reply.
                                              f.BeginInvoke(Sub()
                                                                f.Button1.PerformClick()
                                                                ' Captured right after the refused click, before
                                                                ' Button2 closes the dialog.
                                                                stillOpen = f.Visible
                                                                f.Button2.PerformClick()
                                                            End Sub)
                                          End Sub), Ui.Reply(DialogResult.OK, log))
        Assert.True(stillOpen)
        Assert.Contains("管径数値は0より大きい数値", log(0))
    End Sub

    <Fact>
    Public Sub ProfileSettingReachesTheBandTitles()
        Ui.Fresh()
        Ui.Run(Sub()
                   With gesuidou_ace.My.MyProject.Forms.Form1
                       Dim keep = (From r In Enumerable.Range(0, 60) Select .Dgv2(17, r).Value).ToArray()
                       Try
                           ' An empty band count is shown, and so written back, as the default 8.
                           .Dgv2(17, 19).Value = ""
                           .縦断面図設定ToolStripMenuItem.PerformClick()
                           Assert.Equal("8", CStr(.Dgv2(17, 19).Value))
                           ' KihonSen runs on a cleared Dgv3 with no at 0, so the rows read below
                           ' come from this run only.
                           no = 0
                           Dgv3RowsClear()
                           KihonSen()
                           ' The band titles are written band by band from the top.
                           Assert.Equal("管種管径", CStr(.Dgv3(73, 0).Value))
                           Assert.Equal("勾　　配", CStr(.Dgv3(73, 1).Value))
                       Finally
                           For r = 0 To 59
                               .Dgv2(17, r).Value = keep(r)
                           Next
                       End Try
                   End With
               End Sub, Ui.Use(Of Form12)(Sub(f)
                                              ' Bands are found by their ComboBox name; band 1 is
                                              ' set to item 2 and band 2 to item 1, and the titles
                                              ' at Dgv3 rows 0 and 1 follow that order.
                                              Dim band = Function(r As Integer) CType(f.Controls.Find("ComboBox" & r, True)(0), ComboBox)
                                              band(1).SelectedItem = "2"
                                              band(2).SelectedItem = "1"
                                              f.Button1.PerformClick()
                                          End Sub))
    End Sub
End Class
