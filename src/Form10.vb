''' <summary>
''' Pipe setting: the one pipe set in Dgv2 row 0, columns 10 to 14 (管種, 呼径, 管径数値, 線色, 線種).
''' </summary>
Public Class Form10
    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Form1
            TextBox1.Text = CStr(.Dgv2(10, 0).Value)
            TextBox2.Text = CStr(.Dgv2(11, 0).Value)
            TextBox3.Text = CStr(.Dgv2(12, 0).Value)
            TextBox4.Text = CStr(.Dgv2(13, 0).Value)
            TextBox5.Text = CStr(.Dgv2(14, 0).Value)
        End With
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim d As Single, c As Integer, t As Integer
            ' The list file is comma separated, so no field may hold a comma. A refusal leaves
            ' everything as it was and the dialog open.
            If Not Single.TryParse(TextBox3.Text, d) OrElse d <= 0 OrElse
               Not Integer.TryParse(TextBox4.Text, c) OrElse c < 1 OrElse c > 8 OrElse
               Not Integer.TryParse(TextBox5.Text, t) OrElse t < 1 OrElse t > 8 OrElse
               (TextBox1.Text & TextBox2.Text & TextBox3.Text).Contains(",") Then
                MessageBox.Show("管径数値は0より大きい数値、線色・線種は1～8の整数です。「,」は使えません。", "管種設定")
                Exit Sub
            End If
            With Form1
                .Dgv2(10, 0).Value = TextBox1.Text
                .Dgv2(11, 0).Value = TextBox2.Text
                .Dgv2(12, 0).Value = TextBox3.Text
                .Dgv2(13, 0).Value = TextBox4.Text
                .Dgv2(14, 0).Value = TextBox5.Text
                no = .TabControl1.SelectedIndex
                ' On an input tab every row with a distance takes the new set, and the heights
                ' and covers follow from the new diameter.
                If no < 6 Then
                    For r As Integer = 1 To 99
                        If Single.TryParse(CStr(Eda(no)(12, r).Value), d) Then
                            For k As Integer = 15 To 19
                                Eda(no)(k, r).Value = .Dgv2(k - 5, 0).Value
                            Next
                        End If
                    Next
                    IttaiCalc()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F10")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
