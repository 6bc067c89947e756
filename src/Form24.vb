Public Class Form24

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Out of range: message, nothing stored, the dialog stays open.
            If Not SyukusyakuNyuuryoku(TextBox1.Text, 50, 1000, 19, Form1.ToolStripLabel2, "横縮尺") Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(era & "F24")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
