''' <summary>
''' Hands the plan-view scale typed in TextBox1 to SyukusyakuNyuuryoku, which also updates
''' Form1.ToolStripLabel5.
''' </summary>
Public Class Form31

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Out of range: message, nothing stored, the dialog stays open.
            If Not SyukusyakuNyuuryoku(TextBox1.Text, 20, 1000, 17, Form1.ToolStripLabel5, "平面図 縮尺") Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(era & "F31")
        End Try
        ' Also reached after an exception, so only a False result keeps the dialog open.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
