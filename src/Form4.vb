Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SujiRisuto(ListBox1, 8, 0.1, 99)
        Catch ex As Exception
            MessageBox.Show(era & "F4")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim q As Single
        Try
            With Form1
                no = .TabControl1.SelectedIndex
                Dim r As Integer = Eda(no).CurrentCell.RowIndex
                ' A blank item writes "", which clears the distance and nothing else.
                Eda(no)(12, r).Value = ListBox1.SelectedItem
                If CStr(ListBox1.SelectedItem) <> "" Then
                    ' 区間距離入力で自動表示: an empty gradient and an empty pipe (its five columns)
                    ' take the defaults in Dgv2 row 0; values already entered are kept.
                    If Single.TryParse(Eda(no)(14, r).Value, q) = False Then
                        Eda(no)(14, r).Value = .Dgv2(9, 0).Value
                    End If
                    If Single.TryParse(Eda(no)(17, r).Value, q) = False Then
                        For c As Integer = 15 To 19
                            Eda(no)(c, r).Value = .Dgv2(c - 5, 0).Value
                        Next
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F4")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
