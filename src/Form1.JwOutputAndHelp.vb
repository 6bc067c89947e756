' Handles toolbar and menu events of the main form. Two buttons walk the branch tables Eda(0)
' through Eda(5) in index order, skipping any whose first distance cell is blank, and call drawing
' and text-output routines for each branch. Menu handlers open help files and keep menu check
' marks in step with codes stored in Dgv2 cells. The branch index lives in the shared field no,
' while EdamotNo, Dgv2(1,300) and the scale cells of Dgv1 and Dgv2 steer the loops. Neither button
' runs until ToolStripLabel1 holds a project name.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose, not during finalization, and
        ' the base form then does its own cleanup.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Builds drawing output for each branch that has a distance. A branch whose widest span fits
    ''' no sheet stops the whole run. A branch whose total fits one sheet is drawn directly;
    ''' otherwise the user may confirm splitting it across sheets.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            ' An empty label means there is no project name yet, so Form22 is shown modally to get
            ' one and the click ends; the user must click again.
            If ToolStripLabel1.Text = "" Then
                MessageBox.Show("プロジェクト名を入力してください。", "保存時のファイル名になります")
                Dim form22 As Form22 = New Form22
                Me.AddOwnedForm(form22)
                form22.StartPosition = FormStartPosition.Manual
                form22.Location = New Point(200, 200)
                form22.ShowDialog()
                Exit Sub
            End If
            KoushinTab()
            EdamotNo = 0
            no = 0
Tankyorireki:
            ' For branches after the first, when Dgv2(1,300) reads end1, Dgv9Eda6LtoR runs before
            ' the branch is read.
            If no <> 0 And CStr(Dgv2(1, 300).Value) = "end1" Then
                Dgv9Eda6LtoR()
            End If
            Dim sKyori As Single
            If Not Single.TryParse(Eda(no)(12, 1).Value, sKyori) Then
                MessageBox.Show("距離の入力がありません", "座標ファイルデータ作成")
                Exit Sub
            End If
        Zumennisyushuku:
            ' A scale cell of 200 gives YokoBai 2 and YokoSyuku 0.5; a non-numeric cell throws and
            ' lands in the Catch.
            YokoBai = CType(Dgv1(19, 100).Value, Single) / 100
            YokoSyuku = 100 / CType(Dgv1(19, 100).Value, Single)
            ToMm = 0
            MxMm = 0
            Dim i As Integer = 1
            ' ToMm ends as the last numeric value in column 13 counting from row 1; the scan stops
            ' at the first blank or non-numeric cell.
            Do While Single.TryParse(Eda(no)(13, i).Value, sKyori)
                ToMm = CType(Eda(no)(13, i).Value, Single)
                i = i + 1
            Loop
            i = 1
            ' MxMm is the largest column 12 value over the same unbroken run of numeric cells from
            ' row 1.
            Do While Single.TryParse(Eda(no)(12, i).Value, sKyori)
                Mm = CType(Eda(no)(12, i).Value, Single)
                If MxMm < Mm Then
                    MxMm = Mm
                End If
                i = i + 1
            Loop
            Dim sHido As Single
            ' A blank or invalid sheet width cell is written back as 27, so the comparisons below
            ' always have a number.
            If Not Single.TryParse(Dgv2(17, 44).Value, sHido) Then
                Dgv2(17, 44).Value = "27"
            End If
            ' With width 27 and YokoBai 2 the limit is 54. A single span of 60 aborts, a total
            ' ToMm of 50 takes the one-sheet path, and a total of 80 goes to the split prompt.
            If MxMm > CType(Dgv2(17, 44).Value, Single) * YokoBai Then
                MessageBox.Show("区間距離のワンスパンが１枚の図面に入りません。横縮尺を変更してください。", "図面範囲オーバー")
                Exit Sub
            End If
            If ToMm <= CType(Dgv2(17, 44).Value, Single) * YokoBai Then
                Mai = 0
                Dgv3RowsClear()
                KihonSen()
                Zumensakusei()
                Zumensakusei2()
                Syukusyaku()
                JwTextData()
            Else
                Dim form28 As Form28 = New Form28

                Me.AddOwnedForm(form28)
                form28.StartPosition = FormStartPosition.Manual
                form28.Location = New Point(200, 200)
                ' Cancelling Form28 skips output for this branch, but the loop still moves on to
                ' the next one.
                If form28.ShowDialog() = DialogResult.OK Then
                    MaiFuriwake()
                End If
            End If

            ' In end1 mode the index is reset from EdamotNo before the search for the next branch,
            ' so the value in EdamotNo decides where the walk resumes.
            If no <> 0 And CStr(Dgv2(1, 300).Value) = "end1" Then
                no = EdamotNo
            End If
            If no >= 5 Then
                Exit Sub
            Else
                ' Finds the next branch a after no that has a numeric first distance; reaching 5
                ' with none ends the handler. Setting no to a-1 and adding one below lands on a.
                ' For example, with no at 1, branch 2 blank and branch 3 filled, the walk moves to
                ' 3.
                Dim a As Integer = no + 1
                While Single.TryParse(Eda(a)(12, 1).Value, sKyori) = False
                    If a >= 5 Then
                        Exit Sub
                    End If
                    a = a + 1
                End While
                no = a - 1
            End If
            no = no + 1
            If no <= 5 Then
                GoTo Tankyorireki
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Builds plan-view output in two passes over the same branches. The first pass draws and
    ''' writes out each branch on its own. The second sets kisaitrue, clears Dgv3 once, calls
    ''' HeimenHyomoji for every branch, and then produces one final text output.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        Try
            If ToolStripLabel1.Text = "" Then
                MessageBox.Show("プロジェクト名を入力してください。", "保存時のファイル名になります")
                Dim form22 As Form22 = New Form22
                Me.AddOwnedForm(form22)
                form22.StartPosition = FormStartPosition.Manual
                form22.Location = New Point(200, 200)
                form22.ShowDialog()
                Exit Sub
            End If
            KoushinTab()
            Ten = 0
            no = 0
