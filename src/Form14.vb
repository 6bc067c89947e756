Public Class Form14

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim v As Single
            ' Same range as Form3's list: 1 up to, but not including, 15. A refusal writes nothing
            ' and keeps the dialog open.
            If Single.TryParse(TextBox1.Text, v) = False OrElse v < 1 OrElse v >= 15 Then
                MessageBox.Show("必須数値です。0はありません。", "管底高")
                Exit Sub
            End If
            Form1.Dgv1(7, 0).Value = Format(v, "###0.##0")
        Catch ex As Exception
            MessageBox.Show(era & "F14")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
