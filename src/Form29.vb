''' <summary>
''' Lists the column 4 values of Form1.Dgv2 and copies the picked one into column 4 of the current
''' row of Eda(no), where no is the selected tab index of Form1.TabControl1; picking an item or
''' pressing Button1 closes the form and calls Sukuroru.
''' </summary>
Public Class Form29
    Private Sub Form29_Load(sender As Object, e As EventArgs) Handles Me.Load
        '        値リセット
        Dim i As Integer = 0
        ListBox1.Items.Clear()
        With Form1
            ' RowCount - 2 leaves the grid's last row out of the list.
            For i = 0 To .Dgv2.RowCount - 2
                If CStr(.Dgv2(4, i).Value) = "" Then
                    ListBox1.Items.Add("")
                Else
                    ListBox1.Items.Add(.Dgv2(4, i).Value)
                End If

            Next
        End With
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        no = Form1.TabControl1.SelectedIndex
        Eda(no)(4, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
