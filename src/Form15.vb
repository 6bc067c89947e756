Public Class Form15

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("マスの名前を入力してください。", "未入力")
                Exit Sub
            End If
            With Form1
                no = .TabControl1.SelectedIndex
                Dim r As Integer = Eda(no).CurrentCell.RowIndex
                Dim q As Single
                ' As in Form2: the last two rows are refused.
                If r < Eda(no).RowCount - 2 Then
                    Eda(no)(1, r).Value = TextBox1.Text
                    ' Form2's two fills: column 0 from the Dgv2 row of the same index when empty,
                    ' column 11 from Dgv2(7,0) (3 up to under 15, else "10.00") when not numeric.
                    If CStr(Eda(no)(0, r).Value) = "" Then
                        Eda(no)(0, r).Value = .Dgv2(0, r).Value
                    End If
                    If Single.TryParse(Eda(no)(11, r).Value, q) = False Then
                        If Single.TryParse(.Dgv2(7, 0).Value, q) AndAlso q >= 3 AndAlso q < 15 Then
                            Eda(no)(11, r).Value = .Dgv2(7, 0).Value
                        Else
                            Eda(no)(11, r).Value = "10.00"
                        End If
                    End If
                Else
                    MessageBox.Show("計算管理の為の空白行です。入力できません", "入力可能の最下段")
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F15")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
