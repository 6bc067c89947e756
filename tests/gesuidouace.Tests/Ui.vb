Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: every test body runs on one UI thread, where the default instance Form1 lives.
''' A modal dialog or message box that opens meanwhile is handed to the next reply given to Run;
''' one that no reply expects is closed and makes Run fail, so no dialog is ever left open.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New List(Of Form)
    Private ReadOnly trace As New List(Of String)
    Private ReadOnly unexpected As New List(Of String)
    Private ticker As System.Windows.Forms.Timer
    Private started As Boolean

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(body As Action, ParamArray answers() As Action(Of Form))
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        work.Add(Sub()
                     Try
                         replies.Clear() : seen.Clear() : trace.Clear() : unexpected.Clear()
                         For Each a In answers : replies.Enqueue(a) : Next
                         If ticker Is Nothing Then
                             ticker = New System.Windows.Forms.Timer With {.Interval = 40}
                             AddHandler ticker.Tick, AddressOf Answer
                         End If
                         ticker.Start()
                         body()
                         Application.DoEvents()
                     Catch ex As Exception
                         err = ex
                     Finally
                         ticker.Stop()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.WaitOne(30000) Then Throw New TimeoutException("UI thread did not finish; dialogs: " & String.Join(" | ", trace))
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
        If unexpected.Count > 0 Then Throw New Exception("unexpected dialog: " & String.Join(" | ", unexpected))
        If replies.Count > 0 Then Throw New Exception(replies.Count & " expected dialog(s) never opened")
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then top = f
        Next
        If top Is Nothing Then Exit Sub
        seen.Add(top)
        AddHandler top.VisibleChanged, AddressOf Forget
        trace.Add(top.GetType().Name & " " & Message(top))
        If replies.Count > 0 Then
            ' Posted, not run inside this tick: Mono fires no tick while one runs, and a reply may
            ' open the next dialog.
            Dim answerIt = replies.Dequeue()
            top.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      answerIt(top)
                                                  Catch ex As Exception
                                                      unexpected.Add(ex.Message)
                                                      top.Close()
                                                  End Try
                                              End Sub))
        Else
            unexpected.Add(Caption(top) & ": " & Message(top))
            top.DialogResult = DialogResult.Cancel
            top.Close()
        End If
    End Sub

    ''' <summary>A form shown again (a file dialog on its next call) is a new dialog.</summary>
    Private Sub Forget(sender As Object, e As EventArgs)
        Dim f = DirectCast(sender, Form)
        If Not f.Visible Then
            seen.Remove(f)
            RemoveHandler f.VisibleChanged, AddressOf Forget
        End If
    End Sub

    ''' <summary>The text of a message box, or the title of any other form.</summary>
    Public Function Message(f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, f.Text, CStr(fi.GetValue(f)))
    End Function

    Public Function Caption(f As Form) As String
        Return f.Text
    End Function

    ''' <summary>A reply that answers a message box (or any dialog) with the given result.</summary>
    Public Function Reply(result As DialogResult, Optional log As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   If log IsNot Nothing Then log.Add(Message(f))
                   f.DialogResult = result
               End Sub
    End Function

    ''' <summary>A reply that runs code on the dialog, typed as its form class.</summary>
    Public Function Use(Of T As Form)(act As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   If Not TypeOf f Is T Then Throw New Exception("expected " & GetType(T).Name & ", got " & f.GetType().Name & " " & Message(f))
                   act(DirectCast(f, T))
               End Sub
    End Function

    ''' <summary>
    ''' A left click on a cell of an input grid, as the user makes it: the cell becomes current and
    ''' Form1's own CellMouseClick handler of that grid runs (dialogs, IttaiCalc, Tabidou, preview).
    ''' Call it inside Run.
    ''' </summary>
    Public Sub Click(grid As DataGridView, col As Integer, row As Integer)
        grid.CurrentCell = grid(col, row)
        Dim h = GetType(Form1).GetMethod(grid.Name & "_CellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        h.Invoke(gesuidou_ace.My.MyProject.Forms.Form1, {grid, New DataGridViewCellMouseEventArgs(col, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
    End Sub

    ''' <summary>
    ''' A reply to a Save or Open file dialog (Mono's dialog form): types the full path into the
    ''' file name box and presses Save/Open. The name the program proposed goes to log.
    ''' </summary>
    Public Function FileAs(path As String, Optional log As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   Dim all = Flatten(f)
                   Dim box = all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                   If log IsNot Nothing Then log.Add(box.Text)
                   box.Text = path
                   all.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    Private Function Flatten(c As Control) As List(Of Control)
        Dim l As New List(Of Control) From {c}
        For Each ch As Control In c.Controls
            l.AddRange(Flatten(ch))
        Next
        Return l
    End Function

    ''' <summary>The settings file that Form1.DGV2Load reads.</summary>
    Public Function ListFile() As String
        Return IO.Path.Combine(Application.StartupPath, "gridlistdata1.tdb")
    End Function

    ''' <summary>
    ''' Shows the main window once, through its own start path (Form36, then Form9 building a
    ''' right-flow list when no list file exists), and then starts each test from a new input (Sinki).
    ''' </summary>
    Public Sub Fresh()
        If Not started Then
            If IO.File.Exists(ListFile()) Then IO.File.Delete(ListFile())
            Run(Sub() gesuidou_ace.My.MyProject.Forms.Form1.Show(),
                Use(Of Form36)(Sub(f) f.Button1.PerformClick()),
                Reply(DialogResult.OK),
                Use(Of Form9)(Sub(f) f.Button1.PerformClick()))
            started = True
        End If
        Run(Sub()
                With gesuidou_ace.My.MyProject.Forms.Form1
                    .TabControl1.SelectTab(0)
                    Sinki()
                    trueCalc = False
                End With
            End Sub)
    End Sub
End Module
