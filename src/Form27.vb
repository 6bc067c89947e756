Public Class Form27
    Private Sub Form27_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = "下水道エースJw 試用版 の試用期間 ( " & x2000 & "年2月末 ) は終了しました。" & vbCrLf & vbCrLf & "プログラムを終了します。"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ' どの閉じ方でも試用版はここで終了する。
    Private Sub Form27_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Tyokuow()
    End Sub
End Class
