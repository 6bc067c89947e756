Public Class Form25

    Private Sub Form25_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim f As Single
            With Form1
                ' As Form23: the Dgv1 cell first, Dgv2(15,1) when it is not numeric.
                If Single.TryParse(CStr(.Dgv1(18, 100).Value), f) = False Then
                    TextBox1.Text = CStr(.Dgv2(15, 1).Value)
                Else
                    TextBox1.Text = CStr(.Dgv1(18, 100).Value)
                End If
                .ToolStripLabel3.Text = "1/" & TextBox1.Text
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F25")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Out of range: message, nothing stored, the dialog stays open.
            If Not SyukusyakuNyuuryoku(TextBox1.Text, 10, 140, 18, Form1.ToolStripLabel3, "縦縮尺") Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(era & "F25")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
