Public Class Form11

    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Dim n As Single
        Try
            ListBox1.Items.Clear()
            With Form1
                ' One item per Dgv2 row up to RowCount - 2, "" when empty or without a numeric pipe
                ' size (column 12, which IttaiCalc needs), so the list index is the Dgv2 row.
                For i = 0 To .Dgv2.RowCount - 2
                    If CStr(.Dgv2(10, i).Value) = "" Or Not Single.TryParse(.Dgv2(12, i).Value, n) Then
                        ListBox1.Items.Add("")
                    Else
                        ListBox1.Items.Add(.Dgv2(10, i).Value)
                    End If
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F11")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            With Form1
                no = .TabControl1.SelectedIndex
                ' A blank item is refused. Otherwise the five pipe columns 15-19 come together from
                ' Dgv2 columns 10-14 of the picked row.
                If CStr(ListBox1.SelectedItem) = "" Then
                    MessageBox.Show("必須数値です。0はありません。", "管種")
                Else
                    For c As Integer = 15 To 19
                        Eda(no)(c, Eda(no).CurrentCell.RowIndex).Value = .Dgv2(c - 5, ListBox1.SelectedIndex).Value
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F11")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
