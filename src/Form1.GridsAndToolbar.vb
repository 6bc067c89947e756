' Handles the main form's grid clicks, tab switches, toolbar buttons and colour menu, all acting
' on the grid Eda(no) picked by the selected tab. A left click on Dgv1 is routed by the current
' cell's column and row to one of several modal dialogs. After the dialog, IttaiCalc and then
' Tabidou run, and Form35 is shown or hidden depending on whether row 1 of column 12 holds a
' number. Clicks on Dgv4 to Dgv8 reach Edaform only once row 0 of column 7 holds a number. The
' handlers share form-level state: no and tabNo for the tab, temp as the TryParse target, and the
' flags owaru, trueCalc, truefm35 and trueEdaigaikuriku; the colour menu stores a one-letter code
' in Dgv2(17, 60).
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Message body shown by the Dgv4 to Dgv8 handlers when row 0 of column 7 holds no number and
    ''' the user clicked row 0; it asks the user to make the downstream branch designation first so
    ''' the top row is filled.
    ''' </summary>
    Const msgeda1 As String = "先に下流から流入マスの枝線指定を行い" + vbCrLf + vbCrLf +
                                                vbCrLf + "　　最上段に流入マスを表示させます。" + vbCrLf + vbCrLf +
                                                vbCrLf + "マス及び距離入力を確定した行の右端 枝線列から枝線指定ができます。"
    ''' <summary>
    ''' Caption for the msgeda1 message box.
    ''' </summary>
    Const msgeda2 As String = "枝線指定 流入マス 最上段表示 必須"
    ''' <summary>
    ''' Appended after "枝線 " and the tab number to build the status text for tabs 1 to 5.
    ''' </summary>
    Const status15 As String = "    ①下流からの枝線指定で最上段を表示。マス列の2段目よりクリック　　②距離列をクリック"

    ''' <summary>
    ''' Opens a modal dialog chosen by the current cell of Eda(no), where no is the selected tab
    ''' index; the handler reads that grid rather than sender. The ElseIf chain takes the first
    ''' match. A cell that matches no branch returns without recalculating. Example: a click in
    ''' column 3, row 2 opens Form19 at (380, 200).
    ''' </summary>
    Private Sub Dgv1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv1.CellMouseClick

        ' All eleven dialogs are built on every click, though at most one is shown, and always
        ' with ShowDialog at a fixed screen position.
        Dim f2 As New Form2
        Dim f3 As New Form3
        Dim f4 As New Form4
        Dim f5 As New Form5
        Dim f6 As New Form6
        Dim f7 As New Form7
        Dim f8 As New Form8
        Dim f33 As New Form33
        Dim f11 As New Form11
        Dim f29 As New Form29
        Dim f19 As New Form19


        Try
            ' This is set before the button check, so even a right click turns on the Form35
            ' handling in TabControl1_SelectedIndexChanged.
            truefm35 = True

            ' Only the left button reaches the routing. A right click shows a prompt and returns
            ' with trueCalc cleared.
            If e.Button = MouseButtons.Right Then
                MessageBox.Show("【 左クリック 】 してください。")
                trueCalc = False
                Exit Sub
            End If
            owaru = False

            ' Because the grid is picked by tab, Eda(no) is taken to be the grid the user clicked.
            no = TabControl1.SelectedIndex
            ' A click in column 1, rows 0, 1 or 2, opens Form2.
            If Eda(no).CurrentCell.ColumnIndex = 1 And
                                Eda(no).CurrentCell.RowIndex < 3 And
                                Eda(no).CurrentCell.RowIndex <> 100 Then

                f2.StartPosition = FormStartPosition.Manual
                f2.Location = New Point(300, 200)
                f2.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 12 And
                               Eda(no).CurrentCell.RowIndex <> 0 And
                               Eda(no).CurrentCell.RowIndex < 3 And
                               Eda(no).CurrentCell.RowIndex <> 99 And
                               Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Column 12 is accepted only in rows 1 and 2, because the checks below read the
                ' row above (io - 1). io is the row and jo the column, matching the (column, row)
                ' order of the grid indexer.
                Dim io As Integer = Eda(no).CurrentCell.RowIndex
                Dim jo As Integer = Eda(no).CurrentCell.ColumnIndex

                ' The distance in the row above must parse as Single. For example, clicking row 2
                ' needs Eda(no)(12, 1) to be numeric. Otherwise the clicked cell is cleared and
                ' nothing is recalculated.
                If Single.TryParse(Eda(no)(jo, io - 1).Value, temp) = False Then
                    MessageBox.Show("区間距離に空白があります。上から入力して下さい。")
                    Eda(no)(jo, io).Value = ""
                    Exit Sub
                End If

                ' Column 1 must be filled in both this row and the row above. A null cell value
                ' also compares equal to "" here, so unset cells are rejected too.
                If CStr(Eda(no)(1, io).Value) = "" Or CStr(Eda(no)(1, io - 1).Value) = "" Then
                    MessageBox.Show("マスを先に入力して下さい。")
                    Eda(no)(jo, io).Value = ""
                    Exit Sub
                End If

                ' Form4 opens only after both checks have passed.
                f4.StartPosition = FormStartPosition.Manual
                f4.Location = New Point(340, 200)
                f4.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 11 And
                                Eda(no).CurrentCell.RowIndex < 3 And
                                Eda(no).CurrentCell.RowIndex <> 99 And
                                Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Column 11 opens Form7 from rows 0 to 2.
                f7.StartPosition = FormStartPosition.Manual
                f7.Location = New Point(250, 200)
                f7.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 7 And
                      Eda(no).CurrentCell.RowIndex = 0 Then

                ' Column 7 opens Form3 only from the top row; clicks lower in column 7 fall
                ' through to the Else.
                f3.StartPosition = FormStartPosition.Manual
                f3.Location = New Point(200, 200)
                f3.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 0 And
                      Eda(no).CurrentCell.RowIndex < 3 And
                              Eda(no).CurrentCell.RowIndex <> 99 And
                              Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Column 0 opens Form6 from rows 0 to 2.
                f6.StartPosition = FormStartPosition.Manual
                f6.Location = New Point(150, 200)
                f6.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 14 And
                                 Eda(no).CurrentCell.RowIndex <> 0 And
                                 Eda(no).CurrentCell.RowIndex < 3 And
                                 Eda(no).CurrentCell.RowIndex <> 99 And
                                 Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Column 14 opens Form8 only from rows 1 and 2; row 0 falls through to the Else.
                f8.StartPosition = FormStartPosition.Manual
                f8.Location = New Point(540, 200)
                f8.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 15 And
                                  Eda(no).CurrentCell.RowIndex <> 0 And
                                  Eda(no).CurrentCell.RowIndex < 3 And
                                  Eda(no).CurrentCell.RowIndex <> 99 And
                                  Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Column 15 opens Form11 only from rows 1 and 2.
                f11.StartPosition = FormStartPosition.Manual
                f11.Location = New Point(300, 200)
                f11.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 2 And
                      Eda(no).CurrentCell.RowIndex < 3 And
                              Eda(no).CurrentCell.RowIndex <> 99 And
                              Eda(no).CurrentCell.RowIndex <> 100 Then

                ' Columns 2, 3, 4 and 20 each open their own dialog from rows 0 to 2.
                f5.StartPosition = FormStartPosition.Manual
                f5.Location = New Point(350, 200)
                f5.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 3 And
                              Eda(no).CurrentCell.RowIndex < 3 And
                              Eda(no).CurrentCell.RowIndex <> 99 And
                              Eda(no).CurrentCell.RowIndex <> 100 Then

                f19.StartPosition = FormStartPosition.Manual
                f19.Location = New Point(380, 200)
                f19.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 4 And
                              Eda(no).CurrentCell.RowIndex < 3 And
                                Eda(no).CurrentCell.RowIndex <> 99 And
                                Eda(no).CurrentCell.RowIndex <> 100 Then

                f29.StartPosition = FormStartPosition.Manual
                f29.Location = New Point(380, 200)
                f29.ShowDialog()

            ElseIf Eda(no).CurrentCell.ColumnIndex = 20 And
                              Eda(no).CurrentCell.RowIndex < 3 And
                              Eda(no).CurrentCell.RowIndex <> 99 And
                              Eda(no).CurrentCell.RowIndex <> 100 Then

                f33.StartPosition = FormStartPosition.Manual
                f33.Location = New Point(380, 200)
                f33.ShowDialog()

            Else
                ' This covers any other cell, such as columns 5, 6, 8 to 10, 13 and 16 to 19, or
                ' any row from 3 down. Such a click skips IttaiCalc, Tabidou and the Form35
                ' refresh.
                trueCalc = False
                Exit Sub
            End If

            ' This runs only after a dialog has closed, so the calculation sees whatever the
            ' dialog changed. IttaiCalc comes before Tabidou.
            IttaiCalc()
            Tabidou()

            ' The cell tested here is the same one the column 12 check reads as the distance above
            ' row 2. A number there means Form35 is shown; anything else hides it.
            If Single.TryParse(Eda(no)(12, 1).Value, temp) = True Then
                ' Form35 is hidden first because Show with an owner rejects a form that is already
                ' visible. Focus then returns to this form so it keeps keyboard input.
                Form35.Visible = False
                Form35.Show(Me)
                Me.Focus()
            Else
                If Form35.Visible = True Then Form35.Visible = False
            End If
            ' trueCalc is cleared on every path that reaches the end of the routing.
            trueCalc = False

        Catch ex As Exception
            ' A failure in the routing, a dialog or the recalculation ends here with era followed
            ' by "F1".
            MessageBox.Show(era + "F1")

        End Try


    End Sub
    ''' <summary>
    ''' Sends clicks on Dgv4 to Edaform once row 0 of column 7 in the selected tab's grid holds a
    ''' number. After that gate, any row other than 0, or column 20 on row 0, calls Edaform. For
    ''' example, row 0, column 5 does nothing.
    ''' </summary>
    Private Sub Dgv4_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv4.CellMouseClick

        Try
            owaru = False

            no = TabControl1.SelectedIndex

            ' Until row 0 of column 7 parses, every click returns here. Only a row-0 click also
            ' explains why with msgeda1.
            If Single.TryParse(Eda(no)(7, 0).Value, temp) = False Then
                If Eda(no).CurrentCell.RowIndex = 0 Then
                    MessageBox.Show(msgeda1, msgeda2)

                End If
                Exit Sub
            End If

            If Eda(no).CurrentCell.ColumnIndex = 20 Or
                                Eda(no).CurrentCell.RowIndex <> 0 Then

                Edaform()
                ' Edaform can set trueEdaigaikuriku to skip Tabidou for this click. The flag is
                ' then cleared, so the next click starts with it False.
                If trueEdaigaikuriku = False Then
                    Tabidou()
                End If
                trueEdaigaikuriku = False

            End If
        Catch ex As Exception
            ' Errors from Edaform or Tabidou end here with era followed by "F1".
            MessageBox.Show(era + "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Same gate and routing as the Dgv4 handler, applied to clicks on Dgv5; it too reads Eda(no)
    ''' by tab rather than sender.
    ''' </summary>
    Private Sub Dgv5_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv5.CellMouseClick

        Try
            owaru = False

            no = TabControl1.SelectedIndex

            If Single.TryParse(Eda(no)(7, 0).Value, temp) = False Then
                If Eda(no).CurrentCell.RowIndex = 0 Then
                    MessageBox.Show(msgeda1, msgeda2)

                End If
                Exit Sub
            End If

            If Eda(no).CurrentCell.ColumnIndex = 20 Or
                                Eda(no).CurrentCell.RowIndex <> 0 Then

                Edaform()
                If trueEdaigaikuriku = False Then
                    Tabidou()
                End If
                trueEdaigaikuriku = False

            End If
        Catch ex As Exception
            MessageBox.Show(era + "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Same gate and routing as the Dgv4 handler, applied to clicks on Dgv6.
    ''' </summary>
    Private Sub Dgv6_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv6.CellMouseClick

        Try
            owaru = False

            no = TabControl1.SelectedIndex

            If Single.TryParse(Eda(no)(7, 0).Value, temp) = False Then
                If Eda(no).CurrentCell.RowIndex = 0 Then
                    MessageBox.Show(msgeda1, msgeda2)

                End If
                Exit Sub
            End If

            If Eda(no).CurrentCell.ColumnIndex = 20 Or
                                Eda(no).CurrentCell.RowIndex <> 0 Then

                Edaform()
                If trueEdaigaikuriku = False Then
                    Tabidou()
                End If
                trueEdaigaikuriku = False

            End If
        Catch ex As Exception
            MessageBox.Show(era + "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Same gate and routing as the Dgv4 handler, applied to clicks on Dgv7.
    ''' </summary>
    Private Sub Dgv7_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv7.CellMouseClick

        Try
            owaru = False

            no = TabControl1.SelectedIndex

            If Single.TryParse(Eda(no)(7, 0).Value, temp) = False Then
                If Eda(no).CurrentCell.RowIndex = 0 Then
                    MessageBox.Show(msgeda1, msgeda2)

                End If
                Exit Sub
            End If

            If Eda(no).CurrentCell.ColumnIndex = 20 Or
                                Eda(no).CurrentCell.RowIndex <> 0 Then

                Edaform()
                If trueEdaigaikuriku = False Then
                    Tabidou()
                End If
                trueEdaigaikuriku = False

            End If
        Catch ex As Exception
            MessageBox.Show(era + "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Same gate and routing as the Dgv4 handler, applied to clicks on Dgv8.
    ''' </summary>
    Private Sub Dgv8_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv8.CellMouseClick

        Try
            owaru = False

            no = TabControl1.SelectedIndex

            If Single.TryParse(Eda(no)(7, 0).Value, temp) = False Then
                If Eda(no).CurrentCell.RowIndex = 0 Then
                    MessageBox.Show(msgeda1, msgeda2)

                End If
                Exit Sub
            End If

            If Eda(no).CurrentCell.ColumnIndex = 20 Or
                                Eda(no).CurrentCell.RowIndex <> 0 Then

                Edaform()
                If trueEdaigaikuriku = False Then
                    Tabidou()
                End If
                trueEdaigaikuriku = False

            End If
        Catch ex As Exception
            MessageBox.Show(era + "F1")
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the view and refreshes Form35 and the status text when the tab changes.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' EdaRink, IttaiCalc and Sukuroru run before the Try, so exceptions they raise are not
        ' caught here. They also run before no is updated, so they see the value no held before
        ' the switch.
        EdaRink()
        IttaiCalc()
        Sukuroru()

        Try
            tabNo = TabControl1.SelectedIndex
            no = tabNo

            ' Form35 is managed here only after a Dgv1 click has set truefm35; until then a tab
            ' change leaves it as it is.
            If truefm35 = True Then
                If Single.TryParse(Eda(no)(12, 1).Value, temp) = True Then
                    ' Tab 6 never shows Form35, even when the number is present. Any other tab
                    ' shows Form35 when row 1 of column 12 parses.
                    If TabControl1.SelectedIndex = 6 Then
                        If Form35.Visible = True Then Form35.Visible = False
                    Else
                        Form35.Visible = False
                        Form35.Show(Me)
                        Me.Focus()
                    End If
                Else
                    If Form35.Visible = True Then Form35.Visible = False
                End If
            End If

            ' Tab 0 uses status0, and tabs 1 to 5 share status15 prefixed with their number.
            If TabControl1.SelectedIndex = 0 Then
                ToolStripStatusLabel1.Text = status0

            ElseIf TabControl1.SelectedIndex > 0 And TabControl1.SelectedIndex < 6 Then
                ' For example, tab 2 gives "枝線 2" followed by status15.
                ToolStripStatusLabel1.Text = "枝線 " & TabControl1.SelectedIndex & status15

            ElseIf TabControl1.SelectedIndex = 6 Then

                ToolStripStatusLabel1.Text = "リスト欄    ●編集はキーボード最上段　F2キー　を押します。　　●青文字表示の横一列は、入力欄でワンクリック同時入力します。"
                ' Tab 6 hides Form35 whatever truefm35 holds.
                If Form35.Visible = True Then Form35.Visible = False


            Else
                ' Any other index clears the status text.
                ToolStripStatusLabel1.Text = ""
            End If


        Catch ex As Exception
            MessageBox.Show(era + "F1")

        End Try

    End Sub
    ''' <summary>
    ''' Toggles the flag cell Dgv2(17, 0) between "" and "1". A null cell counts as "", and any
    ''' other value is left unchanged.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click

        Try
            If CStr(Dgv2(17, 0).Value) = "" Then
                Dgv2(17, 0).Value = "1"
            ElseIf CStr(Dgv2(17, 0).Value) = "1" Then
                Dgv2(17, 0).Value = ""
            End If

        Catch ex As Exception
            MessageBox.Show(era + "F1")
        End Try

    End Sub
    ''' <summary>
    ''' Opens Form22 as a modal dialog owned by this form at (200, 200).
    ''' </summary>
    Private Sub ToolStripButton4_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton4.Click

        Dim F As New Form22

        Try

            AddOwnedForm(F)
            F.StartPosition = FormStartPosition.Manual
            F.Location = New Point(200, 200)
            F.ShowDialog()
            ' A form closed after ShowDialog is only hidden, so it is disposed here.
            F.Dispose()

        Catch ex As Exception

            MessageBox.Show(era + "F1")

        End Try

    End Sub
    ''' <summary>
    ''' Opens Form23, but not while tab 6 is selected. After the dialog closes, Form35 is shown or
    ''' hidden by the same test as in the Dgv1 handler.
    ''' </summary>
    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton5.Click

        Dim F As New Form23

        Try
            tabNo = TabControl1.SelectedIndex
            ' Tab 6 is refused before the dialog is built into the owned list, so nothing else
            ' runs.
            If tabNo = 6 Then
                MessageBox.Show("リスト欄以外の画面に切替えて設定して下さい。",
                                                        "横縮尺設定",
                                                        MessageBoxButtons.OK,
                                                        MessageBoxIcon.Information,
                                                        MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            ' AddOwnedForm makes F an owned form of this one before it is shown.
            AddOwnedForm(F)
            F.StartPosition = FormStartPosition.Manual
            F.Location = New Point(200, 200)
            F.ShowDialog()
            ' Disposed explicitly because closing a ShowDialog form only hides it.
            F.Dispose()


            ' Only tabNo is refreshed in this handler, so the check reads the selected grid
            ' through tabNo; no may still hold 6 from a colour loop.
            If Single.TryParse(Eda(tabNo)(12, 1).Value, temp) = True Then
                ' Hidden before Show(Me) so that Show is never called on a form that is already
                ' visible.
                Form35.Visible = False
                Form35.Show(Me)
                Me.Focus()
            Else
                If Form35.Visible = True Then Form35.Visible = False
            End If
        Catch ex As Exception

            MessageBox.Show(era + "F1")

        End Try


    End Sub
    ''' <summary>
    ''' Opens Form25 with the same flow as the Form23 button: refused on tab 6, then shown modally,
    ''' disposed, and followed by the Form35 refresh.
    ''' </summary>
    Private Sub ToolStripButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton6.Click

        Dim F As New Form25

        Try
            tabNo = TabControl1.SelectedIndex
            If tabNo = 6 Then
                MessageBox.Show("リスト欄以外の画面に切替えて設定して下さい。",
                                                        "縦縮尺設定",
                                                        MessageBoxButtons.OK,
                                                        MessageBoxIcon.Information,
                                                        MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            AddOwnedForm(F)
            F.StartPosition = FormStartPosition.Manual
            F.Location = New Point(200, 200)
            F.ShowDialog()
            ' Disposed explicitly because closing a ShowDialog form only hides it.
            F.Dispose()

            ' Only tabNo is refreshed in this handler, so the check reads the selected grid
            ' through tabNo; no may still hold 6 from a colour loop.
            If Single.TryParse(Eda(tabNo)(12, 1).Value, temp) = True Then
                Form35.Visible = False
                Form35.Show(Me)
                Me.Focus()
            Else
                If Form35.Visible = True Then Form35.Visible = False
            End If
        Catch ex As Exception

            MessageBox.Show(era + "F1")

        End Try


    End Sub
    ''' <summary>
    ''' Opens Form30 from the toolbar label with the same flow as the Form23 button, including the
    ''' refusal on tab 6.
    ''' </summary>
    Private Sub ToolStripLabel4_Click(sender As Object, e As EventArgs) Handles ToolStripLabel4.Click

        Dim F As New Form30

        Try
            tabNo = TabControl1.SelectedIndex
            If tabNo = 6 Then
                MessageBox.Show("リスト欄以外の画面に切替えて設定して下さい。",
                                                        "平面縮尺設定",
                                                        MessageBoxButtons.OK,
                                                        MessageBoxIcon.Information,
                                                        MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            AddOwnedForm(F)
            F.StartPosition = FormStartPosition.Manual
            F.Location = New Point(200, 200)
            F.ShowDialog()
            ' Disposed explicitly because closing a ShowDialog form only hides it.
            F.Dispose()

            ' Only tabNo is refreshed in this handler, so the check reads the selected grid
            ' through tabNo; no may still hold 6 from a colour loop.
            If Single.TryParse(Eda(tabNo)(12, 1).Value, temp) = True Then
                Form35.Visible = False
                Form35.Show(Me)
                Me.Focus()
            Else
                If Form35.Visible = True Then Form35.Visible = False
            End If
        Catch ex As Exception

            MessageBox.Show(era + "F1")

        End Try


    End Sub
    ''' <summary>
    ''' Checks this item and unchecks the other four, so the five colour items act as a single
    ''' choice.
    ''' </summary>
    Private Sub ホワイトホワイトスモークToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホワイトホワイトスモークToolStripMenuItem.Click

        Try
            ホワイトホワイトスモークToolStripMenuItem.Checked = True
            ホワイトアイボリーToolStripMenuItem.Checked = False
            ホワイトベェージュToolStripMenuItem.Checked = False
            ホワイトToolStripMenuItem.Checked = False
            ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False

            ' The counter is the form-level no, not a local, so after the loop it holds 6. Grids 0
            ' to 5 get white rows alternating with WhiteSmoke.
            For no = 0 To 5
                Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
            Next no

            ' Records the choice as a one-letter code in Dgv2(17, 60). The five colour handlers
            ' write S, I, B, W and M.
            Dgv2(17, 60).Value = "S"

        Catch ex As Exception

        End Try
        ' Ongaku runs after the Try, so it is called even when restyling fails. In that case the
        ' exception is swallowed without a message.
        Ongaku()

    End Sub
    ''' <summary>
    ''' Same pattern as the WhiteSmoke item, with Ivory alternating rows and code "I".
    ''' </summary>
    Private Sub ホワイトアイボリーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホワイトアイボリーToolStripMenuItem.Click

        Try
            ホワイトホワイトスモークToolStripMenuItem.Checked = False
            ホワイトアイボリーToolStripMenuItem.Checked = True
            ホワイトベェージュToolStripMenuItem.Checked = False
            ホワイトToolStripMenuItem.Checked = False
            ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False

            For no = 0 To 5
                Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.Ivory
            Next no

            Dgv2(17, 60).Value = "I"

        Catch ex As Exception

        End Try
        Ongaku()

    End Sub
    ''' <summary>
    ''' Same pattern, with Beige alternating rows and code "B".
    ''' </summary>
    Private Sub ホワイトベェージュToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホワイトベェージュToolStripMenuItem.Click

        Try
            ホワイトホワイトスモークToolStripMenuItem.Checked = False
            ホワイトアイボリーToolStripMenuItem.Checked = False
            ホワイトベェージュToolStripMenuItem.Checked = True
            ホワイトToolStripMenuItem.Checked = False
            ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False

            For no = 0 To 5
                Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            Next no

            Dgv2(17, 60).Value = "B"

        Catch ex As Exception

        End Try
        Ongaku()

    End Sub
    ''' <summary>
    ''' Same pattern, with White for both row styles, so rows do not alternate visibly; the code is
    ''' "W".
    ''' </summary>
    Private Sub ホワイトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホワイトToolStripMenuItem.Click

        Try
            ホワイトホワイトスモークToolStripMenuItem.Checked = False
            ホワイトアイボリーToolStripMenuItem.Checked = False
            ホワイトベェージュToolStripMenuItem.Checked = False
            ホワイトToolStripMenuItem.Checked = True
            ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = False

            For no = 0 To 5
                Eda(no).RowsDefaultCellStyle.BackColor = Color.White
                Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.White
            Next no

            Dgv2(17, 60).Value = "W"

        Catch ex As Exception

        End Try
        Ongaku()

    End Sub
    ''' <summary>
    ''' Same pattern, with code "M".
    ''' </summary>
    Private Sub ミントクリームライトゴールデンイエローToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ミントクリームライトゴールデンイエローToolStripMenuItem.Click

        Try
            ホワイトホワイトスモークToolStripMenuItem.Checked = False
            ホワイトアイボリーToolStripMenuItem.Checked = False
            ホワイトベェージュToolStripMenuItem.Checked = False
            ホワイトToolStripMenuItem.Checked = False
            ミントクリームライトゴールデンイエローToolStripMenuItem.Checked = True

            ' Only this scheme also changes the base row colour, to MintCream with
            ' LightGoldenrodYellow alternating. The other four keep plain White rows.
            For no = 0 To 5
                Eda(no).RowsDefaultCellStyle.BackColor = Color.MintCream
                Eda(no).AlternatingRowsDefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            Next no

            Dgv2(17, 60).Value = "M"

        Catch ex As Exception

        End Try
        ' Called after the Try, as in the other colour handlers.
        Ongaku()

    End Sub

End Class
