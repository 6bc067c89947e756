Public Class Form24

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim v As Single
            ' Out of range: message, nothing stored, the dialog stays open.
            If Single.TryParse(TextBox1.Text, v) = False OrElse v < 50 OrElse v > 1000 Then
                MessageBox.Show("50 ～ 1000 の数値を入力してください。", "横縮尺")
                Exit Sub
            End If
            owaru = False
            With Form1
                .Dgv1(19, 100).Value = CStr(v)
                .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F24")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
