''' <summary>
''' Lets the user pick an entry from three parallel lists built from Form1.Dgv2 and writes it into
''' the current row of the grid Eda(no), where no is the tab selected in Form1.TabControl1. Load
''' fills ListBox1, ListBox2 and ListBox3 with one item per Dgv2 row, blanking values outside the
''' accepted ranges, so one index addresses the same Dgv2 row in all three. Picking in ListBox1
''' moves the other two lists to that index and copies the name, the two numbers, a side from the
''' radio buttons, column 0 and a default for column 11. Picking a blank item clears the row
''' instead. Each handler other than Load ends by closing the form and calling Sukuroru.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Try
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
            Dim n As Single ' 数値化テスト用
            With Form1

                ' RowCount - 2 leaves out the last Dgv2 row, and a blank name still adds an empty
                ' item so the three lists stay aligned by index.
                For i = 0 To .Dgv2.RowCount - 2
                    If CStr(.Dgv2(1, i).Value) = "" Then
                        ListBox1.Items.Add("")
                    Else
                        ListBox1.Items.Add(.Dgv2(1, i).Value)
                    End If
                Next

                For i = 0 To .Dgv2.RowCount - 2
                    ' A non-numeric cell adds an empty item rather than being skipped, so index i
                    ' keeps pointing at Dgv2 row i.
                    If Single.TryParse(.Dgv2(2, i).Value, n) = False Then

                        ListBox2.Items.Add("")
                    Else
                        ' The accepted range is 0.1 up to but not including 200: 199.9 is listed,
                        ' while 200 and 0.05 become empty items.
                        If CSng(.Dgv2(2, i).Value) >= 0.1 And CSng(.Dgv2(2, i).Value) < 200 Then
                            ListBox2.Items.Add(.Dgv2(2, i).Value)

                        Else

                            ListBox2.Items.Add("")

                        End If
                    End If

                Next


                For i = 0 To .Dgv2.RowCount - 2
                    If Single.TryParse(.Dgv2(3, i).Value, n) = False Then  ' 値は数値かテスト
                        ListBox3.Items.Add("")
                    Else
                        ' This uses the same filter as column 2 but with an upper bound of 180, so
                        ' 180 itself becomes an empty item.
                        If CSng(.Dgv2(3, i).Value) >= 0.1 And CSng(.Dgv2(3, i).Value) < 180 Then
                            ListBox3.Items.Add(.Dgv2(3, i).Value)
                        Else
                            ListBox3.Items.Add("")
                        End If
                    End If
                Next
            End With

        Catch ex As Exception
            ' A failure leaves the lists only partly filled, and the form still opens.
            MessageBox.Show("リストを正しく読み込めません。", "リスト編集　又は、流方向再設定で初期値に戻す")

        End Try


    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        Try
            With Form1
                ' no chooses which Eda grid is edited, following the tab currently shown in Form1.
                no = .TabControl1.SelectedIndex

                Dim q As Single
                Dim s As String
                ' s is the side text written to column 4. An empty Dgv2 column-4 cell falls back
                ' to the literal side name, and with neither button checked column 4 gets an empty
                ' string.
                If RadioButton1.Checked = True Then   ' 先に右、下を選んでいる場合
                    If CStr(.Dgv2(4, 0).Value) = "" Then  '　４列は両方指定
                        s = "右" ' 右だったら、計算用に、左を消す
                    Else
                        s = .Dgv2(4, 0).Value
                    End If

                ElseIf RadioButton2.Checked = True Then '左なら右を消す。 
                    If CStr(.Dgv2(4, 1).Value) = "" Then  '　４列は両方指定。書き込み
                        s = "左" ' 左だったら、計算用に、右を消す
                    Else
                        s = .Dgv2(4, 1).Value
                    End If
                Else '左も右も選んでいない場合は、左右=キャンセル
                    s = ""
                End If

                ' Only rows above the last two are editable: with RowCount 10, rows 0 to 7 pass
                ' and rows 8 and 9 reach the message below.
                If Eda(no).CurrentCell.RowIndex < Eda(no).RowCount - 2 Then   ' 最下行は入力不可
                    If ListBox1.Text = "" Then ' 空白行を選択した場合

                        ' A row is cleared only when its column 12 holds no number. On row 0,
                        ' clearing is also allowed when row 1's column 12 is non-numeric;
                        ' otherwise the user must erase column 12 first.
                        If Single.TryParse(Eda(no)(12, Eda(no).CurrentCell.RowIndex).Value, q) = False Then ' キー マスが空なら文字を消す
                            Eda(no)(1, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
                            Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(3, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(4, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(0, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = ""
                        ElseIf Eda(no).CurrentCell.RowIndex = 0 And Single.TryParse(Eda(no)(12, 1).Value, q) = False Then  ' 最上段で距離が空でかつ下字句が空の時
                            Eda(no)(1, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
                            Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(3, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(4, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(0, Eda(no).CurrentCell.RowIndex).Value = ""
                            Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = ""

                        Else
                            MessageBox.Show("マスの消去は区間距離を先に消してください")
                        End If

                    Else ' 空白行以外の選択。上下行の連続確認。マス名、H、W、距離、X、Y全て入力

                        Eda(no)(1, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem


                        ' This relies on Load adding one item per Dgv2 row to each list, so equal
                        ' indexes pick values from the same Dgv2 row.
                        ListBox2.SelectedIndex = ListBox1.SelectedIndex
                        ListBox2.SelectedItem = ListBox2.SelectedIndex

                        ' On row 0, column 2 accepts only values up to 3: a listed 2.5 is copied,
                        ' while 4 or a blank item leaves it empty.
                        If Eda(no).CurrentCell.RowIndex = 0 Then
                            If CStr(ListBox2.SelectedItem) <> "" Then
                                If CSng(ListBox2.SelectedItem) <= 3 Then
                                    Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ListBox2.SelectedItem
                                Else
                                    Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ""
                                End If

                            Else
                                ' 数値に置き換えられないとき 1 2 3 Else 0 で選択中止
                                Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ""
                            End If
                        Else
                            Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ListBox2.SelectedItem
                        End If


                        ListBox3.SelectedIndex = ListBox1.SelectedIndex
                        ListBox3.SelectedItem = ListBox3.SelectedIndex

                        Eda(no)(3, Eda(no).CurrentCell.RowIndex).Value = ListBox3.SelectedItem


                        Eda(no)(4, Eda(no).CurrentCell.RowIndex).Value = s ' 4列


                        ' Column 0 is filled only when empty, from Dgv2 column 0 of the row with
                        ' the same index as the Eda row, so an existing entry is kept.
                        If CStr(Eda(no)(0, Eda(no).CurrentCell.RowIndex).Value) = "" Then

                            Eda(no)(0, Eda(no).CurrentCell.RowIndex).Value = .Dgv2(0, Eda(no).CurrentCell.RowIndex).Value
                        End If

                        ' 流量は
                        If Single.TryParse(Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value, q) = False Then
                            ' Column 11 is defaulted only when it isn't already numeric: a
                            ' Dgv2(7,0) of 5 is copied, while 15, 2 or text give 10.00.
                            If Single.TryParse(.Dgv2(7, 0).Value, q) = False Then

                                Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = "10.00"

                            ElseIf CSng(.Dgv2(7, 0).Value) >= 3 And CSng(.Dgv2(7, 0).Value) < 15 Then
                                Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = .Dgv2(7, 0).Value
                            Else
                                Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = "10.00"
                            End If

                        End If

                    End If
                Else ' 区間入力可能の最下段 の空白計算行のコメントとメッセージ
                    MessageBox.Show("計算管理の為の空白行です。入力できません", "入力可能の最下段")
                    Me.Close()
                End If

                ' After the edit, this reminds the user when the top row of Dgv1 still shows its
                ' start prompt.
                If CStr(.Dgv1(1, 0).Value) = "ｽﾀｰﾄ 【 ココをクリック 】" Then
                    MessageBox.Show("次は、先に最上段の 「 ｽﾀｰﾄ 【 ココをクリック 】 」をクリックしてください。", "最上段 未入力", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End With

        Catch ex As Exception
            ' Errors show era with the F2 suffix, and the form still closes below.
            MessageBox.Show(era & "F2")

        End Try
        ' Closing here allows one pick per opening of the form.
        Me.Close()
        Sukuroru()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim Chokusetsu As New Form15

        Try
            Me.AddOwnedForm(Chokusetsu)
            Chokusetsu.StartPosition = FormStartPosition.Manual
            'フォームの初期表示位置を指定する
            Chokusetsu.Location = New Point(300, 200)
            ' ShowDialog blocks until Form15 closes, and owning it keeps it above this form.
            Chokusetsu.ShowDialog()
            ' Disposed while this dialog, its owner, is still alive (Mono's finalizer would reach a finalized owner).
            Chokusetsu.Dispose()
        Catch ex As Exception
            MessageBox.Show(era & "F2")

        End Try
        ' Once the dialog returns, this form closes as well.
        Me.Close()
        Sukuroru()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closes without writing anything to Eda(no).
        Me.Close()
        Sukuroru()
    End Sub

End Class
