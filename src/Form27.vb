''' <summary>
''' Shows that the trial period ending in the year held by x2000 is over and, however the dialog
''' closes, has Form1 run Tyokuow.
''' </summary>
Public Class Form27
    Private Sub Form27_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = "試用版 の試用期間 ( " & x2000 & "年2月末 ) は終了しました。" & vbCrLf & vbCrLf & "プログラムを終了します。"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ' どの閉じ方でも試用版はここで終了する。Form1 はこの画面が閉じ終わってから閉じる
    ' (モーダル画面の表示中は Form1 が閉じられない環境がある)。
    Private Sub Form27_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.BeginInvoke(New MethodInvoker(AddressOf Tyokuow))
    End Sub
End Class
