''' <summary>
''' Positions itself near the bottom-right of the screen on load, and each time its visibility
''' changes it redraws two small views from the grid of the selected tab in Form1. PictureBox1 gets
''' a side profile of markers and segments, and PictureBox2 gets a plan polyline built with
''' HeimenDgv3Module5.MiniHeimen. Columns 18 and 19 of each row choose the colour and dash style.
''' While drawing, it tracks the row with the smallest column 9 or 10 value, depending on the
''' "end1"/"end16" mode in Form1.Dgv2, and shows that row's column 0 value in the title. PictureBox2
''' can be dragged inside SplitContainer1.Panel1: MouseDown stores the start point, DragOver accepts
''' Move and DragDrop shifts the box.
''' </summary>
Public Class Form35
    Private start_pt As Point
    Private Sub Form35_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Working area of the screen showing Form1, which excludes the taskbar.
        Dim rect = Screen.GetWorkingArea(Form1)
        Try
            ' Manual start position is required, or Windows would override the Top and Left set
            ' below.
            Me.StartPosition = FormStartPosition.Manual
            ' Leaves a gap of one fifth of the form's height above the bottom edge. With bottom
            ' 1040 and height 200, Top becomes 1040 - 200 - 40 = 800.
            Me.Top = rect.Bottom - Me.Height - Me.Height / 5
            Me.Left = rect.Right - Me.Width - Me.Width / 5

        Catch ex As Exception
            ' Each handler shows JwModule2.era followed by its own short tag, so the failing
            ' handler can be told apart.
            MessageBox.Show(JwModule2.era & "F35L")
        End Try
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on hiding as well as showing, so this redraw also runs when the form is
    ''' hidden.
    ''' </summary>
    Private Sub Form35_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Dim dans As Single
        Dim sakix, motox, moyo, motoyo, ue, we As Single
        Dim g As Graphics = Nothing, g1 As Graphics = Nothing, font As Font = Nothing, pen1 As Pen = Nothing
        Try
            ' Tab index 6 leaves both views untouched.
            CommonModule1.tabNo = Form1.TabControl1.SelectedIndex
            If CommonModule1.tabNo = 6 Then
                Exit Sub
            End If
            ' Cell (12,1) must be numeric because it sizes the first plan segment. Otherwise the
            ' form hides itself and draws nothing.
            If Single.TryParse(Eda(CommonModule1.tabNo)(12, 1).Value, dans) = False Then
                Me.Visible = False
                Exit Sub
            End If
            tabNo = Form1.TabControl1.SelectedIndex
            CommonModule1.no = tabNo
            ' On any tab other than 0 in "end1" mode, EdaModule6.Dgv9Eda6LtoR runs before any
            ' value is read for drawing.
            If CommonModule1.no <> 0 And Form1.Dgv2(1, 300).Value = "end1" Then
                Call EdaModule6.Dgv9Eda6LtoR()

            End If

            Dim miniYokoSyuku As Single
            Dim Owari As Single
            Dim GrapWari As Single
            Dim miniTateSyuku As Single

            font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
            Dim Nom, kame As String

            '再描画
            With PictureBox1
                ' The previous bitmap is disposed before a new one replaces it, so repeated
                ' showing does not pile up images.
                If .Image IsNot Nothing Then .Image.Dispose()
                .Image = New Bitmap(.Size.Width, .Size.Height)
                .SizeMode = PictureBoxSizeMode.Normal
            End With
            g1 = Graphics.FromImage(PictureBox1.Image)
            ' First character of column 1 of row 0 becomes the label under the first marker at x
            ' 10.
            kame = Strings.Left(Eda(CommonModule1.no)(1, 0).Value, 1)

            g1.DrawString(kame, font, Brushes.Black, 6, 71)
            '矢印
            g1.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            ' Base marker: a vertical line from y 20 to 70 plus a tick up to (30,10). Each row
            ' repeats it, shifted right by its scaled position.
            g1.DrawLine(Pens.Black, 10, 20, 10, 70)
            g1.DrawLine(Pens.Black, 10, 20, 30, 10)

            ' Horizontal profile scale is 1000 divided by cell (19,100) of tab 0, or 5 when that
            ' cell is not numeric. A cell of 200 gives 5 px per unit.
            If Single.TryParse(Eda(0)(19, 100).Value, dans) = False Then
                miniYokoSyuku = 5
            Else
                miniYokoSyuku = 1000 / Eda(0)(19, 100).Value
            End If

            ' Vertical profile scale is 50 divided by cell (18,100) of tab 0, or 1 when not
            ' numeric. A cell of 50 gives 1.
            If Single.TryParse(Eda(0)(18, 100).Value, dans) = False Then
                miniTateSyuku = 1
            Else
                miniTateSyuku = 50 / Eda(0)(18, 100).Value
            End If

            Me.Text = ""
            ' Seeds the running minimum from row 0. "end1" uses column 9; "end16" prefers column
            ' 10 when numeric, else column 9.
            If Form1.Dgv2(1, 300).Value = "end1" Then
                Owari = Eda(CommonModule1.no)(9, 0).Value
            ElseIf Form1.Dgv2(1, 300).Value = "end16" Then
                If Single.TryParse(Eda(CommonModule1.no)(10, 0).Value, dans) = False Then
                    Owari = Eda(CommonModule1.no)(9, 0).Value
                Else
                    Owari = Eda(CommonModule1.no)(10, 0).Value
                End If

            End If

            MiniHougaku = 0
            ' Plan scale is 1000 divided by cell (17,100) of tab 0, with 5 as the default.
            If Single.TryParse(Eda(0)(17, 100).Value, dans) = False Then
                Miniheimensyuku = 5

            Else
                Miniheimensyuku = 1000 / Eda(0)(17, 100).Value
            End If


            pen1 = New Pen(Color.Red, 1)
            With PictureBox2
                If .Image IsNot Nothing Then .Image.Dispose()
                .Image = New Bitmap(.Size.Width, .Size.Height)
                .SizeMode = PictureBoxSizeMode.Normal
            End With
            g = Graphics.FromImage(PictureBox2.Image)
            ' Length of the first plan segment. A cell (12,1) of 40 with plan scale 5 gives 200
            ' px.
            GrapWari = Eda(CommonModule1.no)(12, 1).Value * Miniheimensyuku

            '座標系の中心を移動する
            g.TranslateTransform(PictureBox2.Width / 2, PictureBox2.Height / 2)
            ' Unit scale keeps pixel units, so plan coordinates are measured from the centre of
            ' PictureBox2.
            g.ScaleTransform(1, 1)

            pen1.DashStyle = Drawing2D.DashStyle.Solid
            pen1.StartCap = Drawing2D.LineCap.RoundAnchor
            pen1.EndCap = Drawing2D.LineCap.RoundAnchor

            ' Colour code from column 18: 8 red, 2 black, 1 or 6 blue, 3 or 7 green, 4 chocolate,
            ' 5 purple, anything else red. The loop applies the same mapping to every row.
            If Eda(CommonModule1.no)(18, 1).Value = 8 Then
                pen1.Color = Color.Red
            ElseIf Eda(CommonModule1.no)(18, 1).Value = 2 Then
                pen1.Color = Color.Black
            ElseIf Eda(CommonModule1.no)(18, 1).Value = 1 Or Eda(CommonModule1.no)(18, 1).Value = 6 Then
                pen1.Color = Color.Blue
            ElseIf Eda(CommonModule1.no)(18, 1).Value = 3 Or Eda(CommonModule1.no)(18, 1).Value = 7 Then
                pen1.Color = Color.Green
            ElseIf Eda(CommonModule1.no)(18, 1).Value = 4 Then
                pen1.Color = Color.Chocolate
            ElseIf Eda(CommonModule1.no)(18, 1).Value = 5 Then
                pen1.Color = Color.Purple
            Else
                pen1.Color = Color.Red
            End If

            ' Dash code from column 19: 1 solid, 2 to 4 dotted, 5 to 8 dash-dot, anything else
            ' solid.
            If Eda(CommonModule1.no)(19, 1).Value = 1 Then
                pen1.DashStyle = Drawing2D.DashStyle.Solid
            ElseIf Eda(CommonModule1.no)(19, 1).Value = 2 Or Eda(CommonModule1.no)(19, 1).Value = 3 Or Eda(CommonModule1.no)(19, 1).Value = 4 Then
                pen1.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf Eda(CommonModule1.no)(19, 1).Value = 5 Or Eda(CommonModule1.no)(19, 1).Value = 6 Or Eda(CommonModule1.no)(19, 1).Value = 7 Or Eda(CommonModule1.no)(19, 1).Value = 8 Then
                pen1.DashStyle = Drawing2D.DashStyle.DashDot
            Else
                pen1.DashStyle = Drawing2D.DashStyle.Solid

            End If
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' First plan segment runs from the centre straight right, in row 1's style.
            g.DrawLine(pen1, 0, 0, GrapWari, 0)

            ' Row 0's name stays in the title unless a later row has a smaller value.
            Nom = Eda(CommonModule1.no)(0, 0).Value
            rg = 1
            ' Loops while column 13 of row rg is numeric, so the first blank or non-numeric cell
            ' ends the drawing. Each pass draws the segment from row rg-1 to row rg.
            While Single.TryParse(Eda(CommonModule1.no)(13, rg).Value, dans)
                ' X positions are offset by 10 to line up with the base marker. A column 13 value
                ' of 20 with scale 5 puts the marker at x 110.
                sakix = Eda(CommonModule1.no)(13, rg).Value * miniYokoSyuku
                motox = Eda(CommonModule1.no)(13, rg - 1).Value * miniYokoSyuku
                ' Profile y is (10 - level) * 10 * miniTateSyuku + 35, so higher levels draw
                ' higher. With miniTateSyuku 1, level 10 gives y 35 and level 8 gives y 55.
                moyo = (10 - Eda(CommonModule1.no)(7, rg).Value) * 10 * miniTateSyuku + 35
                ' The profile segment starts at the previous row's column 8 when numeric, else its
                ' column 7.
                If Single.TryParse(Eda(CommonModule1.no)(8, rg - 1).Value, dans) = False Then
                    motoyo = (10 - Eda(CommonModule1.no)(7, rg - 1).Value) * 10 * miniTateSyuku + 35
                Else
                    motoyo = (10 - Eda(CommonModule1.no)(8, rg - 1).Value) * 10 * miniTateSyuku + 35
                End If

                ' Column 11 levels of both rows, converted with the same level-to-y formula.
                ue = (10 - Eda(CommonModule1.no)(11, rg - 1).Value) * 10 * miniTateSyuku + 35
                we = (10 - Eda(CommonModule1.no)(11, rg).Value) * 10 * miniTateSyuku + 35

                Dim pen As New Pen(Color.Black, 1)
                pen.DashStyle = Drawing2D.DashStyle.Solid
                g1.DrawLine(pen, 10 + sakix, 20, 10 + sakix, 70)
                g1.DrawLine(pen, 10 + sakix, 20, 30 + sakix, 10)
                ' This line is drawn before the row style is applied, so it is always solid black.
                g1.DrawLine(pen, 10 + motox, ue, 10 + sakix, we)
                ' Both pens get this row's style. pen colours the profile segment and pen1 the
                ' plan segment drawn later in this pass.
                If Eda(CommonModule1.no)(18, rg).Value = 8 Then
                    pen.Color = Color.Red
                    pen1.Color = Color.Red
                ElseIf Eda(CommonModule1.no)(18, rg).Value = 2 Then
                    pen.Color = Color.Black
                    pen1.Color = Color.Black
                ElseIf Eda(CommonModule1.no)(18, rg).Value = 1 Or Eda(CommonModule1.no)(18, rg).Value = 6 Then
                    pen.Color = Color.Blue
                    pen1.Color = Color.Blue
                ElseIf Eda(CommonModule1.no)(18, rg).Value = 3 Or Eda(CommonModule1.no)(18, rg).Value = 7 Then
                    pen.Color = Color.Green
                    pen1.Color = Color.Green
                ElseIf Eda(CommonModule1.no)(18, rg).Value = 4 Then
                    pen.Color = Color.Chocolate
                    pen1.Color = Color.Chocolate
                ElseIf Eda(CommonModule1.no)(18, rg).Value = 5 Then
                    pen.Color = Color.Purple
                    pen1.Color = Color.Purple
                Else
                    pen.Color = Color.Red
                    pen1.Color = Color.Red
                End If

                If Eda(CommonModule1.no)(19, rg).Value = 1 Then
                    pen.DashStyle = Drawing2D.DashStyle.Solid
                    pen1.DashStyle = Drawing2D.DashStyle.Solid

                ElseIf Eda(CommonModule1.no)(19, rg).Value = 2 Or Eda(CommonModule1.no)(19, rg).Value = 3 Or Eda(CommonModule1.no)(19, rg).Value = 4 Then
                    pen.DashStyle = Drawing2D.DashStyle.Dot
                    pen1.DashStyle = Drawing2D.DashStyle.Dot

                ElseIf Eda(CommonModule1.no)(19, rg).Value = 5 Or Eda(CommonModule1.no)(19, rg).Value = 6 Or Eda(CommonModule1.no)(19, rg).Value = 7 Or Eda(CommonModule1.no)(19, rg).Value = 8 Then
                    pen.DashStyle = Drawing2D.DashStyle.DashDot
                    pen1.DashStyle = Drawing2D.DashStyle.DashDot

                Else
                    pen.DashStyle = Drawing2D.DashStyle.Solid
                    pen1.DashStyle = Drawing2D.DashStyle.Solid

                End If

                ' Profile segment from the previous row's level to this row's level, in this row's
                ' style.
                g1.DrawLine(pen, 10 + motox, motoyo, 10 + sakix, moyo)
                ' A new pen is created and disposed on every pass.
                pen.Dispose()
                kame = Strings.Left(Eda(CommonModule1.no)(1, rg).Value, 1)
                g1.DrawString(kame, font, Brushes.Black, 7 + sakix, 71)
                ' The strict greater-than keeps the earlier row on ties. In "end1", tab 0 compares
                ' only column 9. Other tabs, and all of "end16", compare column 10 when numeric,
                ' else column 9.
                If Form1.Dgv2(1, 300).Value = "end1" Then
                    If no = 0 Then
                        If Owari > Eda(CommonModule1.no)(9, rg).Value Then
                            Owari = Eda(CommonModule1.no)(9, rg).Value
                            Nom = Eda(CommonModule1.no)(0, rg).Value
                        End If
                    ElseIf Single.TryParse(Eda(CommonModule1.no)(10, rg).Value, dans) = False Then
                        If Owari > Eda(CommonModule1.no)(9, rg).Value Then
                            Owari = Eda(CommonModule1.no)(9, rg).Value
                            Nom = Eda(CommonModule1.no)(0, rg).Value
                        End If
                    ElseIf Owari > Eda(CommonModule1.no)(10, rg).Value Then
                        Owari = Eda(CommonModule1.no)(10, rg).Value
                        Nom = Eda(CommonModule1.no)(0, rg).Value
                    End If
                ElseIf Form1.Dgv2(1, 300).Value = "end16" Then
                    If Single.TryParse(Eda(CommonModule1.no)(10, rg).Value, dans) = False Then
                        If Owari > Eda(CommonModule1.no)(9, rg).Value Then
                            Owari = Eda(CommonModule1.no)(9, rg).Value
                            Nom = Eda(CommonModule1.no)(0, rg).Value
                        End If
                    ElseIf Owari > Eda(CommonModule1.no)(10, rg).Value Then
                        Owari = Eda(CommonModule1.no)(10, rg).Value
                        Nom = Eda(CommonModule1.no)(0, rg).Value
                    End If
                End If
                ' Title is refreshed on every pass, so it ends with the overall minimum row.
                Me.Text = "土被最少⇒" & Nom
                ' Row 1 adds no plan segment beyond the first line. Row 2 continues from the end
                ' of that line at (GrapWari,0). Later rows start from HeimenDgv3Module5.motox and
                ' motoy. Each segment ends at endx and endy, read after MiniHeimen runs.
                If rg = 2 Then
                    Call HeimenDgv3Module5.MiniHeimen()
                    g.DrawLine(pen1, GrapWari, 0, endx, endy)

                ElseIf rg >= 3 Then
                    Call HeimenDgv3Module5.MiniHeimen()
                    g.DrawLine(pen1, HeimenDgv3Module5.motox, HeimenDgv3Module5.motoy, endx, endy)
                End If

                rg = rg + 1

            End While

            ' Row 0's label is placed beside the plan origin.
            kame = Strings.Left(Eda(CommonModule1.no)(1, 0).Value, 1)
            g.DrawString(kame, font, Brushes.Black, -7, 4)

        Catch ex As Exception
            MessageBox.Show(JwModule2.era & "F35V")
        Finally
            ' Released on every way out, the error path included.
            If g IsNot Nothing Then g.Dispose()
            ' The Graphics objects are disposed here, but the bitmaps stay in the picture boxes
            ' and keep the drawing.
            If g1 IsNot Nothing Then g1.Dispose()
            If font IsNot Nothing Then font.Dispose()
            If pen1 IsNot Nothing Then pen1.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Stores the press point in screen coordinates and starts a Move drag that carries PictureBox2
    ''' itself as the data.
    ''' </summary>
    Private Sub PictureBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseDown '標高を移動
        Try

            'ドラッグされている PictureBox の座標値を取得
            start_pt = PictureBox2.PointToScreen(New Point(e.X, e.Y))

            'ドラッグを開始させる（ドラッグ アンド ドロップの準備）
            Me.DoDragDrop(PictureBox2, DragDropEffects.Move)

        Catch ex As Exception
            MessageBox.Show(JwModule2.era & "F35MD")
        End Try
    End Sub

    ''' <summary>
    ''' Checking both the Move effect and the PictureBox data type means only the dragged picture
    ''' box is moved.
    ''' </summary>
    Private Sub Panel1_DragDrop(sender As Object, e As DragEventArgs) Handles SplitContainer1.Panel1.DragDrop

        Dim point As New Point(e.X, e.Y)
        Try
            'Move モードかどうかと Picture Box オブジェクトかどうかをチェック
            If (e.Effect = DragDropEffects.Move) AndAlso
               e.Data.GetDataPresent(GetType(PictureBox)) Then

                '移動する PictureBox を取得
                Dim pic As PictureBox = CType(e.Data.GetData(
                    GetType(PictureBox)), PictureBox)

                '「移動する座標の差分 = 現在座標 - ドラッグ開始座標」で差分を求める
                Dim newX As Integer = pic.Location.X + (point.X - start_pt.X)
                ' DragEventArgs X and Y are screen coordinates, like start_pt, so the difference
                ' is the drag distance. Start (500,300), drop (530,290) and location (10,10) give
                ' a new location of (40,0).
                Dim newY As Integer = pic.Location.Y + (point.Y - start_pt.Y)

                '求めた差分を PictureBox の位置に設定
                pic.Location = New Point(newX, newY)

            End If

        Catch ex As Exception
            MessageBox.Show(JwModule2.era & "F35Pdd")
        End Try
    End Sub

    Private Sub Panel1_DragOver(sender As Object, e As DragEventArgs) Handles SplitContainer1.Panel1.DragOver
        Try
            ' The drag starts with Move as its only allowed effect, which matches here. Any other
            ' drag keeps effect None and is ignored on drop.
            If e.AllowedEffect = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move
            End If

        Catch ex As Exception
            MessageBox.Show(JwModule2.era & "F35Pdo")
        End Try
    End Sub

End Class
