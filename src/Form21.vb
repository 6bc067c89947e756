''' <summary>
''' Sets the pipe bottom height in Dgv1(7,0) from a depth in centimetres below the ground height in
''' Dgv1(11,0); either refusal leaves the cell unchanged and the dialog open.
''' </summary>
Public Class Form21

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim v As Single
            With Form1
                ' Ground height is checked first because the result is computed from it.
                If Single.TryParse(.Dgv1(11, 0).Value, v) = False Then
                    MessageBox.Show("地盤高を先に入力してください。", "地盤高")
                    Exit Sub
                End If
                ' A zero or negative depth is refused. For example, ground 12.5 with depth 150
                ' gives 12.5 - 1.5 = 11.
                If Single.TryParse(TextBox1.Text, v) = False OrElse v <= 0 Then
                    MessageBox.Show("必須数値です。0はありません。", "マス管底 深さ(cm)")
                    Exit Sub
                End If
                ' The inverse of IttaiCalc's column 5: depth (cm) = (ground - pipe height) * 100.
                .Dgv1(7, 0).Value = Format(CSng(.Dgv1(11, 0).Value) - v / 100, "###0.##0")
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F21")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
