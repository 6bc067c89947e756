''' <summary>
''' Picker for column 2 of the selected tab's grid: SujiRisuto fills the list, a pick is written to
''' the current row, and both the pick and Button1 close the dialog and then call Sukuroru.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SujiRisuto(ListBox1, 5, 0.1, 200)
        Catch ex As Exception
            MessageBox.Show(era & "F5")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            ' no is shared with the other pickers; Eda(no) is the grid shown on the selected tab.
            no = Form1.TabControl1.SelectedIndex
            ' A blank item writes "", which clears the cell.
            Eda(no)(2, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
        Catch ex As Exception
            MessageBox.Show(era & "F5")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
