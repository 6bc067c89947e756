''' <summary>
''' Start-up notice that shows the trial deadline year from x2000; Button1 only closes it.
''' </summary>
Public Class Form36
    Private Sub Form36_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' 開始画面: 試用期限を表示するだけで、一覧表などには触れない。
        Label2.Text = "試用期限 " & x2000 & "年2月末"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