Heimensakuseimmhatti:
            Dim Mm As Single
            If Not Single.TryParse(Eda(no)(12, 1).Value, Mm) Then
                MessageBox.Show("距離の入力がありません", "座標ファイルデータ作成")
                Exit Sub
            End If
            ' HeiSyuku is 100 over the plan scale cell; a cell of 500 gives 0.2.
            HeiSyuku = 100 / CType(Dgv1(17, 100).Value, Single)
            Dgv3RowsClear()
            Heimensakusei()
            JwTextDataHeimen()
            ' Unlike the loop in ToolStripButton3_Click, running out of branches here jumps to the
            ' second pass instead of leaving the handler.
            If no >= 5 Then
                GoTo Heimensakuseimmsyosai
            Else
                Dim a As Integer = no + 1
                While Single.TryParse(Eda(a)(12, 1).Value, Mm) = False
                    If a >= 5 Then
                        GoTo Heimensakuseimmsyosai
                    End If
                    a = a + 1
                End While
                no = a - 1
            End If
            no = no + 1
            If no <= 5 Then
                GoTo Heimensakuseimmhatti
            End If
Heimensakuseimmsyosai:
            kisaitrue = True
            ' Dgv3 is cleared once before the label pass, rather than once per branch as in the
            ' first pass.
            Dgv3RowsClear()
            ' Counters and indexes are zeroed before the second walk starts again at branch 0.
            noSr = 0
            noSrh = 0
            noR = 0
            EdamotNo = 0
            no = 0
        Heimensakusei:
            If no <> 0 And CStr(Dgv2(1, 300).Value) = "end1" Then
                Dgv9Eda6LtoR()
            End If

            If Not Single.TryParse(Eda(no)(12, 1).Value, Mm) Then
                MessageBox.Show("距離の入力がありません", "座標ファイルデータ作成")
                Exit Sub
            End If
            HeiSyuku = 100 / CType(Dgv1(17, 100).Value, Single)
            HeimenHyomoji()
            ' Uses the same end1 reset of the index as the drawing pass.
            If no <> 0 And CStr(Dgv2(1, 300).Value) = "end1" Then
                no = EdamotNo
            End If
            If no >= 5 Then
                GoTo HeimenMojiKisai
            Else
                Dim a As Integer = no + 1
                While Single.TryParse(Eda(a)(12, 1).Value, Mm) = False
                    If a >= 5 Then
                        GoTo HeimenMojiKisai
                    End If
                    a = a + 1
                End While
                no = a - 1
            End If
            no = no + 1
            If no <= 5 Then
                GoTo Heimensakusei
            End If
