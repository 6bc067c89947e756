''' <summary>
''' Tests the start screens on Form1's default instance, with each modal dialog answered by the next
''' reply given to Ui.Run. One test builds lists through Form9. One writes the list in the closing
''' handler and reads it back. One closes through Form27 while keeping Form1 open, since it is shown
''' only once for the whole run.
''' </summary>
Public Class StartScreenTests
    Private ReadOnly Property F1 As Form1
        Get
            Return gesuidou_ace.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Runs a non-public instance method of Form1 by name on the default instance; args must fit
    ''' its parameters or Invoke throws.
    ''' </summary>
    Private Sub Private_(name As String, ParamArray args() As Object)
        GetType(Form1).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F1, args)
    End Sub

    <Fact>
    Public Sub Form9BuildsALeftFlowListThatTheStartAccepts()
        Ui.Fresh()
        Ui.Run(Sub()
                   Dim f9 As New Form9
                   ' The first reply picks RadioButton2, giving 301 rows that end in end16.
                   f9.ShowDialog()
                   Assert.Equal(301, F1.Dgv2.RowCount)
                   Assert.Equal("end16", CStr(F1.Dgv2(1, 300).Value))
                   Assert.Equal("No.0", CStr(F1.Dgv2(0, 0).Value))
                   Assert.Equal("公共マス 100-200", CStr(F1.Dgv2(1, 0).Value))
                   Assert.Equal("9.000", CStr(F1.Dgv2(6, 0).Value))
                   Assert.Equal("-", CStr(F1.Dgv2(10, 1).Value))
                   ' A new input then takes 9.000 from the list's first row.
                   Sinki()
                   Assert.Equal("9.000", CStr(F1.Dgv1(7, 0).Value))
                   ' The second reply picks RadioButton1, rebuilding the list that ends in end1,
                   ' so later tests find the start path's list.
                   f9.ShowDialog()
                   Assert.Equal("end1", CStr(F1.Dgv2(1, 300).Value))
                   Assert.Equal("No.1", CStr(F1.Dgv2(0, 0).Value))
                   Sinki()
               End Sub, Ui.Use(Of Form9)(Sub(f)
                                             f.RadioButton2.Checked = True
                                             f.Button1.PerformClick()
                                         End Sub),
                   Ui.Use(Of Form9)(Sub(f)
                                        f.RadioButton1.Checked = True
                                        f.Button1.PerformClick()
                                    End Sub))
    End Sub

    <Fact>
    Public Sub ListSavedOnCloseIsReadOnTheNextStart()
        Ui.Fresh()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   F1.Dgv2(16, 1).Value = "メモ"
                   ' the close is refused, yet the list is written on every close
                   Private_("Form1_formclosing", F1, New FormClosingEventArgs(CloseReason.UserClosing, False))
                   F1.Dgv2.Rows.Clear()
                   ' With the rows cleared, the values can only come back from the written file.
                   Private_("DGV2Load")
                   Assert.Equal("メモ", CStr(F1.Dgv2(16, 1).Value))
                   Assert.Equal("end1", CStr(F1.Dgv2(1, 300).Value))
                   F1.Dgv2(16, 1).Value = ""
               End Sub, Ui.Reply(DialogResult.No, log))
        Assert.Contains("終了しますか", log(0))
        Assert.Contains("メモ", IO.File.ReadAllText(Ui.ListFile(), Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub ClosingForm27EndsTheProgram()
        Ui.Fresh()
        Dim log As New List(Of String)
        Dim closing As Boolean
        ' Notes whether the close was still going ahead, then cancels it so later tests keep
        ' Form1.
        Dim keep As FormClosingEventHandler = Sub(s, e)
                                                  closing = Not e.Cancel
                                                  e.Cancel = True
                                              End Sub
        Ui.Run(Sub()
                   AddHandler F1.FormClosing, keep
                   Try
                       Dim f27 As New Form27
                       f27.ShowDialog()
                       ' Lets a pending close reach FormClosing before the handler is removed.
                       Application.DoEvents()
                   Finally
                       RemoveHandler F1.FormClosing, keep
                   End Try
               End Sub, Ui.Use(Of Form27)(Sub(f) f.Button1.PerformClick()), Ui.Reply(DialogResult.OK, log))
        Assert.True(closing)
        Assert.Equal("終了します。", log(0))
    End Sub
End Class
