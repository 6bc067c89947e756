' Builds and exports drawing data for a CAD program's coordinate text format. Dgv3RowsClear
' rebuilds Form1.Dgv3 with blank rows, sized from how many numeric cells Eda holds in column 12.
' The three export procedures read style settings from column 17 of Form1.Dgv2 and row data from
' Form1.Dgv3, and write one line per entry into a file chosen with a save dialog. They share the
' module counter r and the parse target temp, and they use no, Mai, EdamotNo and Eda from the
' imported module. Dgv3 has to be filled with numbers before an export, because every output block
' stops at the first row whose check column does not parse as a Single.
Imports gesuidou_ace.CommonModule1

Module JwModule2
    ''' <summary>
    ''' Public message texts for the licence and mail-copy prompts. Other code in the program can
    ''' read them.
    ''' </summary>
    Public copp4 As String = "コピー内容は　"
    Public mail3 As String = "登録No.送信"
    Public copp8 As String = "vu-vp宛 登録No."
    Public copp7 As String = "宛先の上で 右クリック後 → 貼り付けを選択 "
    Public copp5 As String = "送信先のメールアドレスをコピーしました。ここはこのままで"

    Public copp3 As String = "件名 の上で 右クリック後 → 貼り付けを選択 "
    Public copp2 As String = "次にスタートボタン等から独自のメールソフトを開いて新規作成の 件名 に貼り付けて下さい。"
    Public copp1 As String = "登録No.をコピーしました。ここはこのままで"
    Public copp10 As String = "　　お振込名義人様お名前："

    Public cacaen As String = "もう一度最初から入力して下さい。"
    Public cacen As String = "その後もう一度、G_Aceを開いて下さい。"
    Public caen As String = "認証の為、一度、G_Aceを終了します。"
    Public copp6 As String = "次にスタートボタン等から独自のメールソフトを開いて新規作成の宛先に貼り付けて下さい。"
    Public mail2 As String = "ヘルプ→ライセンス認証手続き→青文字の部分をお読み下さい。"
    Public nin1 As String = "Gesuidou_Aceは、既にライセンス認証手続きは完了しています。"
    Public mail1 As String = "登録No.と送信先アドレス入りの新規メールを作成できませんでした。登録No.と送信先アドレスのコピー転記を行い独自のメーラーに貼り付けて送信して下さい。"
    ''' <summary>
    ''' General error text. Every Catch in this module shows it with the suffix "M2", so the user
    ''' sees which module failed.
    ''' </summary>
    Public era As String = "一部分でエラーが発生しました。可能な修復をしますが図面計算数値の確認をお願いします。"

    ''' <summary>
    ''' Shared row index. Each method sets it back to 0 before every loop that uses it, because the
    ''' previous loop leaves it at its own end value.
    ''' </summary>
    Private r As Integer

    ''' <summary>
    ''' Discard target for Single.TryParse. Only the True/False result of the parse is used, never
    ''' the parsed number.
    ''' </summary>
    Private temp As Single
    ''' <summary>
    ''' Set from Form1.Dgv1(20, 100) on every export and used as the start of the suggested file
    ''' name.
    ''' </summary>
    Public projectName As String

    ''' <summary>
    ''' One-shot switch for Dgv3RowsClear. When True, the next call sizes the grid from all six Eda
    ''' entries, and then sets the switch back to False.
    ''' </summary>
    Public kisaitrue As Boolean
    Public dfv As Long
    ''' <summary>
    ''' Empties Dgv3 and adds blank rows so that the later calculation code has rows to write into.
    ''' The number of rows depends on the count of parseable values in column 12 of Eda, starting at
    ''' row 1.
    ''' </summary>
    Public Sub Dgv3RowsClear()
        Try
            With Form1
                .Dgv3.Rows.Clear()


                If kisaitrue = True Then '記載ます数変更の場合
                    Dim ok As Single

                    Dim s As Integer = 0 'マスの数を数えるカウンター

                    Dim f As Integer = 0 'しおり座標軸を読み込むとき使う
                    '初期の番号からマスを数えます
                    no = 0

                    'マスの数をカウントする

                    Do
                        ' Starts at row 1 for each entry of Eda, so row 0 is never counted.
                        f = 1
                        ' Counting stops at the first cell that is empty or not numeric. Numeric
                        ' cells after such a gap are not counted.
                        Do While Single.TryParse(Eda(no)(12, f).Value, ok)  'スプリクトに記載のb_vのsinθを取得
                            s += 1 'マスの数を数える
                            f += 1
                        Loop

                        ' Walks Eda(0) to Eda(5) and adds all their counts into one total s.
                        no += 1
                    Loop While no <= 5

                    ' Worked example: 4 values in total gives mas = 60. The loop below then adds
                    ' rows with indexes 0 to 60, which is 61 rows.
                    Dim mas As Integer = s * 15 'Jw3seki.txt のBF列に該当する行数
                    r = 0
                    'マス全部を配置する
                    Do Until r > mas

                        ' Rows.Add returns the index of the new row. Adding 1 to it makes the
                        ' Until test stop once the row with index mas exists.
                        r = .Dgv3.Rows.Add()

                        r += 1
                    Loop

                Else '配置してあるマス数を読み取る
                    Dim ok As Single

                    Dim s As Integer = 0 'マスの数を数えるカウンター

                    Dim f As Integer = 1 'しおり座標軸を読み込むとき使う

                    ' Counts only the current entry Eda(no). This branch has no clamp before 81;
                    ' the clamp below sets the limits.
                    Do While Single.TryParse(Eda(no)(12, f).Value, ok)  'スプリクトに記載のb_vのsinθを取得
                        s += 1 'マスの数を数える
                        f += 1
                    Loop

                    ' Keeps the count between 10 and 50. For example, a count of 3 becomes 10, so
                    ' mas2 = 300 and 301 rows are added; a count of 60 becomes 50, so 1501 rows
                    ' are added.
                    If s > 50 Then

                        s = 50

                    ElseIf s < 10 Then

                        s = 10

                    End If

                    Dim mas2 As Integer = s * 30

                    r = 0
                    'マス全部を配置する
                    Do Until r > mas2

                        r = .Dgv3.Rows.Add()

                        r += 1
                    Loop


                End If
                ' Sets the switch back after either branch. If an exception happens before this
                ' line, the switch stays True for the next call.
                kisaitrue = False
            End With
        Catch ex As Exception
            ' Any failure, such as a missing Eda entry or grid cell, ends the procedure with the
            ' "M2" error text. Dgv3 may then hold fewer rows than planned.
            MessageBox.Show(era & "M2")
        End Try

    End Sub
    ''' <summary>
    ''' Writes the longitudinal-section drawing as coordinate text. The order is: header styles,
    ''' base line segments, then several text groups (each with its own "cn" lines), auxiliary lines
    ''' with colour and type per row, restyled lines, and a last text group.
    ''' </summary>
    Public Sub JwTextData() '縦断面図　Jw_cadの座標形式ファイル形式用

        Dim myw As System.IO.TextWriter = Nothing
        Try

            'テキストファイルを開く S-JIS

            With Form1

                ' The suggested file name depends on two things. Mai above 0 adds the sheet
                ' number. no above 0 marks a branch line; the main line is used when no is 0.
                If Mai = 0 And no = 0 Then
                    projectName = .Dgv1(20, 100).Value
                    .SaveFileDialog3.FileName = projectName & " 【Jw縦断 本線 】"
                ElseIf Mai >= 1 And no = 0 Then
                    projectName = .Dgv1(20, 100).Value
                    .SaveFileDialog3.FileName = projectName & " 【Jw縦断 本線 の " & Mai & " 枚目 】"
                ElseIf Mai = 0 And no >= 1 Then
                    projectName = .Dgv1(20, 100).Value
                    ' When Dgv2(1, 300) holds exactly "end1", the branch name shows EdamotNo in
                    ' place of no.
                    If no <> 0 And CStr(.Dgv2(1, 300).Value) = "end1" Then
                        .SaveFileDialog3.FileName = projectName & " 【Jw縦断 枝線" & EdamotNo & " 】"
                    Else
                        .SaveFileDialog3.FileName = projectName & " 【Jw縦断 枝線" & no & " 】"
                    End If


                ElseIf Mai >= 1 And no >= 1 Then
                    projectName = .Dgv1(20, 100).Value
                    If no <> 0 And CStr(.Dgv2(1, 300).Value) = "end1" Then
                        .SaveFileDialog3.FileName = projectName & " 【Jw縦断 枝線" & EdamotNo & " の " & Mai & " 枚目 】"
                    Else
                        .SaveFileDialog3.FileName = projectName & " 【Jw縦断 枝線" & no & " の " & Mai & " 枚目 】"
                    End If

                End If

                ' If the dialog is cancelled, nothing is written and no message is shown.
                If .SaveFileDialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    '名前を付けて保存
                    Dim fn As String = .SaveFileDialog3.FileName
                    '名前
                    If Single.TryParse(.Dgv1(12, 3).Value, temp) = False Then 'Dgv1(12, 3)フラグON ベースの測点名があれば
                        ' Append is False, so an existing file is overwritten. Encoding.Default
                        ' uses the system ANSI code page.
                        myw = My.Computer.FileSystem.OpenTextFileWriter(.SaveFileDialog3.FileName, False, System.Text.Encoding.Default)

                        'しおり名等
                        myw.WriteLine("lg" & CStr(.Dgv2(17, 45).Value))
                        myw.WriteLine("ly" & CStr(.Dgv2(17, 46).Value))
                        ' CSng turns the text into a number, so "1.0" is written as "by1". The
                        ' later "cn" choices still compare the original cell text.
                        myw.WriteLine("by" & CSng(.Dgv2(17, 31).Value))

                        'lc ;ベースの線色・・最終行のテキストベースの色で行う 
                        myw.WriteLine("lc" & CSng(.Dgv2(17, 49).Value))

                        'lt ;ベースの線種・・・最終行のテキストベースの線種に行う
                        myw.WriteLine("lt" & CSng(.Dgv2(17, 53).Value))


                        'lw ;ベースの線幅
                        myw.WriteLine("lw" & CSng(.Dgv2(17, 58).Value))

                        '座標
                        r = 0
                        ' Pattern used by every block below: column 6 marks how far the data goes,
                        ' and columns 2 to 5 give the four numbers of each line. Output stops at
                        ' the first row where column 6 is not numeric.
                        If Single.TryParse(.Dgv3(6, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(6, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' Numbers are joined into text with the current culture's number
                                ' format, separated by single spaces.
                                myw.WriteLine(CSng(.Dgv3(2, r).Value) & " " & CSng(.Dgv3(3, r).Value) & " " & CSng(.Dgv3(4, r).Value) & " " & CSng(.Dgv3(5, r).Value))
                                r += 1
                            Loop
                        End If

                        'cn (>文字座標用の番号)

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            ' Chooses the "cn" value. If (17, 31) is exactly "1.0" and (17, 32) is
                            ' exactly "1", it writes "cn4". If (17, 31) is "0.75" and (17, 33) is
                            ' "1", it writes "cn3". Otherwise it writes the number in (17, 22).
                            ' For example, "0.75" with (17, 33) = "0" and (17, 22) = 5 gives
                            ' "cn5".
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If

                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If

                        'lt nカン番号
                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        '文字座標
                        r = 0
                        If Single.TryParse(.Dgv3(12, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(12, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' Each row becomes ch, x, y, a double quote and the label from
                                ' column 11. Column 12 only sets how far the loop runs.
                                myw.WriteLine("ch " & CSng(.Dgv3(7, r).Value) & " " & CSng(.Dgv3(8, r).Value) & " " & """" & CStr(.Dgv3(11, r).Value))
                                r += 1
                            Loop
                        End If

                        'すぐ上の繰り返しのテキスト ※基本線

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                            End If

                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                        End If
                        ' This group takes its values from (17, 24) and (17, 23) in place of 22
                        ' and 21, so base-line text can be styled separately.
                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 23).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(18, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(18, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' This block writes four numbers, columns 13 to 16, before the
                                ' label. The blocks at 254, 418 and 660 write only two.
                                myw.WriteLine("ch " & CSng(.Dgv3(13, r).Value) & " " & CSng(.Dgv3(14, r).Value) & " " & CSng(.Dgv3(15, r).Value) & " " & CSng(.Dgv3(16, r).Value) & " " & """" & CStr(.Dgv3(17, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を計画高・左右副線へ（整理番号系）

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If
                        ' The same "cn" choice and heading repeat for each text group, because
                        ' every group in the file needs its own "cn" lines ahead of it.
                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(24, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(24, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("ch " & CSng(.Dgv3(19, r).Value) & " " & CSng(.Dgv3(20, r).Value) & " " & """" & CStr(.Dgv3(23, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を計画高・左右副線へ（距離系）

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If

                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(27, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(27, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' Uses fixed 0 and 10 after the coordinates. For example, x = 1.5,
                                ' y = 2 and label A give: ch 1.5 2 0 10 "A.
                                myw.WriteLine("ch " & CSng(.Dgv3(28, r).Value) & " " & CSng(.Dgv3(29, r).Value) & " " & 0 & " " & 10 & " " & """" & CStr(.Dgv3(32, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を上をみて距離系

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If

                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(38, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(38, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("ch " & CSng(.Dgv3(33, r).Value) & " " & CSng(.Dgv3(34, r).Value) & " " & 0 & " " & 10 & " " & """" & CStr(.Dgv3(37, r).Value))
                                r += 1
                            Loop
                        End If


                        '文字を下向きに控えめ  

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If

                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(44, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(44, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("ch " & CSng(.Dgv3(39, r).Value) & " " & CSng(.Dgv3(40, r).Value) & " " & 0 & " " & 10 & " " & """" & CStr(.Dgv3(43, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を縦向き距離系

                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 22).Value))
                        End If
                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 21).Value) & ">")
                        r = 0
                        If Single.TryParse(.Dgv3(50, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(50, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("ch " & CSng(.Dgv3(45, r).Value) & " " & CSng(.Dgv3(46, r).Value) & " " & 0 & " " & 10 & " " & """" & CStr(.Dgv3(49, r).Value))
                                r += 1
                            Loop
                        End If


                        ' Sets the line width for the auxiliary lines that follow.
                        myw.WriteLine("lw" & CSng(.Dgv2(17, 56).Value))

                        '補助線
                        r = 0
                        ' Unlike the base lines, each auxiliary row writes its own lc and lt lines
                        ' before its coordinates, so every segment can have a different colour and
                        ' type.
                        If Single.TryParse(.Dgv3(58, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(58, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("lc" & CStr(.Dgv3(52, r).Value)) '色
                                myw.WriteLine("lt" & CStr(.Dgv3(53, r).Value))
                                myw.WriteLine(CSng(.Dgv3(54, r).Value) & " " & CSng(.Dgv3(55, r).Value) & " " & CSng(.Dgv3(56, r).Value) & " " & CSng(.Dgv3(57, r).Value))
                                r += 1
                            Loop
                        End If

                        ' Resets colour, type and width from Dgv2 after the auxiliary lines, so
                        ' the next lines do not keep the last row's style.
                        myw.WriteLine("lc" & CSng(.Dgv2(17, 48).Value))
                        myw.WriteLine("lt" & CSng(.Dgv2(17, 52).Value))
                        myw.WriteLine("lw" & CSng(.Dgv2(17, 57).Value))

                        '記載ます線

                        r = 0
                        ' Column 63 sets how far the data goes, and columns 59 to 62 give the
                        ' segment.
                        If Single.TryParse(.Dgv3(63, 0).Value, temp) = True Then

                            Do Until Single.TryParse(.Dgv3(63, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine(CSng(.Dgv3(59, r).Value) & " " & CSng(.Dgv3(60, r).Value) & " " & CSng(.Dgv3(61, r).Value) & " " & CSng(.Dgv3(62, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を上をみて
                        If CStr(.Dgv2(17, 31).Value) = "1.0" Then
                            If CStr(.Dgv2(17, 32).Value) = "1" Then
                                myw.WriteLine("cn" & 4)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                            End If
                        ElseIf CStr(.Dgv2(17, 31).Value) = "0.75" Then
                            If CStr(.Dgv2(17, 33).Value) = "1" Then
                                myw.WriteLine("cn" & 3)
                            Else
                                myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                            End If
                        Else
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 24).Value))
                        End If

                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 23).Value) & ">")

                        r = 0
                        ' Final text group, using the (17, 24) and (17, 23) style. Its rows come
                        ' from columns 69, 70 and 73, and column 74 sets how far it runs.
                        If Single.TryParse(.Dgv3(74, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(74, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("ch " & CSng(.Dgv3(69, r).Value) & " " & CSng(.Dgv3(70, r).Value) & " " & """" & CStr(.Dgv3(73, r).Value))
                                r += 1
                            Loop
                        End If
                        ' Plays the success sound and shows the saved path with steps for loading
                        ' the file. The writer is closed later, in Finally.
                        Call Ongaku4()
                        MessageBox.Show("縦断面図データを下記の場所に保存しました。" & vbCrLf _
                                    & vbCrLf & Form1.SaveFileDialog3.FileName _
                                    & vbCrLf & vbCrLf _
                                    & vbCrLf & "　Jw_cadを起動してJw_cadのメニューバーから。" _
                                    & vbCrLf & vbCrLf & "　  ①その他 ⇒ ②座標ファイル ⇒ ③ファイル名設定 ⇒ ④ファイル読込" _
                                    & vbCrLf & vbCrLf & "    縦断面図を瞬時に表示します。" _
                                    & vbCrLf & vbCrLf _
                                    & vbCrLf & "　　現在の保存ファイルは、③のファイル名設定で、指定します。", "縦断面図 Jw_cad 座標ファイルデータ作成完了", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

                    Else
                        ' The refusal path plays Ongaku1 in place of Ongaku4 and writes no file.
                        Call Ongaku1()
                        MessageBox.Show("保存できません。【試用版3マス制限】")
                    End If
                End If

            End With

        Catch ex As Exception
            MessageBox.Show(era & "M2")
        Finally

            ' Closes the file on every path where it was opened, including after an exception.
            If myw IsNot Nothing Then

                myw.Close()
                myw.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Writes the plan-view drawing. Its header comes from Dgv2 rows 91 to 94. Then it writes base
    ''' segments and three-value "ci" entries, each with its own style, and a "pt" point chain. Two
    ''' blocks of two-value lines follow, and text is added only when it is turned on.
    ''' </summary>
    Public Sub JwTextDataHeimen() 'Jw_cadの座標形式ファイル形式用

        Dim masu As String

        Dim myw As System.IO.TextWriter = Nothing
        Try

            'テキストファイルを開く S-JIS

            With Form1
                If no = 0 Then
                    projectName = .Dgv1(20, 100).Value
                    .SaveFileDialog4.FileName = projectName & " 【Jw平面 本線 】"
                ElseIf no > 0 Then
                    projectName = .Dgv1(20, 100).Value
                    ' For a branch line, the cell Eda(no)(0, 0) is added into the suggested file
                    ' name.
                    masu = Eda(no)(0, 0).Value
                    .SaveFileDialog4.FileName = projectName & " 【Jw平面 枝線" & no & " をJwで回転角を入力し接続するマスは " & masu & " 】"
                End If

                If .SaveFileDialog4.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    '名前を付けて保存
                    Dim fn As String = .SaveFileDialog4.FileName

                    ' The same numeric check as at 149 decides between writing the file and
                    ' showing the refusal message.
                    If Single.TryParse(.Dgv1(12, 3).Value, temp) = False Then 'ベースの測点名があれば
                        myw = My.Computer.FileSystem.OpenTextFileWriter(.SaveFileDialog4.FileName, False, System.Text.Encoding.Default)

                        'しおり名・・平面座標の場合「@」下記の内下記の4行の内の2行（しおり名）、「$」の内の2行（しおり番号）
                        myw.WriteLine("lg" & CStr(.Dgv2(17, 91).Value)) 'しおり名
                        myw.WriteLine("ly" & CStr(.Dgv2(17, 92).Value)) 'しおり名

                        myw.WriteLine("by" & CSng(.Dgv2(17, 93).Value))

                        myw.WriteLine("lw" & CSng(.Dgv2(17, 94).Value))


                        r = 0
                        ' Column 15 sets how far the data goes. Each row writes its colour (column
                        ' 2), its type (column 3), then the segment from columns 8 to 11.
                        If Single.TryParse(.Dgv3(15, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(15, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                'lc ;ベースの線色・・最終行のテキストベースの色で行う 
                                myw.WriteLine("lc" & CSng(.Dgv3(2, r).Value))

                                'lt ;ベースの線種・・・最終行のテキストベースの線種に行う
                                myw.WriteLine("lt" & CSng(.Dgv3(3, r).Value))
                                myw.WriteLine(CSng(.Dgv3(8, r).Value) & " " & CSng(.Dgv3(9, r).Value) & " " & CSng(.Dgv3(10, r).Value) & " " & CSng(.Dgv3(11, r).Value))
                                r += 1
                            Loop
                        End If

                        '副線
                        r = 0
                        ' Column 28 sets how far this block goes. Each row writes colour 21 and
                        ' type 22, then "ci" with the three values from columns 24 to 26.
                        If Single.TryParse(.Dgv3(28, 0).Value, temp) = True Then

                            Do Until Single.TryParse(.Dgv3(28, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                'lc ;副線の線色
                                myw.WriteLine("lc" & CSng(.Dgv3(21, r).Value))

                                'lt ;副線の線種
                                myw.WriteLine("lt" & CSng(.Dgv3(22, r).Value))
                                myw.WriteLine("ci " & CSng(.Dgv3(24, r).Value) & " " & CSng(.Dgv3(25, r).Value) & " " & CSng(.Dgv3(26, r).Value))

                                r += 1
                            Loop

                        End If


                        '副線座標
                        r = 0
                        ' r is 0 at this point, so the inner test is always true. The start point
                        ' from columns 4 and 5 of row 0 is written once, before the loop below.
                        If Single.TryParse(.Dgv3(15, 0).Value, temp) = True Then
                            If r = 0 Then
                                myw.WriteLine("pn" & 9)
                                myw.WriteLine("pt " & CSng(.Dgv3(4, 0).Value) & " " & CSng(.Dgv3(5, 0).Value)) 'p座標
                            End If
                        End If

                        r = 0
                        ' Adds one "pt" line, from columns 6 and 7, for each row. For example, 3
                        ' rows in column 15 give 4 "pt" lines in total, counting the start point.
                        If Single.TryParse(.Dgv3(15, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(15, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine("pn" & 9)
                                myw.WriteLine("pt " & CSng(.Dgv3(6, r).Value) & " " & CSng(.Dgv3(7, r).Value))
                                r += 1
                            Loop
                        End If

                        r = 0
                        If Single.TryParse(.Dgv3(35, 0).Value, temp) = True Then

                            Do Until Single.TryParse(.Dgv3(35, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' Colour and type are written only when their cells are numeric. A
                                ' row with blanks there keeps the style of the previous line
                                ' written.
                                If Single.TryParse(.Dgv3(31, r).Value, temp) = True Then
                                    myw.WriteLine("lc" & CSng(.Dgv3(31, r).Value)) '色
                                End If
                                If Single.TryParse(.Dgv3(32, r).Value, temp) = True Then
                                    myw.WriteLine("lt" & CSng(.Dgv3(32, r).Value))
                                End If
                                myw.WriteLine(CSng(.Dgv3(33, r).Value) & " " & CSng(.Dgv3(34, r).Value))
                                r += 1
                            Loop
                        End If

                        r = 0
                        If Single.TryParse(.Dgv3(40, 0).Value, temp) = True Then

                            ' Same as the block above, using columns 36 to 40.
                            Do Until Single.TryParse(.Dgv3(40, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                If Single.TryParse(.Dgv3(36, r).Value, temp) = True Then
                                    myw.WriteLine("lc" & CSng(.Dgv3(36, r).Value)) '色
                                End If
                                If Single.TryParse(.Dgv3(37, r).Value, temp) = True Then
                                    myw.WriteLine("lt" & CSng(.Dgv3(37, r).Value))
                                End If
                                myw.WriteLine(CSng(.Dgv3(38, r).Value) & " " & CSng(.Dgv3(39, r).Value))
                                r += 1
                            Loop
                        End If

                        '文字を上をみて

                        If CStr(Form1.Dgv2(17, 97).Value) = "1" Then
                            ' This text group is written only when Dgv2(17, 97) is exactly "1". It
                            ' uses a fixed "cn" from (17, 86) and has no scale choice like the
                            ' section export.
                            myw.WriteLine("cn" & CSng(.Dgv2(17, 86).Value))
                            myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 85).Value) & ">")

                            r = 0
                            If Single.TryParse(.Dgv3(50, 0).Value, temp) = True Then
                                Do Until Single.TryParse(.Dgv3(50, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                    ' Column 50 sets how far the loop runs. Four numbers from
                                    ' columns 45 to 48 go before the label from column 49.
                                    myw.WriteLine("ch " & CSng(.Dgv3(45, r).Value) & " " & CSng(.Dgv3(46, r).Value) & " " & CSng(.Dgv3(47, r).Value) & " " & CSng(.Dgv3(48, r).Value) & " " & """" & CStr(.Dgv3(49, r).Value))
                                    r += 1
                                Loop
                            End If
                        End If


                        ' Same success and refusal handling as the section export, using
                        ' SaveFileDialog4.
                        Call Ongaku4()
                        MessageBox.Show("平面図 Jw座標ファイルデータを下記の場所に保存しました。　" & vbCrLf _
                                    & vbCrLf & Form1.SaveFileDialog4.FileName _
                                    & vbCrLf & vbCrLf _
                                    & vbCrLf & "　Jw_cadを起動してJw_cadのメニューバーから。" _
                                    & vbCrLf & vbCrLf & "　  ①その他 ⇒ ②座標ファイル ⇒ ③ファイル名設定 ⇒ ④ファイル読込" _
                                    & vbCrLf & vbCrLf & "    平面図を瞬時に表示します。" _
                                    & vbCrLf & vbCrLf _
                                    & vbCrLf & "　　現在の保存ファイルは、③のファイル名設定で、指定します。", "平面図 Jw_cad 座標ファイルデータ作成完了", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    Else
                        Call Ongaku1()
                        MessageBox.Show("保存できません。【試用版3マス制限】")
                    End If
                End If

            End With

        Catch ex As Exception
            MessageBox.Show(era & "M2")
        Finally

            If myw IsNot Nothing Then
                myw.Close()
                myw.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes the plan-view figures to their own file. The header comes from Dgv2 rows 98 to 100,
    ''' followed by fixed line styles, the segments, and one text group.
    ''' </summary>
    Public Sub JwTextDataHeimenMoji() 'Jw_cadの座標形式ファイル形式用

        Dim myw As System.IO.TextWriter = Nothing
        Try

            'テキストファイルを開く S-JIS

            With Form1
                ' If no is above 0, the suggested name marks the file as main plus branch lines
                ' and does not give the branch number.
                If no = 0 Then
                    projectName = .Dgv1(20, 100).Value
                    .SaveFileDialog5.FileName = projectName & " 【Jw平面 記載数値 】"
                ElseIf no > 0 Then
                    projectName = .Dgv1(20, 100).Value
                    .SaveFileDialog5.FileName = projectName & " 【Jw平面 本線 & 枝線 記載数値 】"
                End If

                If .SaveFileDialog5.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    '名前を付けて保存
                    Dim fn As String = .SaveFileDialog5.FileName

                    If Single.TryParse(.Dgv1(12, 3).Value, temp) = False Then 'ベースの測点名があれば
                        myw = My.Computer.FileSystem.OpenTextFileWriter(.SaveFileDialog5.FileName, False, System.Text.Encoding.Default)

                        'しおり名・・平面座標の場合「@」下記の内下記の4行の内の2行（しおり名）、「$」の内の2行（しおり番号）
                        myw.WriteLine("lg" & CStr(.Dgv2(17, 98).Value)) 'しおり名
                        myw.WriteLine("ly" & CStr(.Dgv2(17, 99).Value)) 'しおり名

                        myw.WriteLine("by" & CSng(.Dgv2(17, 100).Value))

                        ' Line width, colour and type are fixed values here; they are not read
                        ' from Dgv2.
                        myw.WriteLine("lw" & 0)
                        'lc ;ベースの線色・・最終行のテキストベースの色で行う 
                        myw.WriteLine("lc" & 2)
                        'lt ;ベースの線種・・・最終行のテキストベースの線種に行う
                        myw.WriteLine("lt" & 1)
                        r = 0

                        ' Column 20 sets how far the data goes, and columns 16 to 19 give each
                        ' segment.
                        If Single.TryParse(.Dgv3(20, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(20, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                myw.WriteLine(CSng(.Dgv3(16, r).Value) & " " & CSng(.Dgv3(17, r).Value) & " " & CSng(.Dgv3(18, r).Value) & " " & CSng(.Dgv3(19, r).Value))
                                r += 1
                            Loop
                        End If

                        ' No scale choice here: "cn" comes straight from (17, 88), and the heading
                        ' from (17, 87).
                        myw.WriteLine("cn" & CSng(.Dgv2(17, 88).Value))
                        myw.WriteLine("cn" & """" & "$<" & CStr(.Dgv2(17, 87).Value) & ">")

                        r = 0
                        If Single.TryParse(.Dgv3(57, 0).Value, temp) = True Then
                            Do Until Single.TryParse(.Dgv3(57, r).Value, temp) = False '更新終わり時の列がない場合にとる値
                                ' Column 57 sets how far the loop runs. Each row writes ch,
                                ' columns 52 and 53, and the label from column 54.
                                myw.WriteLine("ch " & CSng(.Dgv3(52, r).Value) & " " & CSng(.Dgv3(53, r).Value) & " " & """" & CStr(.Dgv3(54, r).Value))
                                r += 1
                            Loop
                        End If
                        Call Ongaku4()
                        MessageBox.Show("平面図 Jw座標ファイルデータを下記の場所に保存しました。　" & vbCrLf _
                                    & vbCrLf & Form1.SaveFileDialog5.FileName _
                                    & vbCrLf _
                                    & vbCrLf & "　Jw_cadを起動してJw_cadのメニューバーから。" _
                                    & vbCrLf & vbCrLf & "　  ①その他 ⇒ ②座標ファイル ⇒ ③ファイル名設定 ⇒ ④ファイル読込" _
                                    & vbCrLf & vbCrLf & "    平面図 記載数値を瞬時に表示します。" _
                                    & vbCrLf & vbCrLf _
                                    & vbCrLf & "　　現在の保存ファイルは、③のファイル名設定で、指定します。", "平面図 記載数値 Jw_cad 座標ファイルデータ作成完了", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    Else
                        Call Ongaku1()
                        MessageBox.Show("保存できません。【試用版3マス制限】")
                    End If
                End If

            End With

        Catch ex As Exception
            MessageBox.Show(era & "M2")
        Finally

            ' Closes the writer even when the write failed or the refusal path was taken. On the
            ' refusal path myw is still Nothing, so nothing is closed.
            If myw IsNot Nothing Then

                myw.Close()
                myw.Dispose()
            End If

        End Try

    End Sub

End Module
