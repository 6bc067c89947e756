' Main window of the program: on load it fills the settings grid Dgv2 from gridlistdata1.tdb next
' to the executable, runs the start-up calculations, and later saves that grid back when the form
' closes. Project data is saved as tagged text lines from the six grids Eda(0) to Eda(5) and
' opened through DataLoad. The right-flow and left-flow menus rebuild Dgv2 with 301 rows, and row
' 300 holds end markers. DGV2Load checks those markers to decide whether the grid is usable. The
' shared flags owaru, trueCalc and true27kar control the close prompts and the recalculation done
' when a cell is validated.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the settings file, built in DGV2Load and reused by DGV2Save, so DGV2Load must run
    ''' first.
    ''' </summary>
    Dim myFile As String
    ''' <summary>
    ''' Row counter shared by DGV2Load, DGV2Save, Rdata and Ldata; OkyakudataSave declares its own
    ''' local r instead.
    ''' </summary>
    Dim r As Integer
    ''' <summary>
    ''' Target for Single.TryParse in the tool-menu checks; only the success of the parse is used,
    ''' not the value.
    ''' </summary>
    Dim temp As Single
    ''' <summary>
    ''' Text placed in Dgv1(1, 0) at load, which is also made the current cell, so the user starts
    ''' there.
    ''' </summary>
    Const stat0 As String = "ｽﾀｰﾄ 【 ココをクリック 】"
    ''' <summary>
    ''' Step-by-step guidance text shown in the status strip after load.
    ''' </summary>
    Const status0 As String = "①マス列上段よりクリック ⇒ ②距離列クリック ⇒ ③プロジェクト名クリック ⇒ ④縦断面図データ保存・平面図データ保存 ⇒ ⑤Jw_cad座標ファイルで保存データを読込で図面完成"

    ''' <summary>
    ''' InitializeComponent must run before any handler touches the grids or menus.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load order matters: the modal Form36 runs first, then Dgv2 is loaded and coloured, then the
    ''' calculations and start data run, and only then does the window maximize.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '○始めの一覧表選択画面表示と最大化---
        Me.WindowState = FormWindowState.Minimized
        ' ShowDialog blocks, so none of the set-up below runs until Form36 is closed.
        Dim frm As Form36
        frm = New Form36()
        frm.ShowDialog()
        Me.WindowState = FormWindowState.Minimized
        Me.Activate()
        '○メイン画面表示と最大化---
        Text = "Gesuidou Ace Jw 試用版"
        ' trueCalc starts False, so the CellValidating handlers do not call IttaiCalc until
        ' something sets it.
        trueCalc = False
        DGV2Load() '読込
        Dgv2ForeColor() 'フォントカラー
        KnteidakaRL() '勾配と地盤高計算。親枝共通
        Dgv1StatData()
        EdaModule6.EdaKandakaRL()
        EdaModule6.EdaDgvStatData()
        ToolStripStatusLabel1.Text = status0
        ' The current cell is set before stat0 is written into the same cell.
        Dgv1.CurrentCell = Dgv1(1, 0)
        Dgv1(1, 0).Value = stat0
        Me.WindowState = FormWindowState.Maximized
        RisutoData()
    End Sub
    '------------------------------------------------------ 
    Private Sub DGV2Load() 'Dgv2 データ(設定データ)
        ' Fills Dgv2 with one row per comma-separated line, 18 fields each. On any read or format
        ' failure, or if row 300 does not hold a valid end marker, it clears Dgv1 and opens Form9.
        Dim sr As StreamReader = Nothing
        Dim buf As String
        Dim a() As String
        Dim xDelimiter As Char() = {CChar(",")}
        Dim xForm9 As Form9 = New Form9
        '------------DGV2 呼込 * FD* 設定  
        Try
            ' Application.StartupPath may or may not end in a backslash, so one is added only when
            ' missing before the file name is appended.
            myFile = Application.StartupPath
            '末尾が"\"でない時は追加
            If myFile(myFile.Length - 1) <> "\"c Then
                myFile &= "\"
            End If
            myFile &= "gridlistdata1.tdb"   'ファイル名追加
        Catch ex As Exception
            MessageBox.Show("DGV2load" & ex.Message)
        End Try
        Try
            ' Encoding.Default is used, matching DGV2Save, so text written by one is read back the
            ' same way.
            sr = New StreamReader(myFile, System.Text.Encoding.Default)
            '１行ごと読み込む
            Do While sr.Peek() >= 0
                buf = sr.ReadLine()
                ' A line with fewer than 18 fields makes a(17) throw IndexOutOfRangeException,
                ' which jumps to the Catch below and stops loading the remaining lines.
                a = buf.Split(xDelimiter) '(","で分割)
                r = Dgv2.Rows.Add()
                Dgv2(0, r).Value = a(0)
                Dgv2(1, r).Value = a(1)
                Dgv2(2, r).Value = a(2)
                Dgv2(3, r).Value = a(3)
                Dgv2(4, r).Value = a(4)
                Dgv2(5, r).Value = a(5)
                Dgv2(6, r).Value = a(6)
                Dgv2(7, r).Value = a(7)
                Dgv2(8, r).Value = a(8)
                Dgv2(9, r).Value = a(9)
                Dgv2(10, r).Value = a(10)
                Dgv2(11, r).Value = a(11)
                Dgv2(12, r).Value = a(12)
                Dgv2(13, r).Value = a(13)
                Dgv2(14, r).Value = a(14)
                Dgv2(15, r).Value = a(15)
                Dgv2(16, r).Value = a(16)
                Dgv2(17, r).Value = a(17)
            Loop
            ' Runs only after every line is read, so on each start the value loaded for column 17
            ' of row 84 is replaced by the GetPhysicalAddress string of nics(0). If Dgv2 has fewer
            ' than 85 rows, this throws into the Catch below.
            Dgv2(17, 84).Value = nics(0).GetPhysicalAddress().ToString()
        Catch ex As Exception
            ' Reached for a missing file, a short line, or the row-84 write above. Dgv1 is cleared
            ' after Form9 closes.
            MessageBox.Show("初期起動時 又は、リストデータファイルが見つかりません。自動作成します。" & vbCrLf & ex.Message)
            xForm9.ShowDialog()
            Dgv1.Rows.Clear()
        Finally
            If sr IsNot Nothing Then ' １行ずつ読み込み終えたら
                sr.Close()
                sr.Dispose()
            End If
        End Try
        '読めてても最終行チェック
        Try
            ' Row 300 column 1 is "end1" after Rdata (markers "end0".."end17" left to right) or
            ' "end16" after Ldata (markers reversed). If Dgv2 has fewer than 301 rows, the index
            ' throws and the Catch takes the same Form9 path.
            If CStr(Dgv2(1, 300).Value) <> "end1" AndAlso CStr(Dgv2(1, 300).Value) <> "end16" Then
                Dgv1.Rows.Clear()
                xForm9.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show("初期起動時 又は、リストデータファイルが見つかりません。自動作成します。" & vbCrLf & ex.Message)
            Dgv1.Rows.Clear()
            xForm9.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes exactly rows 0 to 300 (301 lines) of Dgv2 as 18 comma-joined fields. Empty cells
    ''' become empty fields, since CStr(Nothing) gives an empty string. Fields are not quoted, so a
    ''' comma inside a cell value changes the field count when DGV2Load reads it back.
    ''' </summary>
    Private Sub DGV2Save()
        Dim sw As StreamWriter = Nothing
        Try
            ' False overwrites the whole file rather than appending.
            sw = New StreamWriter(myFile, False, System.Text.Encoding.Default)
            r = 0
            ' If Dgv2 has fewer than 301 rows, indexing throws. Lines written up to that point
            ' stay in the file, because Finally still closes the writer.
            Do While r < 301
                sw.WriteLine(CStr(Dgv2(0, r).Value) & "," & CStr(Dgv2(1, r).Value) & "," & CStr(Dgv2(2, r).Value) & "," & CStr(Dgv2(3, r).Value) & "," & CStr(Dgv2(4, r).Value) & "," & CStr(Dgv2(5, r).Value) & "," & CStr(Dgv2(6, r).Value) & "," &
                CStr(Dgv2(7, r).Value) & "," & CStr(Dgv2(8, r).Value) & "," & CStr(Dgv2(9, r).Value) & "," & CStr(Dgv2(10, r).Value) & "," & CStr(Dgv2(11, r).Value) & "," & CStr(Dgv2(12, r).Value) & "," & CStr(Dgv2(13, r).Value) & "," &
                CStr(Dgv2(14, r).Value) & "," & CStr(Dgv2(15, r).Value) & "," & CStr(Dgv2(16, r).Value) & "," & CStr(Dgv2(17, r).Value))

                r += 1
            Loop
        Catch ex As Exception
            MessageBox.Show("管理者アカウント権限でご使用ください。標準ユーザーアカウントは終了時等の設定ファイルへのアクセス権限無。" & vbCrLf & ex.Message)
        Finally
            If sw IsNot Nothing Then
                sw.Close()
                sw.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Opens project data through DataLoad. It asks for confirmation only when Dgv1(12, 1) already
    ''' holds a number, which is used here as the sign that data is on screen.
    ''' </summary>
    Private Sub OkyakudataLoad() 'お客様データを開く
        Dim sKyori As Single

        ' An empty or non-numeric cell fails TryParse, so the load goes ahead without a prompt.
        If Single.TryParse(CStr(Dgv1(12, 1).Value), sKyori) = False Then
            TabControl1.SelectTab(0)
            DataLoad() 'お客様data 開く
        Else
            TabControl1.SelectTab(0)
            Dim result As DialogResult = MessageBox.Show("現在表示中のファイルがあります。消去して開きます。よろしいですか？" _
                , "表示中のデータ消去確認" _
                , MessageBoxButtons.YesNo _
                , MessageBoxIcon.Information _
                , MessageBoxDefaultButton.Button2)
            ' Only this confirmed path sets owaru; the no-prompt path above leaves it unchanged.
            If result = DialogResult.Yes Then
                DataLoad() 'お客様data 開く
                owaru = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the six grids Eda(0) to Eda(5) to a .wri text file. If ToolStripLabel1 is empty, it
    ''' opens Form22 instead and saves nothing in this call.
    ''' </summary>
    Private Sub OkyakudataSave() 'お客様データを保存
        Dim filePath3 As String
        Dim r As Integer
        Dim sww As StreamWriter

        'お客様情報の有無  Savedata名で判定する
        TabControl1.SelectTab(0)
        ' Form22 is added as an owned form and placed at screen point (200, 200) before it is
        ' shown modally.
        If ToolStripLabel1.Text = "" Then
            MessageBox.Show("プロジェクト名を入力してください。", "保存時のファイル名になります")
            Dim xForm22 As Form22 = New Form22()
            AddOwnedForm(xForm22)   'これで子供
            xForm22.StartPosition = FormStartPosition.Manual
            xForm22.Location = New Point(200, 200)
            xForm22.ShowDialog()
        Else
            ' KoushinTab runs before the project name is read, so the default file name comes from
            ' Dgv1(20, 100) as it stands after that call.
            KoushinTab()
            projectName = CStr(Dgv1(20, 100).Value)
            SaveFileDialog2.FileName = projectName
            SaveFileDialog2.Filter = "テキスト(*.wri)|*.wri"
            SaveFileDialog2.DefaultExt = "wri"
            If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
                ' Set before writing; an open or write error below clears it again, so the form
                ' still warns of unsaved input when it closes.
                owaru = True
                'テキストファイルを上書きモードで開く
                filePath3 = SaveFileDialog2.FileName
                Try
                    ' An open failure returns before the second Try, so that Try's Finally never
                    ' sees an unopened writer.
                    sww = New StreamWriter(filePath3, False, System.Text.Encoding.Default)
                Catch ex As Exception
                    MessageBox.Show("保存ファイルオープンエラー: " & ex.Message)
                    owaru = False
                    Return
                End Try
                Try
                    no = 0
                    ' The outer loop runs for no = 0 to 5, and the inner loop covers rows 0 to 100
                    ' with 21 tagged lines per row, giving 6 × 101 × 21 = 12,726 lines. Each value
                    ' is prefixed with a bracketed tag, and the tags keep the order of columns 0
                    ' to 20.
                    Do
                        'テキストファイルに書き込む
                        For r = 0 To 100
                            sww.WriteLine("[番号]" & CStr(Eda(no)(0, r).Value))
                            sww.WriteLine("[桝種]" & CStr(Eda(no)(1, r).Value))
                            sww.WriteLine("[桝段]" & CStr(Eda(no)(2, r).Value))
                            sww.WriteLine("[桝角]" & CStr(Eda(no)(3, r).Value))
                            sww.WriteLine("[桝向]" & CStr(Eda(no)(4, r).Value))
                            sww.WriteLine("[管底]" & CStr(Eda(no)(5, r).Value))
                            sww.WriteLine("[管差]" & CStr(Eda(no)(6, r).Value))
                            sww.WriteLine("[管高]" & CStr(Eda(no)(7, r).Value))
                            sww.WriteLine("[差高]" & CStr(Eda(no)(8, r).Value))
                            sww.WriteLine("[土被]" & CStr(Eda(no)(9, r).Value))
                            sww.WriteLine("[土差]" & CStr(Eda(no)(10, r).Value))
                            sww.WriteLine("[地盤]" & CStr(Eda(no)(11, r).Value))
                            sww.WriteLine("[距離]" & CStr(Eda(no)(12, r).Value))
                            sww.WriteLine("[追加]" & CStr(Eda(no)(13, r).Value))
                            sww.WriteLine("[勾配]" & CStr(Eda(no)(14, r).Value))
                            sww.WriteLine("[管種]" & CStr(Eda(no)(15, r).Value))
                            sww.WriteLine("[呼径]" & CStr(Eda(no)(16, r).Value))
                            sww.WriteLine("[管値]" & CStr(Eda(no)(17, r).Value))
                            sww.WriteLine("[線色]" & CStr(Eda(no)(18, r).Value))
                            sww.WriteLine("[線種]" & CStr(Eda(no)(19, r).Value))
                            sww.WriteLine("[備考]" & CStr(Eda(no)(20, r).Value))
                        Next
                        ' no is a shared field, so after the save it is left at 6.
                        no += 1
                    Loop While no <= 5 'tabno
                Catch ex As Exception
                    MessageBox.Show("保存ファイルエラー: " & ex.Message)
                    owaru = False
                    Return
                Finally
                    ' Also runs when the Catch returns, so the writer is closed after a write
                    ' error as well.
                    sww.Close()
                End Try
                ' Reached only after all lines are written without error.
                Ongaku()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a Yes, closes Form35 if visible and rebuilds Dgv2 as 301 empty rows. It labels rows 0
    ''' to 299 "No.1" to "No.300", refills them through the R routines, writes "end0" to "end17"
    ''' across row 300, and finishes with Sinki. Choosing No leaves everything unchanged.
    ''' </summary>
    Private Sub Rdata() 'Dgv2 初期データR 管理用 を更新
        'メッセージボックスを表示する
        Dim result As DialogResult = MessageBox.Show("機能全体を右流しに切り替えます。   ①リストデータ ②管種設定 ③Jw設定の" & vbCrLf &
                                                     "３項目の設定は、 右流し専用の初期値になります。よろしいですか？" & vbCrLf & vbCrLf &
                                                     "　　「はい」を押しますと右流しで３項目の設定が新しくなります。" & vbCrLf &
                                                     "　　「いいえ」を押しますと中止できます。" _
                                            , "縦断面図流方向切り替えに伴い、次の３項目の設定が初期値に戻る" _
                                            , MessageBoxButtons.YesNo _
                                            , MessageBoxIcon.Error _
                                            , MessageBoxDefaultButton.Button2)
        '何が選択されたか調べる
        If result = DialogResult.Yes Then
            Try
                If Form35.Visible = True Then
                    Form35.Close()
                End If
                Dgv2.Rows.Clear()
                r = 0
                ' Rows.Add returns the new row's index, and r is then moved one past it. After the
                ' add at index 300, r becomes 301 and the loop stops, so rows 0 to 300 exist.
                Do
                    r = Dgv2.Rows.Add()
                    r += 1
                Loop While r <= 300
                r = 0
                ' Row 300 is not labelled here because it carries the end markers.
                Do
                    Dgv2(0, r).Value = "No." & r + 1
                    r += 1
                Loop While r <= 299
            Catch ex As Exception
                MessageBox.Show("F1Rd" & ex.Message)
            End Try
            Dgv2risutoR() 'Dgv2(1,r) リスト別名。 右流し用 リストデータR 再作成
            Dgv2FormatR() 'Dgv2(2,-0-) リスト別名。 右流し用 リストデータR 再作成
            Dgv2ForeColor() 'フォントカラーR
            Try
                For r = 0 To 17
                    ' Column r gets "end" & r, so Dgv2(1, 300) becomes "end1", the value DGV2Load
                    ' accepts for right flow. Errors here are ignored.
                    Dgv2(r, 300).Value = "end" & r
                Next
            Catch ex As Exception
            End Try
            Sinki()
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as Rdata, but with the L routines, row labels "No.0" to "No.299", and end
    ''' markers reversed across row 300. Unlike Rdata, errors during the rebuild are ignored without
    ''' a message.
    ''' </summary>
    Private Sub Ldata() 'Dgv2 初期データL 管理用 を更新
        'メッセージボックスを表示する
        Dim result As DialogResult = MessageBox.Show("機能全体を左流しに切り替えます。   ①リストデータ ②管種設定 ③Jw設定の" & vbCrLf &
                                                     "３項目の設定は、 左流し専用の初期値になります。よろしいですか？" & vbCrLf & vbCrLf &
                                                     "　　「はい」を押しますと左流しで３項目の設定が新しくなります。" & vbCrLf &
                                                     "　　「いいえ」を押しますと中止できます。" _
                                            , "縦断面図流方向切り替えに伴い、次の３項目の設定が初期値に戻る" _
                                            , MessageBoxButtons.YesNo _
                                            , MessageBoxIcon.Error _
                                            , MessageBoxDefaultButton.Button2)
        '何が選択されたか調べる
        If result = DialogResult.Yes Then
            Try
                If Form35.Visible = True Then
                    Form35.Close()
                End If
                Dgv2.Rows.Clear()
                r = 0
                Do
                    r = Dgv2.Rows.Add()
                    r += 1
                Loop While r <= 300
                r = 0
                Do
                    Dgv2(0, r).Value = "No." & r
                    r += 1
                Loop While r <= 299
            Catch ex As Exception
            End Try
            Dgv2risutoL() 'Dgv2(1,r) リスト別名。 左流し用 リストデータL 再作成
            Dgv2FormatL() 'Dgv2(2,-0-) リスト別名。 左流し用 リストデータL 再作成
            Dgv2ForeColor() 'フォントカラーL
            Try
                For r = 0 To 17
                    ' "end" & 17 - r puts "end16" in column 1, the value DGV2Load accepts for left
                    ' flow.
                    Dgv2(r, 300).Value = "end" & 17 - r
                Next
            Catch ex As Exception
            End Try
            Sinki()
        End If
    End Sub

    ''' <summary>
    ''' Clears the input through Sinki after a Yes and closes Form35. Choosing No returns before
    ''' Sukuroru, while an exception still reaches it.
    ''' </summary>
    Private Sub 新規作成ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新規作成ToolStripMenuItem.Click
        Try
            TabControl1.SelectTab(0)
            Dim result As DialogResult =
                MessageBox.Show("入力欄の新規作成をします。よろしいですか？",
                                "消去確認",
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button2)
            Select Case result
                Case DialogResult.Yes
                    Sinki()
                    Form35.Close()
                Case DialogResult.No
                    Return
            End Select
        Catch ex As Exception
            MessageBox.Show(era & "F1")
        End Try
        Sukuroru() 'お客様情報スクロール
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
        Me.Close() '// フォームが閉じられる
    End Sub

    ''' <summary>
    ''' Raised by the exit menu and by any other close. e.Cancel = True keeps the form open when the
    ''' user answers No.
    ''' </summary>
    Private Sub Form1_formclosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Form1 (form) が閉じられるときに発生するイベントです。 
        Try
            ' When true27kar is set, the form closes after a plain notice and skips the save
            ' prompt.
            If true27kar Then
                Ongaku2()
                MessageBox.Show("終了します。")
            Else
                Ongaku2()
                ' owaru True gets a simple exit prompt. Otherwise the prompt warns that the
                ' project data has not been saved.
                If owaru = True Then
                    Dim result As DialogResult = MessageBox.Show("終了しますか？", "終了確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.No Then
                        e.Cancel = True '// フォームが閉じられるとき
                    End If
                Else
                    Dim result As DialogResult = MessageBox.Show("　■■■　終了しますか？　■■■" & vbCrLf &
                                                                 vbCrLf & "入力欄のお客様データが保存されていません。" & vbCrLf &
                                                                 vbCrLf & "保存する場合は、「いいえ」をクリックして" & vbCrLf &
                                                                 vbCrLf & "左上の「フロッピー型」ボタンで保存してください。" & vbCrLf &
                                                                 vbCrLf & vbCrLf & vbCrLf & "廃棄して終了する場合は、「はい」をクリックしてください。" _
                                            , "入力欄データ プロジェクト保存確認" _
                                            , MessageBoxButtons.YesNo _
                                            , MessageBoxIcon.Question _
                                            , MessageBoxDefaultButton.Button2)
                    If result = DialogResult.No Then
                        e.Cancel = True '// フォームが閉じられるとき
                    End If
                End If
            End If
            ' These run whether or not the close was cancelled, so every close attempt rewrites
            ' the settings file and clears true27kar.
            true27kar = False
            DGV2Save()
        Catch ex As Exception
            MessageBox.Show(era & "F1")
        End Try
    End Sub

    Private Sub お客様データを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles お客様データを開くToolStripMenuItem.Click
        'お客様データを開く
        OkyakudataLoad()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        OkyakudataLoad()
    End Sub

    Private Sub お客様データを保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles お客様データを保存ToolStripMenuItem.Click
        OkyakudataSave()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        OkyakudataSave()
    End Sub

    ''' <summary>
    ''' On tab index 6 it opens Form10 directly. On other tabs, the selected index picks Eda(no),
    ''' and Form10 opens only when both Eda(no)(7, 0) and Eda(no)(17, 1) parse as numbers.
    ''' </summary>
    Private Sub 管種設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 管種設定ToolStripMenuItem.Click
        Dim xForm10 As Form10 = New Form10()
        no = TabControl1.SelectedIndex
        Try
            If no = 6 Then
                xForm10.ShowDialog()
            Else
                If Not Single.TryParse(CStr(Eda(no)(7, 0).Value), temp) Then
                    MessageBox.Show("入力欄に数値がありません。", "管種一括設定", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    If Not Single.TryParse(CStr(Eda(no)(17, 1).Value), temp) Then
                        MessageBox.Show("入力欄に管種がありません。距離入力で表示します。", "管種一括設定", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        xForm10.ShowDialog()
                        ' After Form10 closes, a numeric Eda(no)(12, 1) makes Form35 be hidden and
                        ' re-shown as owned by this form, with focus returned here. Otherwise
                        ' Form35 is closed if it is visible.
                        If Single.TryParse(CStr(Eda(no)(12, 1).Value), temp) Then
                            Form35.Visible = False
                            Form35.Show(Me)
                            Me.Focus()
                        ElseIf Form35.Visible = True Then
                            Form35.Close()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F1")
        End Try
    End Sub

    Private Sub NinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ninToolStripMenuItem.Click
        Try
            ' Any exception from building or showing the message is ignored.
            MessageBox.Show("下水道エースJw 試用版 は、" & vbCrLf & vbCrLf &
                             "下水道エースJw の機能制限版です。" & vbCrLf & vbCrLf &
                             "   ★機能制限箇所は、" & vbCrLf & vbCrLf &
                             "        ●マス個数は3マスまで。" & vbCrLf & vbCrLf &
                             "        ●枝線段差値入力無。" & vbCrLf & vbCrLf &
                             "        ●平面図設定は立管径が固定値。" & vbCrLf & vbCrLf &
                             "        ●試用期限 " & x2000 & "年2月末。",
                             "下水道エースJw 試用版  Ver " & My.Application.Info.Version.ToString())

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The menu check marks are changed before Rdata asks for confirmation, so they stay switched
    ''' even if the user answers No.
    ''' </summary>
    Private Sub 右流しToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 右流しToolStripMenuItem.Click
        TabControl1.SelectTab(0)
        Me.右流しToolStripMenuItem.Checked = True
        Me.左流しToolStripMenuItem.Checked = False
        'メニュー 右流し  したら   Dgv2 初期データR 作る
        Rdata()
        Sukuroru() 'お客様情報スクロール
    End Sub

    ''' <summary>
    ''' Mirror of the right-flow handler: the check marks change first, then Ldata asks for
    ''' confirmation.
    ''' </summary>
    Private Sub 左流しToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 左流しToolStripMenuItem.Click
        TabControl1.SelectTab(0)
        右流しToolStripMenuItem.Checked = False
        左流しToolStripMenuItem.Checked = True
        'メニュー 左流し  したら   Dgv2 初期データL 作る
        Ldata()
        Sukuroru() 'お客様情報スクロール
    End Sub

    Private Sub 縦断面図設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 縦断面図設定ToolStripMenuItem.Click

        Dim xForm12 As Form12 = New Form12()
        Try
            tabNo = TabControl1.SelectedIndex
            ' Tab index 6 is refused here; any other selected tab opens Form12. tabNo is a shared
            ' field that keeps the selected index.
            If tabNo = 6 Then
                MessageBox.Show("リスト欄以外の画面に切替えて設定して下さい。", "縦断面図設定", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Else
                xForm12.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F1")
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-6 rule as the profile settings, but it opens Form32 and ignores exceptions
    ''' silently.
    ''' </summary>
    Private Sub 平面図設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 平面図設定ToolStripMenuItem.Click

        Dim xForm32 As Form32 = New Form32
        Try
            tabNo = TabControl1.SelectedIndex
            If tabNo = 6 Then
                MessageBox.Show("リスト欄以外の画面に切替えて設定して下さい。", "平面図設定", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Else
                xForm32.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each of the six handlers (Dgv1 and Dgv4 to Dgv8) runs IttaiCalc at most once per setting of
    ''' trueCalc, then clears the flag. Validation is never cancelled here.
    ''' </summary>
    Private Sub Dgv1_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv1.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

    Private Sub Dgv4_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv4.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

    Private Sub Dgv5_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv5.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

    Private Sub Dgv6_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv6.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

    Private Sub Dgv7_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv7.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

    Private Sub Dgv8_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Dgv8.CellValidating
        If trueCalc Then IttaiCalc()
        trueCalc = False
    End Sub

End Class
