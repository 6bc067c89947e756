''' <summary>
''' Profile drawing settings: the cells of Dgv2 column 17 that Dgv3Module3 and JwModule2 read when
''' they build the profile Jw data. Every control can only hold a value those readers accept; a
''' cell that is empty or holds anything else is shown with its Dgv2seizudata default.
''' </summary>
Public Class Form12
    ''' <summary>The drop-down lists built in Load; each Tag is its Dgv2 column 17 row.</summary>
    Private ReadOnly combos As New List(Of ComboBox)

    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With Form1
                ' Rows 1 to 8: the band of each item, titled by rows 11 to 18. Row 19: the band count.
                For j As Integer = 1 To 8
                    AddCombo(GroupBox1, j, CStr(.Dgv2(17, j + 10).Value), CStr(j), Nums(0, 8), 50)
                Next
                AddCombo(GroupBox1, 19, "段数", "8", Nums(1, 8), 50)
                Dim fonts() As String = {"ＭＳ ゴシック", "ＭＳ 明朝", "ＭＳ Ｐゴシック", "ＭＳ Ｐ明朝"}
                AddCombo(GroupBox3, 21, "文字フォント", "ＭＳ ゴシック", fonts, 110)
                AddCombo(GroupBox3, 22, "文字種", "3", Nums(1, 10), 50)
                AddCombo(GroupBox3, 23, "見出しフォント", "ＭＳ 明朝", fonts, 110)
                AddCombo(GroupBox3, 24, "見出し文字種", "4", Nums(1, 10), 50)
                AddCombo(GroupBox2, 44, "図面の横幅", "27", Nums(24, 27), 50)
                Dim hex() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F"}
                AddCombo(GroupBox8, 45, "レイヤグループ", "0", hex, 50)
                AddCombo(GroupBox8, 46, "レイヤ", "0", hex, 50)
                AddCombo(GroupBox8, 49, "基本線 線色", "2", Nums(1, 8), 50)
                AddCombo(GroupBox8, 53, "基本線 線種", "1", Nums(1, 8), 50)
                AddCombo(GroupBox8, 58, "基本線 線幅", "0", Nums(0, 9), 50)
                AddCombo(GroupBox8, 56, "補助線 線幅", "0", Nums(0, 9), 50)
                AddCombo(GroupBox8, 48, "マス線 線色", "2", Nums(1, 8), 50)
                AddCombo(GroupBox8, 52, "マス線 線種", "1", Nums(1, 8), 50)
                AddCombo(GroupBox8, 57, "マス線 線幅", "0", Nums(0, 9), 50)

                CheckBox1.Checked = CStr(.Dgv2(17, 26).Value) = "1"
                CheckBox2.Checked = CStr(.Dgv2(17, 27).Value) = "1"
                Dim v As Decimal
                If Decimal.TryParse(CStr(.Dgv2(17, 28).Value), v) AndAlso Math.Abs(v) <= 1000 Then NumericUpDown1.Value = v
                RadioButton4.Checked = CStr(.Dgv2(17, 29).Value) = "2"
                RadioButton3.Checked = Not RadioButton4.Checked
                RadioButton2.Checked = CStr(.Dgv2(17, 31).Value) = "0.75"
                RadioButton1.Checked = Not RadioButton2.Checked
                CheckBox3.Checked = CStr(.Dgv2(17, 32).Value) = "1"
                CheckBox4.Checked = CStr(.Dgv2(17, 33).Value) = "1"
                CheckBox5.Checked = CStr(.Dgv2(17, 34).Value) = "1"
                ' The first of rows 37 to 39 that holds "1" is the one the readers use.
                RadioButton5.Checked = CStr(.Dgv2(17, 37).Value) = "1"
                RadioButton7.Checked = Not RadioButton5.Checked And CStr(.Dgv2(17, 38).Value) <> "1" And CStr(.Dgv2(17, 39).Value) = "1"
                RadioButton6.Checked = Not RadioButton5.Checked And Not RadioButton7.Checked
                CheckBox6.Checked = CStr(.Dgv2(17, 42).Value) <> "無"
                CheckBox7.Checked = CStr(.Dgv2(17, 43).Value) <> "無"
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F12")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a label and a drop-down list for row r below the group box's other lists, showing the
    ''' cell's value, or def when the value is not in the list.
    ''' </summary>
    Private Sub AddCombo(box As GroupBox, r As Integer, text As String, def As String, items() As String, width As Integer)
        Dim y As Integer = 20 + 24 * box.Controls.OfType(Of ComboBox).Count()
        Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Name = "ComboBox" & r, .Tag = r,
                                     .Location = New Point(130, y), .Width = width}
        cb.Items.AddRange(items)
        cb.SelectedItem = CStr(Form1.Dgv2(17, r).Value)
        If cb.SelectedIndex < 0 Then cb.SelectedItem = def
        box.Controls.Add(New Label With {.Text = text, .AutoSize = True, .Location = New Point(15, y + 4)})
        box.Controls.Add(cb)
        combos.Add(cb)
    End Sub

    Private Function Nums(a As Integer, b As Integer) As String()
        Dim s(b - a) As String
        For k As Integer = a To b
            s(k - a) = CStr(k)
        Next
        Return s
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            With Form1
                For Each cb As ComboBox In combos
                    .Dgv2(17, CInt(cb.Tag)).Value = CStr(cb.SelectedItem)
                Next
                .Dgv2(17, 26).Value = If(CheckBox1.Checked, "1", "2")
                .Dgv2(17, 27).Value = If(CheckBox2.Checked, "1", "2")
                ' No correction is kept as the empty default.
                .Dgv2(17, 28).Value = If(NumericUpDown1.Value = 0, "", CStr(NumericUpDown1.Value))
                .Dgv2(17, 29).Value = If(RadioButton4.Checked, "2", "1")
                .Dgv2(17, 31).Value = If(RadioButton2.Checked, "0.75", "1.0")
                .Dgv2(17, 32).Value = If(CheckBox3.Checked, "1", "2")
                .Dgv2(17, 33).Value = If(CheckBox4.Checked, "1", "2")
                .Dgv2(17, 34).Value = If(CheckBox5.Checked, "1", "2")
                .Dgv2(17, 37).Value = If(RadioButton5.Checked, "1", "2")
                .Dgv2(17, 38).Value = If(RadioButton6.Checked, "1", "2")
                .Dgv2(17, 39).Value = If(RadioButton7.Checked, "1", "2")
                .Dgv2(17, 42).Value = If(CheckBox6.Checked, "有", "無")
                .Dgv2(17, 43).Value = If(CheckBox7.Checked, "有", "無")
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F12")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
