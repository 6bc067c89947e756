Public Class Form31

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim v As Single
            ' Out of range: message, nothing stored, the dialog stays open.
            If Single.TryParse(TextBox1.Text, v) = False OrElse v < 20 OrElse v > 1000 Then
                MessageBox.Show("20 ～ 1000 の数値を入力してください。", "平面図 縮尺")
                Exit Sub
            End If
            owaru = False
            With Form1
                .Dgv1(17, 100).Value = CStr(v)
                .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F31")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
