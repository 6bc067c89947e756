Public Class Form8

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Dim n As Single
        Try
            ListBox1.Items.Clear()
            With Form1
                ' One item per Dgv2 row up to RowCount - 2, "" when not a number from 0.1 up to, but
                ' not including, 99, so the list index is the Dgv2 row.
                For i = 0 To .Dgv2.RowCount - 2
                    If Single.TryParse(.Dgv2(9, i).Value, n) = False Then
                        ListBox1.Items.Add("")
                    ElseIf n >= 0.1 And n < 99 Then
                        ListBox1.Items.Add(.Dgv2(9, i).Value)
                    Else
                        ListBox1.Items.Add("")
                    End If
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F8")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            no = Form1.TabControl1.SelectedIndex
            ' A blank item is refused and the cell keeps its value.
            If CStr(ListBox1.SelectedItem) = "" Then
                MessageBox.Show("必須数値です。0はありません。", "勾配")
            Else
                Eda(no)(14, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F8")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
