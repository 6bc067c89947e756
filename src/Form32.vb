Public Class Form32
    ''' <summary>
    ''' The Dgv2 column 17 row that ComboBox1 to ComboBox26 edit, in that order. ComboBox1-9 offer
    ''' two choices stored as "1" or "2" (item position + 1); the others store the item text. The
    ''' riser diameter (rows 76/69 and 75/77: ComboBox3/TextBox2, ComboBox6/TextBox3) is shown
    ''' but disabled, as the trial edition keeps it fixed.
    ''' </summary>
    Private ReadOnly Gyou() As Integer = {63, 67, 76, 71, 73, 75, 90, 97, 96, 65, 66, 79, 82, 80, 83, 85, 86, 87, 88, 91, 92, 93, 94, 98, 99, 100}
    Private Cb() As ComboBox

    Private Function Atai(i As Integer, k As Integer) As String
        If i < 9 Then Return CStr(k + 1)
        Return CStr(Cb(i).Items(k))
    End Function

    Private Function Ichi(i As Integer, v As Object) As Integer
        For k = 0 To Cb(i).Items.Count - 1
            If Atai(i, k) = CStr(v) Then Return k
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Shows the current cells. A cell the controls cannot show (empty, unknown text, or a
    ''' non-numeric riser diameter) shows its Dgv2_17 default instead: the cells are kept, Dgv2_17
    ''' writes the defaults, and the kept cells are put back at the end.
    ''' </summary>
    Private Sub Form32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cb = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13,
                  ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26}
            Dim v As Single
            With Form1
                Dim cur(101) As Object
                For g = 63 To 101
                    cur(g) = .Dgv2(17, g).Value
                Next
                Dgv2_17()
                For i = 0 To Cb.Length - 1
                    Cb(i).SelectedIndex = Ichi(i, cur(Gyou(i)))
                    If Cb(i).SelectedIndex < 0 Then Cb(i).SelectedIndex = Ichi(i, .Dgv2(17, Gyou(i)).Value)
                Next
                TextBox1.Text = If(CStr(cur(101)) = "", CStr(.Dgv2(17, 101).Value), CStr(cur(101)))
                TextBox2.Text = If(Single.TryParse(CStr(cur(69)), v), CStr(cur(69)), CStr(.Dgv2(17, 69).Value))
                TextBox3.Text = If(Single.TryParse(CStr(cur(77)), v), CStr(cur(77)), CStr(.Dgv2(17, 77).Value))
                For g = 63 To 101
                    .Dgv2(17, g).Value = cur(g)
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F32")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            With Form1
                For i = 0 To Cb.Length - 1
                    .Dgv2(17, Gyou(i)).Value = Atai(i, Cb(i).SelectedIndex)
                Next
                .Dgv2(17, 101).Value = TextBox1.Text
                .Dgv2(17, 69).Value = TextBox2.Text
                .Dgv2(17, 77).Value = TextBox3.Text
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F32")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