HeimenMojiKisai:
            ' Runs once after the last branch, whichever exit from the walk was taken.
            JwTextDataHeimenMoji()
        Catch ex As Exception
            ' Any failure in either pass shows era with the F1 suffix and leaves the shared fields
            ' as they were when the failure happened.
            MessageBox.Show(era & "F1")
        End Try
    End Sub
    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub 目次ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 目次ToolStripMenuItem.Click
        Try
            ' Any exception from opening the help file is reported as the file being missing.
            Help.ShowHelp(Me, "ace all.chm")
        Catch
            MessageBox.Show("ヘルプファイル 「 ace all.chm 」 が見つかりません。", "移動又は削除 状態")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every repaint of the menu item, so the checks follow Dgv2(1,300). end1 checks right,
    ''' end16 checks left, and any other value leaves both checks as they were.
    ''' </summary>
    Private Sub 流方向切り替えToolStripMenuItem_Paint(sender As Object, e As PaintEventArgs) Handles 流方向切り替えToolStripMenuItem.Paint
        Try
            If CStr(Dgv2(1, 300).Value) = "end1" Then
                Me.右流しToolStripMenuItem.Checked = True
                Me.左流しToolStripMenuItem.Checked = False
            ElseIf CStr(Dgv2(1, 300).Value) = "end16" Then
                Me.右流しToolStripMenuItem.Checked = False
                Me.左流しToolStripMenuItem.Checked = True

            End If
        Catch
            MessageBox.Show("もう一度最初からクリックして下さい。", "流方向切り替え")
        End Try
    End Sub
    Private Sub 入力欄画面設定ToolStripMenuItem_Paint(sender As Object, e As PaintEventArgs) Handles 入力欄画面設定ToolStripMenuItem.Paint
        Try

            ' Exactly one color item ends up checked. Codes S, I, B, W and M map to the five items
            ' in order, and any other code falls back to the S item.
            If CStr(Dgv2(17, 60).Value) = "S" Then
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = True
                Me.ホワイトアイボリーToolStripMenuItem.Checked = False
                Me.ホワイトベェージュToolStripMenuItem.Checked = False
                Me.ホワイトToolStripMenuItem.Checked = False
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False
            ElseIf CStr(Dgv2(17, 60).Value) = "I" Then
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = False
                Me.ホワイトアイボリーToolStripMenuItem.Checked = True
                Me.ホワイトベェージュToolStripMenuItem.Checked = False
                Me.ホワイトToolStripMenuItem.Checked = False
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False
            ElseIf CStr(Dgv2(17, 60).Value) = "B" Then
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = False
                Me.ホワイトアイボリーToolStripMenuItem.Checked = False
                Me.ホワイトベェージュToolStripMenuItem.Checked = True
                Me.ホワイトToolStripMenuItem.Checked = False
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False
            ElseIf CStr(Dgv2(17, 60).Value) = "W" Then
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = False
                Me.ホワイトアイボリーToolStripMenuItem.Checked = False
                Me.ホワイトベェージュToolStripMenuItem.Checked = False
                Me.ホワイトToolStripMenuItem.Checked = True
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False
            ElseIf CStr(Dgv2(17, 60).Value) = "M" Then
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = False
                Me.ホワイトアイボリーToolStripMenuItem.Checked = False
                Me.ホワイトベェージュToolStripMenuItem.Checked = False
                Me.ホワイトToolStripMenuItem.Checked = False
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = True
            Else
                Me.ホワイトホワイトスモークToolStripMenuItem.Checked = True
                Me.ホワイトアイボリーToolStripMenuItem.Checked = False
                Me.ホワイトベェージュToolStripMenuItem.Checked = False
                Me.ホワイトToolStripMenuItem.Checked = False
                Me.ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False
            End If

        Catch
            MessageBox.Show("もう一度最初からクリックして下さい。", "画面色設定")
        End Try
    End Sub

    Private Sub 製品版情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 製品版情報ToolStripMenuItem.Click
        Try
            ' Follows the same pattern as the contents item, for a second help file.
            Help.ShowHelp(Me, "seihinbanjyouhou.chm")
        Catch
            MessageBox.Show("ヘルプファイル 「 seihinbanjyouhou.chm 」 が見つかりません。", "移動又は削除 状態")
        End Try
    End Sub
End Class
