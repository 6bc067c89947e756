''' <summary>
''' Shared state and helpers for Form1's grids. Dgv2 holds a settings list: pick-list names, default
''' values, report settings and scales. Dgv1 is given 101 rows, and its row 100 stores display
''' settings. Sinki builds a new empty project, and Dgv2risutoR or Dgv2risutoL with Dgv2FormatR or
''' Dgv2FormatL fill the settings list. DataLoad reads a tagged text project into grids 0–5 and
''' restyles them, and IttaiCalc recomputes the derived columns of the grid on the selected tab. The
''' methods work through Form1's default instance and module fields such as no, tabNo, r, trueCalc
''' and owaru, and many of them catch errors and show a message box ending in "M1" rather than
''' rethrowing.
''' </summary>
Module CommonModule1
    ''' <summary>
    ''' The selected index of TabControl1 picks the grid, so tab 0 is Dgv1, tab 1 is Dgv4 and tab 5
    ''' is Dgv8. Sukuroru and IttaiCalc return early on tab 6, and DataLoad loops over 0–5 only, so
    ''' those methods never reach Dgv9 at index 6. The array is filled from Form1's default instance
    ''' when the module is first used, so those grids must exist by then.
    ''' </summary>
    Public Eda() As DataGridView = {Form1.Dgv1, Form1.Dgv4, Form1.Dgv5, Form1.Dgv6, Form1.Dgv7, Form1.Dgv8, Form1.Dgv9}
    ''' <summary>
    ''' Read once when the module is first used. Dgv2risutoR and Dgv2risutoL store the physical
    ''' address of element 0 in Dgv2(17, 84), so an empty array makes that index throw and both
    ''' methods end in their catch.
    ''' </summary>
    Public nics As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
    ''' <summary>
    ''' Module-wide loop counter shared by many methods here. KnteidakaRL also writes the index
    ''' returned by Rows.Add back into it.
    ''' </summary>
    Dim r As Integer
    Dim i As Integer
    ''' <summary>
    ''' Index of the grid being worked on, set from the selected tab. Sinki and DataLoad also use it
    ''' as their For counter, so after those loops it holds 6.
    ''' </summary>
    Public no As Integer
    Dim Gamensyoku As Integer
    ''' <summary>
    ''' Selected tab index, read at the start of Sukuroru and IttaiCalc before either touches a
    ''' grid.
    ''' </summary>
    Public tabNo As Integer
    ''' <summary>
    ''' DataLoad holds this False while the grids are rebuilt from a file and sets it True
    ''' afterwards, on both the success path and the recovery path.
    ''' </summary>
    Public trueCalc As Boolean
    Public xaI As Long
    Public owaru As Boolean = True '終了してアプリケーション閉じてい良いよ判定
    Public true27kar As Boolean
    Public x2000 As String = "2027"

    ''' <summary>
    ''' Moves the current cell of the selected grid to column 16 and scrolls so that the edited row
    ''' stays near the top. Row 20 becomes current cell (16, 16) with row 16 first displayed, which
    ''' leaves row 20 four rows below the top.
    ''' </summary>
    Public Sub Sukuroru()
        Dim Ex As Exception
        Try
            tabNo = Form1.TabControl1.SelectedIndex
            ' Tab 6 has no entry-grid handling here, so nothing is scrolled.
            If tabNo = 6 Then
                Exit Sub
            End If
            no = tabNo
            ' Rows 0–11 are too close to the top to keep four rows above them, so the view goes
            ' back to row 0.
            If Eda(no).CurrentCell.RowIndex < 12 Then
                Eda(no).CurrentCell = Eda(no).Item(16, 0)
                Eda(no).FirstDisplayedScrollingRowIndex = Eda(no).CurrentCell.RowIndex
            Else
                ' Row 12 is the first row that can move up four, giving current row 8 and top row
                ' 8.
                Eda(no).CurrentCell = Eda(no).Item(16, (Eda(no).CurrentCell.RowIndex - 4))
                Eda(no).FirstDisplayedScrollingRowIndex = Eda(no).CurrentCell.RowIndex
            End If
            ' The current cell stays where it is; only the highlight left by setting CurrentCell
            ' is removed.
            Eda(no).ClearSelection()
        Catch Ex
            ' A grid with no current cell makes RowIndex throw and ends here without scrolling.
            MessageBox.Show(era & "M1")

        End Try
    End Sub

    ''' <summary>
    ''' Fills a pick list from Dgv2 column c: one item per row up to RowCount - 2, "" when the cell
    ''' is not a number from min up to, but not including, max, so the list index is the Dgv2 row.
    ''' </summary>
    Public Sub SujiRisuto(lb As ListBox, c As Integer, min As Single, max As Single)
        Dim n As Single
        lb.Items.Clear()
        For k As Integer = 0 To Form1.Dgv2.RowCount - 2
            ' AndAlso binds more loosely than And, so both bounds are tested only after the parse
            ' succeeds. With min 0 and max 10, "9.5" adds the cell text as written, while "10" and
            ' "abc" add "".
            If Single.TryParse(Form1.Dgv2(c, k).Value, n) AndAlso n >= min And n < max Then
                lb.Items.Add(Form1.Dgv2(c, k).Value)
            Else
                lb.Items.Add("")
            End If
        Next
    End Sub

    ''' <summary>
    ''' A scale typed into a scale dialog: a number from min to max goes into Dgv1(col, 100) and its
    ''' toolbar label ("1/" and the value), and True is returned; otherwise a message and False.
    ''' </summary>
    Public Function SyukusyakuNyuuryoku(s As String, min As Single, max As Single, col As Integer, label As ToolStripItem, caption As String) As Boolean
        Dim v As Single
        ' The bounds are inclusive. With min 50 and max 1000, "1000" is accepted, while "1001",
        ' "49" and "" show the message and change nothing.
        If Single.TryParse(s, v) = False OrElse v < min OrElse v > max Then
            MessageBox.Show(min & " ～ " & max & " の数値を入力してください。", caption)
            Return False
        End If
        ' Clears owaru, so the close check its field comment describes no longer treats the
        ' application as free to close.
        owaru = False
        ' The parsed number is written back, so "0200" is stored as "200" and the label shows
        ' "1/200".
        Form1.Dgv1(col, 100).Value = CStr(v)
        label.Text = "1/" & v
        Return True
    End Function

    ''' <summary>
    ''' Styles Dgv1 and writes the start values of row 0 and the settings of row 100 from Dgv2. It
    ''' needs at least 101 rows, which KnteidakaRL adds, so Sinki and DataLoad's recovery path both
    ''' call KnteidakaRL first.
    ''' </summary>
    Public Sub Dgv1StatData()
        'リストの管渠桝スタートデータセット
        Dim Ex As Exception
        Dim tempF As Single
        Try
            With Form1
                ' The letter in Dgv2(17, 60) picks the row colours. An unknown or empty value
                ' falls to Case Else, which matches "S". Neither Dgv2seizudata nor Dgv2_17 writes
                ' row 60 or row 61.
                Select Case CStr(.Dgv2(17, 60).Value)
                    Case "S"
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.White
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
                    Case "I"
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.White
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.Ivory
                    Case "B"
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.White
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
                    Case "W"
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.White
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.White
                    Case "M"
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.MintCream
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    Case Else
                        .Dgv1.RowsDefaultCellStyle.BackColor = Color.White
                        .Dgv1.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
                End Select

                ' Column 13 of row 0 must be numeric, because IttaiCalc adds each row's column 12
                ' onto the column 13 value of the row before it.
                .Dgv1.Item(12, 0).Value = "0.00"
                .Dgv1.Item(13, 0).Value = "0.00"
                .Dgv1.Item(14, 0).Value = "--"
                .Dgv1.Item(15, 0).Value = "--"
                .Dgv1.Item(16, 0).Value = "--"
                .Dgv1.Item(17, 0).Value = "--"
                .Dgv1.Item(18, 0).Value = "--"
                .Dgv1.Item(19, 0).Value = "--"


                ' Reuses the shared counter r, so any caller looping on r loses its position.
                For r = 12 To 13 '右寄せ
                    .Dgv1.Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomRight
                Next
                For r = 14 To 19
                    .Dgv1.Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomCenter
                Next

                .Dgv1.Item(7, 0).Style.ForeColor = Color.Blue
                .Dgv1.Item(12, 0).Style.ForeColor = Color.Gray
                .Dgv1.Item(12, 0).Style.Font = New Font(.Dgv1.Font, FontStyle.Regular)
                .Dgv1.Item(14, 0).Style.ForeColor = Color.Gray
                .Dgv1.Item(15, 0).Style.ForeColor = Color.Gray

                .Dgv1.Item(7, 0).Style.Font = New Font("MS UI Gothic", 12, FontStyle.Bold)

                I0 = 101607131223

                ' In row 100, columns 0–14 get a visible "." and columns 15–20 get MintCream text.
                ' Columns 15–20 carry the settings that DataLoad later reads back: 15 must be
                ' numeric, 16 holds the direction, 17–19 hold the scales and 20 holds the text
                ' shown in ToolStripLabel1.
                For r = 0 To 14
                    .Dgv1.Item(r, 100).Style.ForeColor = Color.Black
                    .Dgv1.Item(r, 100).Style.Font = New Font(.Dgv1.Font, FontStyle.Regular)
                    .Dgv1.Item(r, 100).Value = "."
                Next
                For r = 15 To 20
                    .Dgv1.Item(r, 100).Style.ForeColor = Color.MintCream
                Next
                ' DataLoad requires a number in row 100 column 15, and "0" meets that.
                .Dgv1.Item(15, 100).Value = "0"

                ' Scale from Dgv2(15, 0). A non-number is replaced with 200 in Dgv2, in Dgv1(19,
                ' 100) and in the label, so all three stay equal.
                If Not Single.TryParse(.Dgv2(15, 0).Value, tempF) Then
                    .ToolStripLabel2.Text = "1/200"
                    .Dgv1.Item(19, 100).Value = "200"
                    .Dgv2(15, 0).Value = "200"
                Else
                    ' Both CSng calls run only after the parse has succeeded. The range is 50–1000
                    ' inclusive: "30" becomes 200 everywhere, while "500" is copied and shown as
                    ' "1/500".
                    If CSng(.Dgv2(15, 0).Value) > 1000 Or CSng(.Dgv2(15, 0).Value) < 50 Then
                        .ToolStripLabel2.Text = "1/200"
                        .Dgv1.Item(19, 100).Value = "200"
                        .Dgv2(15, 0).Value = "200"
                    Else
                        .Dgv1.Item(19, 100).Value = CStr(.Dgv2(15, 0).Value)
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    End If
                End If

                ' Same scheme for Dgv2(15, 1) into Dgv1(18, 100) and ToolStripLabel3, with range
                ' 10–140 and default 50.
                If Not Single.TryParse(.Dgv2(15, 1).Value, tempF) Then
                    .ToolStripLabel3.Text = "1/50"
                    .Dgv1.Item(18, 100).Value = "50"
                    .Dgv2(15, 1).Value = "50"
                Else
                    If CSng(.Dgv2(15, 1).Value) > 140 Or CSng(.Dgv2(15, 1).Value) < 10 Then
                        .ToolStripLabel3.Text = "1/50"
                        .Dgv1.Item(18, 100).Value = "50"
                        .Dgv2(15, 1).Value = "50"
                    Else
                        .Dgv1.Item(18, 100).Value = CStr(.Dgv2(15, 1).Value)
                        .ToolStripLabel3.Text = "1/" & CStr(.Dgv2(15, 1).Value)
                    End If
                End If

                ' Same scheme for Dgv2(15, 2) into Dgv1(17, 100) and ToolStripLabel5, with range
                ' 20–1000 and default 200.
                If Not Single.TryParse(.Dgv2(15, 2).Value, tempF) Then
                    .ToolStripLabel5.Text = "1/200"
                    .Dgv1.Item(17, 100).Value = "200"
                    .Dgv2(15, 2).Value = "200"
                Else
                    If CSng(.Dgv2(15, 2).Value) > 1000 Or CSng(.Dgv2(15, 2).Value) < 20 Then
                        .ToolStripLabel5.Text = "1/200"
                        .Dgv1.Item(17, 100).Value = "200"
                        .Dgv2(15, 2).Value = "200"
                    Else
                        .Dgv1.Item(17, 100).Value = CStr(.Dgv2(15, 2).Value)
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv2(15, 2).Value)
                    End If
                End If

                ' The value must parse as a number and then match "1" or "2" exactly as text.
                ' "1.0" parses but matches neither, so it falls to "1". Unlike the scales, Dgv2 is
                ' not rewritten here.
                If Not Single.TryParse(.Dgv2(17, 61).Value, tempF) Then
                    .ToolStripLabel6.Text = "西→東"
                    .Dgv1.Item(16, 100).Value = "1"
                Else
                    If CStr(.Dgv2(17, 61).Value) = "1" Then
                        .ToolStripLabel6.Text = "西→東"
                        .Dgv1.Item(16, 100).Value = "1"
                    ElseIf CStr(.Dgv2(17, 61).Value) = "2" Then
                        .ToolStripLabel6.Text = "西←東"
                        .Dgv1.Item(16, 100).Value = "2"
                    Else
                        .ToolStripLabel6.Text = "西→東"
                        .Dgv1.Item(16, 100).Value = "1"
                    End If
                End If
            End With
        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new empty project. Dgv1 is cleared before KnteidakaRL because that method counts
    ''' rows from the index Rows.Add returns, and Dgv1StatData runs after it because it writes row
    ''' 100.
    ''' </summary>
    Public Sub Sinki()
        '一覧リストの新規作成
        Form1.Dgv1.Rows.Clear()
        KnteidakaRL()
        Dgv1StatData()
        ' Clears only grids 1–5 (Dgv4–Dgv8), since Dgv1 was cleared above. The loop leaves no at
        ' 6.
        For no = 1 To 5
            Eda(no).Rows.Clear()
        Next
        EdaKandakaRL()
        EdaDgvStatData()

        ' Clears the file name, marks the project as free to close, and plays the chime when
        ' Dgv2(17, 0) is "1".
        Form1.ToolStripLabel1.Text = ""
        owaru = True
        Ongaku()
    End Sub


    ''' <summary>
    ''' Each Ongaku sub plays only when Dgv2(17,0) is "1". The file is read before playing, so a
    ''' missing file fails here, where it is ignored, and not later on the player's own thread.
    ''' </summary>
    Public Sub Ongaku()
        Dim Ex As Exception
        Try
            If CStr(Form1.Dgv2(17, 0).Value) = "1" Then
                My.Computer.Audio.Play(My.Computer.FileSystem.ReadAllBytes("c:\windows\media\chimes.wav"), AudioPlayMode.Background)
            End If
        Catch Ex
        End Try
    End Sub
    Public Sub Ongaku1()
        Dim Ex As Exception
        Try
            If CStr(Form1.Dgv2(17, 0).Value) = "1" Then
                My.Computer.Audio.Play(My.Computer.FileSystem.ReadAllBytes("c:\windows\media\chord.wav"), AudioPlayMode.Background)
            End If
        Catch Ex
        End Try
    End Sub
    Public Sub Ongaku2()
        Dim Ex As Exception
        Try
            If CStr(Form1.Dgv2(17, 0).Value) = "1" Then
                My.Computer.Audio.Play(My.Computer.FileSystem.ReadAllBytes("c:\windows\media\notify.wav"), AudioPlayMode.Background)
            End If
        Catch Ex
        End Try
    End Sub
    Public Sub Ongaku4()
        Dim Ex As Exception
        Try
            If CStr(Form1.Dgv2(17, 0).Value) = "1" Then
                My.Computer.Audio.Play(My.Computer.FileSystem.ReadAllBytes("c:\windows\media\tada.wav"), AudioPlayMode.Background)
            End If
        Catch Ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills Dgv2 with one preset list. Column 1 names items by row, and columns 2 and 3 hold
    ''' numbers for some rows; column 3 matches the angle in the name, so "45 L" gets "45.0". Row 0
    ''' of columns 4–15 holds defaults and column 16 holds help text. Rows left out stay empty and
    ''' become "" in SujiRisuto's pick lists, which keeps each list index equal to its Dgv2 row.
    ''' </summary>
    Public Sub Dgv2risutoR()
        Dim Ex As Exception
        Try
            With Form1
                .Dgv2(1, 0).Value = "UTK 100*75-150"
                .Dgv2(1, 1).Value = "UTW 100*75-150"
                .Dgv2(1, 2).Value = "U T 100*75-150"
                .Dgv2(1, 4).Value = "45 YS 100-150"
                .Dgv2(2, 4).Value = "3.0"
                .Dgv2(1, 5).Value = "90 YS 100-150"
                .Dgv2(2, 5).Value = "3.0"
                .Dgv2(1, 7).Value = "45 L 100-150"
                .Dgv2(3, 7).Value = "45.0"
                .Dgv2(1, 8).Value = "90 L 100-150"
                .Dgv2(3, 8).Value = "90.0"
                .Dgv2(1, 9).Value = "既90 L 100-150"
                .Dgv2(3, 9).Value = "90.0"
                .Dgv2(1, 10).Value = "90 Y 100-150"
                .Dgv2(1, 11).Value = "S T 100-150"
                .Dgv2(1, 13).Value = "公共マス 100-200"
                .Dgv2(1, 15).Value = "OUT90L 100*75-150"
                .Dgv2(3, 15).Value = "90.0"
                .Dgv2(1, 16).Value = "OUT45L 100*75-150"
                .Dgv2(3, 16).Value = "45.0"
                .Dgv2(1, 17).Value = "U T-L 100*75-150"
                .Dgv2(3, 17).Value = "90.0"
                .Dgv2(1, 18).Value = "U T45L 100*75-150"
                .Dgv2(3, 18).Value = "45.0"
                .Dgv2(1, 20).Value = "D R 100-150"
                .Dgv2(2, 20).Value = "31.0"
                .Dgv2(1, 21).Value = "D R 100-200"
                .Dgv2(2, 21).Value = "31.0"
                .Dgv2(1, 23).Value = "WLS 100-150"
                .Dgv2(2, 23).Value = "3.0"
                .Dgv2(1, 24).Value = "LWS 100-150"
                .Dgv2(2, 24).Value = "3.0"
                .Dgv2(1, 25).Value = "YWS 100-150"
                .Dgv2(2, 25).Value = "3.0"
                .Dgv2(1, 26).Value = "WYS 100-150"
                .Dgv2(2, 26).Value = "3.0"
                .Dgv2(1, 27).Value = "90WYS 100-150"
                .Dgv2(2, 27).Value = "5.0"

                .Dgv2(1, 29).Value = "DRY 100*100-150"
                .Dgv2(2, 29).Value = "31.0"
                .Dgv2(1, 30).Value = "DRY 100*75-150"
                .Dgv2(2, 30).Value = "31.0"
                .Dgv2(1, 31).Value = "DRW 100*100-150"
                .Dgv2(2, 31).Value = "31.0"
                .Dgv2(1, 32).Value = "DRクロス 100*100-150"
                .Dgv2(2, 32).Value = "31.0"
                .Dgv2(1, 33).Value = "DRクロス 100*75-150"
                .Dgv2(2, 33).Value = "31.0"
                .Dgv2(1, 35).Value = "HYS 100*100-150"
                .Dgv2(2, 35).Value = "3.0"
                .Dgv2(1, 36).Value = "HYS 100*75-150"
                .Dgv2(2, 36).Value = "3.0"
                .Dgv2(1, 38).Value = "45 L 100-200"
                .Dgv2(3, 38).Value = "45.0"
                .Dgv2(1, 39).Value = "90 L 100-200"
                .Dgv2(3, 39).Value = "90.0"
                .Dgv2(1, 40).Value = "22 1/2 L 100-200"
                .Dgv2(3, 40).Value = "22.5"
                .Dgv2(1, 41).Value = "90 Y 100-200"
                .Dgv2(1, 43).Value = "45 YS 100-200"
                .Dgv2(2, 43).Value = "3.0"
                .Dgv2(1, 44).Value = "90 YS 100-200"
                .Dgv2(2, 44).Value = "3.0"
                .Dgv2(1, 46).Value = "S T 100-200"
                .Dgv2(1, 48).Value = "合併処理浄化槽"
                .Dgv2(1, 50).Value = "号マンホール内径90"
                .Dgv2(1, 51).Value = "号マンホール内径75"
                .Dgv2(1, 52).Value = "既マンホール内径90"
                ' Rows 0–1 of column 5 get "3.0" and "5.0". Dgv2FormatR continues column 5 from
                ' row 2 with 30.0 to 60.0.
                .Dgv2(4, 0).Value = "右"
                .Dgv2(4, 1).Value = "左"
                .Dgv2(5, 0).Value = "3.0"
                .Dgv2(5, 1).Value = "5.0"
                ' "9.690" is the start value that KnteidakaRL falls back to under the "end1"
                ' marker. The L list uses "9.000", the "end16" fallback.
                .Dgv2(6, 0).Value = "9.690"
                .Dgv2(7, 0).Value = "10.00"
                .Dgv2(9, 0).Value = "2.0"
                .Dgv2(10, 0).Value = "VU"
                .Dgv2(11, 0).Value = "100"
                .Dgv2(12, 0).Value = "110"
                .Dgv2(13, 0).Value = "8"
                .Dgv2(14, 0).Value = "1"
                ' The three scales match the fallbacks in Dgv1StatData: 200, 50 and 200.
                .Dgv2(15, 0).Value = "200"
                .Dgv2(15, 1).Value = "50"
                .Dgv2(15, 2).Value = "200"
                .Dgv2(16, 0).Value = "  すぐにリストの変更は必要はありません"
                .Dgv2(16, 2).Value = "①上段の赤文字が初期値で入力欄に自動入力します"
                .Dgv2(16, 4).Value = "②No.列の赤文字が初期値で入力欄に自動入力します"
                .Dgv2(16, 6).Value = "③管種設定５項目の赤色文字のリスト変更だけ下記④方法です"
                .Dgv2(16, 8).Value = "④メニュー⇒設定から管種設定の赤文字５項目を一括変更できます"
                .Dgv2(16, 10).Value = "⑤青色文字の表示横3列は、インバートマス、段差、角度をセットにします"
                .Dgv2(16, 11).Value = "　リスト欄で横3列並びを合せておくと入力欄にワンクリックで一括入力できます　"
                ' Stores the physical address of the first network interface as text in column 17
                ' row 84.
                .Dgv2(17, 84).Value = nics(0).GetPhysicalAddress.ToString
                ' Writes column 17 of rows 0–58, then 63–101. Row 0 is set to "1", which turns on
                ' the Ongaku sounds.
                Dgv2seizudata()
                Dgv2_17()
            End With

        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as Dgv2risutoR with a different row order. Here row 0 is "公共マス 100-200", which
    ''' sits at row 13 in the R list, and the manholes are at rows 52–54 instead of 50–52. Rows
    ''' 23–48 repeat the R list, with "取 付 管" and "COA 150" added at rows 49–50.
    ''' </summary>
    Public Sub Dgv2risutoL()
        Dim Ex As Exception
        Try
            With Form1
                .Dgv2(1, 0).Value = "公共マス 100-200"
                .Dgv2(1, 1).Value = "D R 100-150"
                .Dgv2(2, 1).Value = "31.0"
                .Dgv2(1, 2).Value = "D R 100-200"
                .Dgv2(2, 2).Value = "31.0"
                .Dgv2(1, 4).Value = "45 L 100-150"
                .Dgv2(3, 4).Value = "45.0"
                .Dgv2(1, 5).Value = "90 L 100-150"
                .Dgv2(3, 5).Value = "90.0"
                .Dgv2(1, 6).Value = "22 1/2 L 100-150"
                .Dgv2(3, 6).Value = "22.5"
                .Dgv2(1, 7).Value = "90 Y 100-150"
                .Dgv2(1, 8).Value = "既90 L 100-150"
                .Dgv2(3, 8).Value = "90.0"
                .Dgv2(1, 9).Value = "45 YS 100-150"
                .Dgv2(2, 9).Value = "3.0"
                .Dgv2(1, 10).Value = "90 YS 100-150"
                .Dgv2(2, 10).Value = "3.0"
                .Dgv2(1, 12).Value = "U T 100*75-150"
                .Dgv2(1, 13).Value = "UTW 100*75-150"
                .Dgv2(1, 14).Value = "UTK 100*75-150"

                .Dgv2(1, 16).Value = "OUT90L 100*75-150"
                .Dgv2(3, 16).Value = "90.0"
                .Dgv2(1, 17).Value = "OUT45L 100*75-150"
                .Dgv2(3, 17).Value = "45.0"
                .Dgv2(1, 18).Value = "U T-L 100*75-150"
                .Dgv2(3, 18).Value = "90.0"
                .Dgv2(1, 19).Value = "U T45L 100*75-150"
                .Dgv2(3, 19).Value = "45.0"
                .Dgv2(1, 21).Value = "S T 100-150"
                .Dgv2(1, 23).Value = "WLS 100-150"
                .Dgv2(2, 23).Value = "3.0"
                .Dgv2(1, 24).Value = "LWS 100-150"
                .Dgv2(2, 24).Value = "3.0"
                .Dgv2(1, 25).Value = "YWS 100-150"
                .Dgv2(2, 25).Value = "3.0"
                .Dgv2(1, 26).Value = "WYS 100-150"
                .Dgv2(2, 26).Value = "3.0"
                .Dgv2(1, 27).Value = "90WYS 100-150"
                .Dgv2(2, 27).Value = "5.0"
                .Dgv2(1, 29).Value = "DRY 100*100-150"
                .Dgv2(2, 29).Value = "31.0"
                .Dgv2(1, 30).Value = "DRY 100*75-150"
                .Dgv2(2, 30).Value = "31.0"
                .Dgv2(1, 31).Value = "DRW 100*100-150"
                .Dgv2(2, 31).Value = "31.0"
                .Dgv2(1, 32).Value = "DRクロス 100*100-150"
                .Dgv2(2, 32).Value = "31.0"
                .Dgv2(1, 33).Value = "DRクロス 100*75-150"
                .Dgv2(2, 33).Value = "31.0"
                .Dgv2(1, 35).Value = "HYS 100*100-150"
                .Dgv2(2, 35).Value = "3.0"
                .Dgv2(1, 36).Value = "HYS 100*75-150"
                .Dgv2(2, 36).Value = "3.0"
                .Dgv2(1, 38).Value = "45 L 100-200"
                .Dgv2(3, 38).Value = "45.0"
                .Dgv2(1, 39).Value = "90 L 100-200"
                .Dgv2(3, 39).Value = "90.0"
                .Dgv2(1, 40).Value = "22 1/2 L 100-200"
                .Dgv2(3, 40).Value = "22.5"
                .Dgv2(1, 41).Value = "90 Y 100-200"
                .Dgv2(1, 43).Value = "45 YS 100-200"
                .Dgv2(2, 43).Value = "3.0"
                .Dgv2(1, 44).Value = "90 YS 100-200"
                .Dgv2(2, 44).Value = "3.0"
                .Dgv2(1, 46).Value = "S T 100-200"
                .Dgv2(1, 48).Value = "合併処理浄化槽"
                .Dgv2(1, 49).Value = "取 付 管"
                .Dgv2(1, 50).Value = "COA 150"
                .Dgv2(1, 52).Value = "号マンホール内径90"
                .Dgv2(1, 53).Value = "号マンホール内径75"
                .Dgv2(1, 54).Value = "既マンホール内径90"
                .Dgv2(4, 0).Value = "右"
                .Dgv2(4, 1).Value = "左"
                .Dgv2(5, 0).Value = "3.0"
                .Dgv2(5, 1).Value = "5.0"
                ' "9.000" is the start value that KnteidakaRL falls back to under the "end16"
                ' marker.
                .Dgv2(6, 0).Value = "9.000"
                .Dgv2(7, 0).Value = "10.00"
                .Dgv2(9, 0).Value = "2.0"
                .Dgv2(10, 0).Value = "VU"
                .Dgv2(11, 0).Value = "100"
                .Dgv2(12, 0).Value = "110"
                .Dgv2(13, 0).Value = "8"
                .Dgv2(14, 0).Value = "1"
                .Dgv2(15, 0).Value = "200"
                .Dgv2(15, 1).Value = "50"
                .Dgv2(15, 2).Value = "200"
                .Dgv2(16, 0).Value = "  すぐにリストの変更は必要はありません"
                .Dgv2(16, 2).Value = "①上段の赤文字が初期値で入力欄に自動入力します"
                .Dgv2(16, 4).Value = "②No.列の赤文字が初期値で入力欄に自動入力します"
                .Dgv2(16, 6).Value = "③管種設定５項目の赤色文字のリスト変更だけ下記④方法です"
                .Dgv2(16, 8).Value = "④メニュー⇒設定から管種設定の赤文字５項目を一括変更できます"
                .Dgv2(16, 10).Value = "⑤青色文字の表示横3列は、インバートマス、段差、角度をセットにします"
                .Dgv2(16, 11).Value = "　リスト欄で横3列並びを合せておくと入力欄にワンクリックで一括入力できます　"
                .Dgv2(17, 84).Value = nics(0).GetPhysicalAddress.ToString
                Dgv2seizudata()
                Dgv2_17()
            End With

        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub
    ''' <summary>
    ''' Adds Dgv1's rows and sets the start value Dgv1(7, 0) from Dgv2(6, 0). The accepted window
    ''' and the fallback are chosen by the marker in Dgv2(1, 300), which must be "end1" or "end16".
    ''' </summary>
    Public Sub KnteidakaRL()
        Dim Ex As Exception
        ' Created before Try so that the catch can show it; on success the form is created but
        ' never shown.
        Dim SForm9 As New Form9
        Try
            Dim tempF As Single
            With Form1
                ' Rows.Add returns the new row's index, which is written back into r. On an empty
                ' grid that index equals r, so rows 0–100 are added (101 rows). If rows already
                ' exist, r jumps ahead and fewer rows are added, which is why callers clear Dgv1
                ' first.
                For r = 0 To 100
                    r = .Dgv1.Rows.Add()
                Next
                ' A non-numeric start value falls back to the marker's default. Any other marker
                ' throws, and the catch then clears Dgv1.
                If Not Single.TryParse(.Dgv2(6, 0).Value, tempF) Then
                    If CStr(.Dgv2(1, 300).Value) = "end1" Then
                        .Dgv1.Item(7, 0).Value = "9.690"
                    ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                        .Dgv1.Item(7, 0).Value = "9.000"
                    Else
                        Throw New Exception("リストデータ形式エラーKnte")
                    End If
                Else
                    If CStr(.Dgv2(1, 300).Value) = "end1" Then
                        ' For "end1", values strictly between 9.59 and 9.69 are kept as typed:
                        ' "9.65" stays, and "9.80" becomes "9.690" in both grids. Dgv2FormatR's
                        ' column 6 runs from 9.80 down to 8.81, so values such as 9.60 to 9.68
                        ' fall in this window.
                        If CSng(.Dgv2(6, 0).Value) > 9.59 And CSng(.Dgv2(6, 0).Value) < 9.69 Then
                            .Dgv1.Item(7, 0).Value = .Dgv2(6, 0).Value
                        Else
                            .Dgv2(6, 0).Value = "9.690"
                            .Dgv1.Item(7, 0).Value = "9.690"
                        End If
                    ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                        ' For "end16", values strictly between 9 and 9.11 are kept: "9.05" stays,
                        ' and "9.30" becomes "9.000". Dgv2FormatL's column 6 runs from 9.30 down
                        ' to 8.31, so 9.01 to 9.10 fall in this window.
                        If CSng(.Dgv2(6, 0).Value) > 9 And CSng(.Dgv2(6, 0).Value) < 9.11 Then
                            .Dgv1.Item(7, 0).Value = .Dgv2(6, 0).Value
                        Else
                            .Dgv2(6, 0).Value = "9.000"
                            .Dgv1.Item(7, 0).Value = "9.000"
                        End If
                    Else
                        Throw New Exception("リストデータ形式エラーKnte")
                    End If
                End If

            End With
        Catch Ex
            ' Any failure, including an unknown marker, leaves Dgv1 with no rows and opens Form9
            ' modally.
            MessageBox.Show(era & "M1")
            Form1.Dgv1.Rows.Clear()
            SForm9.ShowDialog()

        End Try
    End Sub

    ''' <summary>
    ''' Red marks the defaults in row 0 (columns 6, 7, 9 and 10–14) and the three scales in column
    ''' 15 rows 0–2, which are also left editable. Row 300 columns 0–17 get the same fore and back
    ''' colour and become read-only, so the "end1"/"end16" marker in column 1 cannot be edited in
    ''' the grid.
    ''' </summary>
    Public Sub Dgv2ForeColor()
        Dim Ex As Exception
        Try
            With Form1
                .Dgv2(6, 0).Style.ForeColor = Color.Red
                .Dgv2(7, 0).Style.ForeColor = Color.Red
                .Dgv2(9, 0).Style.ForeColor = Color.Red
                For r = 10 To 14
                    .Dgv2(r, 0).Style.ForeColor = Color.Red
                Next
                For r = 0 To 2
                    .Dgv2(15, r).Style.ForeColor = Color.Red
                    .Dgv2(15, r).ReadOnly = False
                Next

                For r = 0 To 17
                    .Dgv2(r, 300).Style.ForeColor = Color.DarkGray
                    .Dgv2(r, 300).Style.BackColor = Color.DarkGray
                    .Dgv2(r, 300).ReadOnly = True
                Next

            End With
        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the value columns of rows 1 and below with generated number series. Row 0 defaults and
    ''' the marker row 300 are left as they are.
    ''' </summary>
    Public Sub Dgv2FormatR()
        Dim Ex As Exception
        Try
            With Form1
                ' Columns 10–14 become "-" for rows 1–299, while row 0 keeps defaults such as
                ' "VU", "100" and "110".
                For R1 As Integer = 1 To 299
                    For R2 As Integer = 10 To 14
                        .Dgv2(R2, R1).Value = "-"
                    Next
                Next
                ' Starts at row 3 because rows 0–2 of column 15 hold the three scales.
                For R1 As Integer = 3 To 299
                    .Dgv2(15, R1).Value = "-"
                Next

                ' (981 − r) / 100 gives 9.80 at r = 1 and 8.81 at r = 100, in steps of 0.01.
                For r = 1 To 100
                    .Dgv2(6, r).Value = Format(CSng(981 - r) / 100, "###0.##0")
                Next
                ' (1051 − r) / 100 gives 10.50 down to 9.51 for rows 1–100.
                For r = 1 To 100
                    .Dgv2(7, r).Value = Format(CSng(1051 - r) / 100, "###0.#0")
                Next
                ' (5 + r) / 10 gives 0.5 at row 0 up to 12.0 at row 115, overwriting row 0 as
                ' well.
                For r = 0 To 115
                    .Dgv2(8, r).Value = Format(CSng(5 + r) / 10, "###0.#0")
                Next
                ' r / 10 gives 0.1 to 3.0 for rows 1–30, and row 0 keeps its default "2.0".
                For r = 1 To 30
                    .Dgv2(9, r).Value = Format(CSng(0 + r) / 10, "###0.0")
                Next
                ' (280 + 10r) / 10 equals 28 + r, so rows 2–32 get 30.0 to 60.0, following "3.0"
                ' and "5.0" in rows 0–1.
                For r = 2 To 32
                    .Dgv2(5, r).Value = Format(CSng(280 + r * 10) / 10, "###0.0")
                Next

            End With

        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub

    ''' <summary>
    ''' Same as Dgv2FormatR except for column 6 and a catch that also shows the exception text.
    ''' </summary>
    Public Sub Dgv2FormatL()
        Dim Ex As Exception
        Try
            With Form1
                For R1 As Integer = 1 To 299
                    For R2 As Integer = 10 To 14
                        .Dgv2(R2, R1).Value = "-"
                    Next
                Next
                For R1 As Integer = 3 To 299
                    .Dgv2(15, R1).Value = "-"
                Next

                ' (931 − r) / 100 gives 9.30 at r = 1 down to 8.31 at r = 100, and its 9.01–9.10
                ' part lies inside the "end16" window.
                For r = 1 To 100
                    .Dgv2(6, r).Value = Format(CSng(931 - r) / 100, "###0.##0")
                Next
                For r = 1 To 100
                    .Dgv2(7, r).Value = Format(CSng(1051 - r) / 100, "###0.#0")
                Next

                For r = 0 To 115
                    .Dgv2(8, r).Value = Format(CSng(5 + r) / 10, "###0.#0")
                Next
                For r = 1 To 30
                    .Dgv2(9, r).Value = Format(CSng(0 + r) / 10, "###0.0")
                Next
                For r = 2 To 32
                    .Dgv2(5, r).Value = Format(CSng(280 + r * 10) / 10, "###0.0")
                Next

            End With

        Catch Ex
            MessageBox.Show(era & "M1")
            MessageBox.Show("M1Dgv2FormatL" & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Asks for a .wri project file, reads 101 rows into each of grids 0–5, then restyles them and
    ''' checks Dgv1's row 100 settings. If the second stage fails, it rebuilds an empty project the
    ''' way Sinki does.
    ''' </summary>
    Public Sub DataLoad()
        Dim LoadData(20) As String
        Dim Filename As String
        Dim tempF As Single
        Dim F_R As System.IO.StreamReader
        Dim tempS As String
        Dim rowsRead As Integer
        With Form1
            .OpenFileDialog2.Filter = "テキスト(*.wri)|*.wri"
            .OpenFileDialog2.DefaultExt = "wri"
            .OpenFileDialog2.FileName = ""


            ' Cancelling the dialog leaves the grids and the labels as they were.
            If .OpenFileDialog2.ShowDialog() = DialogResult.OK Then

                Filename = .OpenFileDialog2.FileName
                ' The path shown here is replaced by Dgv1(20, 100) on success and cleared on
                ' failure.
                .ToolStripLabel1.Text = Filename
            Else
                Exit Sub
            End If
        End With

        Try
            ' Tags are compared as decoded text, so the file must be written in the encoding that
            ' Encoding.Default selects for them to match.
            F_R = New System.IO.StreamReader(Filename, System.Text.Encoding.Default)
            '推奨設定は、......StreamReader(ファイル名, System.Text.Encoding.GetEncoding("shift_jis"))
            '今回は　("") System.Text.Encoding.Defaultとしました
        Catch Ex As Exception
            MessageBox.Show("ファイルオープンエラー: " & Ex.Message)
            Exit Sub
        End Try

        ' Both flags stay False until the grids are fully rebuilt.
        trueCalc = False
        truefm35 = False

        Try
            ' Each row is 21 lines whose first four characters are a bracketed tag, ending with
            ' [備考]. The tag order gives the column index, so [距離] is column 12 and [勾配] is column
            ' 14. A full file is 6 grids × 101 rows × 21 lines = 12,726 lines.
            For no = 0 To 5
                Eda(no).Rows.Clear()
                rowsRead = 0
                Do Until rowsRead = 101

                    tempS = F_R.ReadLine()
                    ' At end of file ReadLine returns Nothing, and Substring then throws. A line
                    ' shorter than four characters also throws, so a short file ends in the outer
                    ' catch with later grids left partly filled.
                    If tempS.Substring(0, 4) = "[番号]" Then
                        LoadData(0) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[桝種]" Then
                        LoadData(1) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[桝段]" Then
                        LoadData(2) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[桝角]" Then
                        LoadData(3) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[桝向]" Then
                        LoadData(4) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[管底]" Then
                        LoadData(5) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[管差]" Then
                        LoadData(6) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[管高]" Then
                        LoadData(7) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[差高]" Then
                        LoadData(8) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[土被]" Then
                        LoadData(9) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[土差]" Then
                        LoadData(10) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[地盤]" Then
                        LoadData(11) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[距離]" Then
                        LoadData(12) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[追加]" Then
                        LoadData(13) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[勾配]" Then
                        LoadData(14) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[管種]" Then
                        LoadData(15) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[呼径]" Then
                        LoadData(16) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[管値]" Then
                        LoadData(17) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[線色]" Then
                        LoadData(18) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[線種]" Then
                        LoadData(19) = tempS.Substring(4)
                    ElseIf tempS.Substring(0, 4) = "[備考]" Then
                        ' Only [備考] adds a row. LoadData is reused from record to record, so a tag
                        ' missing from one record keeps the previous record's value.
                        LoadData(20) = tempS.Substring(4)
                        Eda(no).Rows.Add(LoadData)
                        rowsRead = rowsRead + 1

                    Else
                        ' An unknown tag ends this grid early with fewer rows, and the next grid
                        ' carries on reading from the following line.
                        MessageBox.Show("データファイル形式エラーCo")
                        Exit Do
                    End If
                Loop

            Next no

        Catch Ex As Exception
            MessageBox.Show("ファイル読込エラー: " & Ex.Message)
        Finally
            ' Runs on both the normal and the error path, so the file is always closed once
            ' opened.
            F_R.Close()
            '関数の途中で終了しても必ず実行
        End Try

        Try
            With Form1
                For no = 0 To 5

                    ' Same colour choice as Dgv1StatData, applied to each of grids 0–5.
                    Select Case CStr(.Dgv2(17, 60).Value)
                        Case "S" '標準色
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
                        Case "I"
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.Ivory
                        Case "B"
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
                        Case "W"
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.White
                        Case "M"
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.MintCream
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        Case Else
                            Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                            Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke

                    End Select

                    For r = 12 To 13 '右寄せ
                        Eda(no).Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomRight
                    Next
                    For r = 14 To 19
                        Eda(no).Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomCenter
                    Next

                    ' Grid 0 shows its row 0 column 7 value in blue, while the other grids show
                    ' columns 0–11 of row 0 in brown.
                    If no = 0 Then
                        Eda(no).Item(7, 0).Style.ForeColor = Color.Blue
                    Else
                        For r = 0 To 11
                            Eda(no).Item(r, 0).Style.ForeColor = Color.Brown
                        Next
                    End If


                    Eda(no).Item(12, 0).Style.ForeColor = Color.Gray
                    Eda(no).Item(12, 0).Style.Font = New Font(Eda(no).Font, FontStyle.Regular)
                    Eda(no).Item(14, 0).Style.ForeColor = Color.Gray
                    Eda(no).Item(15, 0).Style.ForeColor = Color.Gray

                    Eda(no).Item(7, 0).Style.Font = New Font("MS UI Gothic", 12, FontStyle.Bold)


                    ' Any grid with fewer than 101 rows throws here at row 100, which sends the
                    ' load to the recovery catch.
                    For r = 0 To 14
                        Eda(no).Item(r, 100).Style.Font = New Font(Eda(no).Font, FontStyle.Regular)

                    Next
                    For r = 15 To 20
                        Eda(no).Item(r, 100).Style.ForeColor = Color.MintCream
                    Next
                Next
                ' Dgv1's row 100 columns 19, 18, 17 and 15 must be numeric. Otherwise the thrown
                ' exception leads to the rebuild below.
                If Not Single.TryParse(.Dgv1.Item(19, 100).Value, tempF) Then
                    Throw New Exception("強制エラー")
                End If
                If Not Single.TryParse(.Dgv1.Item(18, 100).Value, tempF) Then
                    Throw New Exception("強制エラー")
                End If
                If Not Single.TryParse(.Dgv1.Item(17, 100).Value, tempF) Then
                    Throw New Exception("強制エラー")
                End If
                If Not Single.TryParse(.Dgv1.Item(15, 100).Value, tempF) Then
                    Throw New Exception("強制エラー")
                End If
                ' The title is taken from the file's own row 100 column 20, replacing the path set
                ' earlier.
                .ToolStripLabel1.Text = .Dgv1.Item(20, 100).Value
                .ToolStripLabel2.Text = "1/" & CStr(.Dgv1.Item(19, 100).Value)
                .ToolStripLabel3.Text = "1/" & CStr(.Dgv1.Item(18, 100).Value)
                .ToolStripLabel5.Text = "1/" & CStr(.Dgv1.Item(17, 100).Value)

                ' Only "1" and "2" are recognised; any other value shows 西→東 without changing the
                ' cell.
                If CStr(.Dgv1.Item(16, 100).Value) = "1" Then
                    .ToolStripLabel6.Text = "西→東"
                ElseIf CStr(.Dgv1.Item(16, 100).Value) = "2" Then
                    .ToolStripLabel6.Text = "西←東"
                Else
                    .ToolStripLabel6.Text = "西→東"
                End If


            End With
            ' truefm35 is set True only here, so after the recovery path it stays False.
            trueCalc = True
            truefm35 = True
            Tabidou()

            ' Leaves grid 0 focused on cell (19, 0) with no visible selection.
            Eda(0).CurrentCell = Eda(0).Item(19, 0)
            Eda(0).ClearSelection()
            ' When row 1 has a numeric column 12 ([距離]), Form35 is shown as owned by Form1 and
            ' focus goes back to Form1.
            If Single.TryParse(Eda(0).Item(12, 1).Value, tempF) Then
                Form35.Visible = False
                Form35.Show(Form1)
                Form1.Focus()
            End If

        Catch Ex As Exception

            ' Reached for any failure in styling or the settings check, including grids left short
            ' by the read stage.
            MessageBox.Show("開いたプロジェクトファイルの形式が合いません。入力欄を新規作成して復旧します。", "プロジェクトファイル形式エラー")


            Form1.ToolStripLabel1.Text = ""

            ' The grids are cleared and rebuilt in the same order as Sinki, with calculation held
            ' off until the end.
            trueCalc = False
            For no = 0 To 5

                Eda(no).Rows.Clear()
            Next

            KnteidakaRL()
            Dgv1StatData()
            EdaKandakaRL()
            EdaDgvStatData()
            trueCalc = True
        End Try

    End Sub
    ''' <summary>
    ''' Shows Form27 modally when today is later than the fixed date. If the comparison throws,
    ''' Form27 is shown as well.
    ''' </summary>
    Public Sub RisutoData()
        Dim today As DateTime = DateAndTime.Today
        Dim date1 As New DateTime(2027, 2, 28)

        Try
            If (Date.Compare(today, date1) > 0) Then
                Dim SForm27 As New Form27
                SForm27.ShowDialog()
            End If
        Catch Ex As Exception
            Dim SForm27 As New Form27
            SForm27.ShowDialog()
        End Try

    End Sub


    Public Sub Dgv2seizudata() '帳票初期値リスト
        Dim Ex As Exception
        Try
            With Form1
                .Dgv2(17, 0).Value = "1"
                .Dgv2(17, 1).Value = "1"
                .Dgv2(17, 2).Value = "2"
                .Dgv2(17, 3).Value = "3"
                .Dgv2(17, 4).Value = "4"
                .Dgv2(17, 5).Value = "5"
                .Dgv2(17, 6).Value = "6"
                .Dgv2(17, 7).Value = "7"
                .Dgv2(17, 8).Value = "8"
                .Dgv2(17, 11).Value = "勾　　配"
                .Dgv2(17, 12).Value = "管種管径"
                .Dgv2(17, 13).Value = "地 盤 高"
                .Dgv2(17, 14).Value = "土 被 り"
                .Dgv2(17, 15).Value = "管 底 高"
                .Dgv2(17, 16).Value = "追加距離"
                .Dgv2(17, 17).Value = "区間距離"
                .Dgv2(17, 18).Value = "測　　点"
                .Dgv2(17, 19).Value = "8"
                .Dgv2(17, 21).Value = "ＭＳ ゴシック"
                .Dgv2(17, 22).Value = "3"
                .Dgv2(17, 23).Value = "ＭＳ 明朝"
                .Dgv2(17, 24).Value = "4"
                .Dgv2(17, 26).Value = "2"
                .Dgv2(17, 27).Value = "2"
                .Dgv2(17, 28).Value = ""
                .Dgv2(17, 29).Value = "1"
                .Dgv2(17, 31).Value = "1.0"
                .Dgv2(17, 32).Value = "2"
                .Dgv2(17, 33).Value = "2"
                .Dgv2(17, 34).Value = "2"
                .Dgv2(17, 37).Value = "2"
                .Dgv2(17, 38).Value = "1"
                .Dgv2(17, 39).Value = "2"
                .Dgv2(17, 42).Value = "有"
                .Dgv2(17, 43).Value = "有"
                .Dgv2(17, 44).Value = "27"
                .Dgv2(17, 45).Value = "0"
                .Dgv2(17, 46).Value = "0"
                .Dgv2(17, 48).Value = "2"
                .Dgv2(17, 49).Value = "2"
                .Dgv2(17, 52).Value = "1"
                .Dgv2(17, 53).Value = "1"
                .Dgv2(17, 56).Value = "0"
                .Dgv2(17, 57).Value = "0"
                .Dgv2(17, 58).Value = "0"
            End With
        Catch Ex
            MessageBox.Show(era & "M1")
        End Try
    End Sub

    ''' <summary>
    ''' Writes defaults into column 17 rows 63–101. Row 84 is skipped, so the physical address
    ''' stored just before this call stays.
    ''' </summary>
    Public Sub Dgv2_17()
        Dim Ex As Exception
        Try
            With Form1
                .Dgv2(17, 63).Value = "1"
                .Dgv2(17, 65).Value = "2"
                .Dgv2(17, 66).Value = "2"
                .Dgv2(17, 67).Value = "1"
                .Dgv2(17, 69).Value = "600"
                .Dgv2(17, 71).Value = "1"
                .Dgv2(17, 73).Value = "1"
                .Dgv2(17, 75).Value = "2"
                .Dgv2(17, 76).Value = "1"
                .Dgv2(17, 77).Value = "450"
                .Dgv2(17, 79).Value = "8"
                .Dgv2(17, 80).Value = "8"
                .Dgv2(17, 82).Value = "1"
                .Dgv2(17, 83).Value = "2"
                .Dgv2(17, 85).Value = "ＭＳ 明朝"
                .Dgv2(17, 86).Value = "3"
                .Dgv2(17, 87).Value = "ＭＳ ゴシック"
                .Dgv2(17, 88).Value = "3"
                .Dgv2(17, 90).Value = "1"
                .Dgv2(17, 91).Value = "0"
                .Dgv2(17, 92).Value = "0"
                .Dgv2(17, 93).Value = "1.0"
                .Dgv2(17, 94).Value = "0"
                .Dgv2(17, 96).Value = "1"
                .Dgv2(17, 97).Value = "1"
                .Dgv2(17, 98).Value = "0"
                .Dgv2(17, 99).Value = "0"
                .Dgv2(17, 100).Value = "1.0"
                .Dgv2(17, 101).Value = "公"
            End With
        Catch Ex
            MessageBox.Show(era & "M1")
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the derived columns of the grid on the selected tab from row 0 downward. Each row
    ''' depends on the row before it, so values must be computed in order, and "end1" or "end16" in
    ''' Dgv2(1, 300) decides the sign of each step. Any CSng on a blank or non-numeric cell throws,
    ''' and the catch stops the run, leaving the rows already done updated.
    ''' </summary>
    Public Sub IttaiCalc() '一対

        Dim tempF As Single
        Dim Ex As Exception
        Try
            With Form1
                tabNo = .TabControl1.SelectedIndex
                If tabNo = 6 Then
                    Exit Sub
                End If
                no = .TabControl1.SelectedIndex
                ' Column 8 = column 7 ± column 2 / 100. Under "end1", grid 0 subtracts and the
                ' other grids add; under "end16", all grids add. For example, 9.69 and 3.0 give
                ' 9.66 on grid 0 under "end1" and 9.72 elsewhere.
                If Not Single.TryParse(Eda(no).Item(2, 0).Value, tempF) Then
                    Eda(no).Item(8, 0).Value = ""
                Else
                    If CStr(.Dgv2(1, 300).Value) = "end1" Then
                        If no = 0 Then
                            Eda(no).Item(8, 0).Value = CSng(Eda(no).Item(7, 0).Value) - CSng(Eda(no).Item(2, 0).Value) / 100
                        Else
                            Eda(no).Item(8, 0).Value = CSng(Eda(no).Item(7, 0).Value) + CSng(Eda(no).Item(2, 0).Value) / 100
                        End If
                    ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                        Eda(no).Item(8, 0).Value = CSng(Eda(no).Item(7, 0).Value) + CSng(Eda(no).Item(2, 0).Value) / 100
                    Else
                        ' Any other marker ends the run before any further column is written.
                        Exit Sub
                    End If
                End If
                ' Column 5 = (column 11 − column 7) × 100, so 10.00 and 9.69 give about 31.
                If Not Single.TryParse(Eda(no).Item(11, 0).Value, tempF) Then
                    Eda(no).Item(5, 0).Value = ""
                Else
                    Eda(no).Item(5, 0).Value = (CSng(Eda(no).Item(11, 0).Value) - CSng(Eda(no).Item(7, 0).Value)) * 100
                End If
                ' Column 6 uses column 8 instead of column 7, and it is written only when columns
                ' 8 and 5 are already numeric.
                If Not Single.TryParse(Eda(no).Item(11, 0).Value, tempF) Then
                    Eda(no).Item(6, 0).Value = ""
                Else
                    If Not Single.TryParse(Eda(no).Item(8, 0).Value, tempF) Then
                        Eda(no).Item(6, 0).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(5, 0).Value, tempF) Then
                            Eda(no).Item(6, 0).Value = ""
                        Else
                            Eda(no).Item(6, 0).Value = (CSng(Eda(no).Item(11, 0).Value) - CSng(Eda(no).Item(8, 0).Value)) * 100
                        End If
                    End If
                End If

                ' Row 0 subtracts row 1's column 17 / 1000: 10.00 − 9.69 − 110 / 1000 gives 0.20.
                If Not Single.TryParse(Eda(no).Item(11, 0).Value, tempF) Then
                    Eda(no).Item(9, 0).Value = ""
                Else
                    If Not Single.TryParse(Eda(no).Item(11, 0).Value, tempF) Then
                        Eda(no).Item(9, 0).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(17, 1).Value, tempF) Then
                            Eda(no).Item(9, 0).Value = ""
                        Else
                            Eda(no).Item(9, 0).Value = CSng(Eda(no).Item(11, 0).Value) - CSng(Eda(no).Item(7, 0).Value) - CSng(Eda(no).Item(17, 1).Value) / 1000
                        End If
                    End If
                End If
                ' Same as column 9 but from column 8, again using row 1's column 17.
                If Not Single.TryParse(Eda(no).Item(8, 0).Value, tempF) Then
                    Eda(no).Item(10, 0).Value = ""
                Else
                    If Not Single.TryParse(Eda(no).Item(11, 0).Value, tempF) Then
                        Eda(no).Item(10, 0).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(17, 1).Value, tempF) Then
                            Eda(no).Item(10, 0).Value = ""
                        Else
                            Eda(no).Item(10, 0).Value = CSng(Eda(no).Item(11, 0).Value) - CSng(Eda(no).Item(8, 0).Value) - CSng(Eda(no).Item(17, 1).Value) / 1000
                        End If
                    End If
                End If

                ' The loop stops at RowCount − 2, so the r + 1 read below never goes past the last
                ' row.
                For r = 1 To Eda(no).RowCount - 2
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(7, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(14, r).Value, tempF) Then
                            Eda(no).Item(7, r).Value = ""
                        Else
                            ' The base is the previous row's column 8 when that is numeric,
                            ' otherwise its column 7. With a base of 9.66, column 12 of 10 and
                            ' column 14 of 2.0, grid 0 under "end1" gets 9.66 − 10 × 2.0 / 100 =
                            ' 9.46, and the other grids get 9.86.
                            If Not Single.TryParse(Eda(no).Item(8, r - 1).Value, tempF) Then

                                If CStr(.Dgv2(1, 300).Value) = "end1" Then
                                    If no = 0 Then
                                        Eda(no).Item(7, r).Value = CSng(Eda(no).Item(7, r - 1).Value) - CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                    Else
                                        Eda(no).Item(7, r).Value = CSng(Eda(no).Item(7, r - 1).Value) + CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                    End If
                                ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                                    Eda(no).Item(7, r).Value = CSng(Eda(no).Item(7, r - 1).Value) + CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                Else
                                    ' An unknown marker ends the run here, leaving this row and
                                    ' all later rows unchanged.
                                    Exit Sub
                                End If
                            Else
                                If CStr(.Dgv2(1, 300).Value) = "end1" Then
                                    If no = 0 Then
                                        Eda(no).Item(7, r).Value = CSng(Eda(no).Item(8, r - 1).Value) - CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                    Else
                                        Eda(no).Item(7, r).Value = CSng(Eda(no).Item(8, r - 1).Value) + CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                    End If
                                ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                                    Eda(no).Item(7, r).Value = CSng(Eda(no).Item(8, r - 1).Value) + CSng(Eda(no).Item(12, r).Value) * CSng(Eda(no).Item(14, r).Value) / 100
                                Else
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' Column 8 is computed like row 0, but only when column 12 is numeric, so rows
                    ' without a distance stay blank.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(8, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(2, r).Value, tempF) Then
                            Eda(no).Item(8, r).Value = ""
                        Else
                            If CStr(.Dgv2(1, 300).Value) = "end1" Then
                                If no = 0 Then
                                    Eda(no).Item(8, r).Value = CSng(Eda(no).Item(7, r).Value) - CSng(Eda(no).Item(2, r).Value) / 100
                                Else
                                    Eda(no).Item(8, r).Value = CSng(Eda(no).Item(7, r).Value) + CSng(Eda(no).Item(2, r).Value) / 100
                                End If
                            ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                                Eda(no).Item(8, r).Value = CSng(Eda(no).Item(7, r).Value) + CSng(Eda(no).Item(2, r).Value) / 100


                            Else
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Column 13 is a running total of column 12 that starts from row 0's "0.00".
                    ' Distances 10 and 12.5 give 10 and then 22.5. A blank column 12 makes this
                    ' cell "", and the next row's sum then throws.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(13, r).Value = ""
                    Else
                        Eda(no).Item(13, r).Value = CSng(Eda(no).Item(12, r).Value) + CSng(Eda(no).Item(13, r - 1).Value)
                    End If

                    ' Same formula as row 0's column 5, written only when the row has a numeric
                    ' column 12.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(5, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(11, r).Value, tempF) Then
                            Eda(no).Item(5, r).Value = ""
                        Else
                            Eda(no).Item(5, r).Value = (CSng(Eda(no).Item(11, r).Value) - CSng(Eda(no).Item(7, r).Value)) * 100
                        End If
                    End If
                    ' Like row 0's column 6, this also requires this row's column 12.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(6, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(11, r).Value, tempF) Then
                            Eda(no).Item(6, r).Value = ""
                        Else
                            If Not Single.TryParse(Eda(no).Item(8, r).Value, tempF) Then
                                Eda(no).Item(6, r).Value = ""
                            Else
                                If Not Single.TryParse(Eda(no).Item(5, r).Value, tempF) Then
                                    Eda(no).Item(6, r).Value = ""
                                Else
                                    Eda(no).Item(6, r).Value = (CSng(Eda(no).Item(11, r).Value) - CSng(Eda(no).Item(8, r).Value)) * 100
                                End If
                            End If
                        End If
                    End If

                    ' Uses this row's own column 17, unlike row 0, which uses row 1's.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(9, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(11, r).Value, tempF) Then
                            Eda(no).Item(9, r).Value = ""
                        Else
                            If Not Single.TryParse(Eda(no).Item(17, r).Value, tempF) Then
                                Eda(no).Item(9, r).Value = ""
                            Else
                                Eda(no).Item(9, r).Value = CSng(Eda(no).Item(11, r).Value) - CSng(Eda(no).Item(7, r).Value) - CSng(Eda(no).Item(17, r).Value) / 1000
                            End If
                        End If
                    End If
                    ' Uses the next row's column 17. For the last row processed, that is the
                    ' grid's final row.
                    If Not Single.TryParse(Eda(no).Item(12, r).Value, tempF) Then
                        Eda(no).Item(10, r).Value = ""
                    Else
                        If Not Single.TryParse(Eda(no).Item(11, r).Value, tempF) Then
                            Eda(no).Item(10, r).Value = ""
                        Else
                            If Not Single.TryParse(Eda(no).Item(8, r).Value, tempF) Then
                                Eda(no).Item(10, r).Value = ""
                            Else
                                If Not Single.TryParse(Eda(no).Item(17, r + 1).Value, tempF) Then
                                    Eda(no).Item(10, r).Value = ""
                                Else
                                    Eda(no).Item(10, r).Value = CSng(Eda(no).Item(11, r).Value) - CSng(Eda(no).Item(8, r).Value) - CSng(Eda(no).Item(17, r + 1).Value) / 1000
                                End If
                            End If
                        End If
                    End If

                Next r
            End With
        Catch Ex

            ' Shown once for the first failure. Rows computed before it keep their new values.
            MessageBox.Show("入力データの一部が計算できません。", "計算ミスが発生します。現在のデータは開きません。")

        End Try
    End Sub

End Module
