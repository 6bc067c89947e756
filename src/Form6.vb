Public Class Form6

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Try
            ListBox1.Items.Clear()
            With Form1
                ' One item per Dgv2 row up to RowCount - 2, "" when empty, so the list index is the
                ' Dgv2 row.
                For i = 0 To .Dgv2.RowCount - 2
                    If CStr(.Dgv2(0, i).Value) = "" Then
                        ListBox1.Items.Add("")
                    Else
                        ListBox1.Items.Add(.Dgv2(0, i).Value)
                    End If
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F6")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            no = Form1.TabControl1.SelectedIndex
            ' A blank item writes "", which clears the cell.
            Eda(no)(0, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
        Catch ex As Exception
            MessageBox.Show(era & "F6")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
