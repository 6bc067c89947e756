''' <summary>
''' Picker for column 11 of the selected tab's grid, filled by SujiRisuto; unlike the Form4 and
''' Form5 pickers, a blank item cannot clear this column.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SujiRisuto(ListBox1, 7, 3, 15)
        Catch ex As Exception
            MessageBox.Show(era & "F7")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            no = Form1.TabControl1.SelectedIndex
            ' A blank item is refused and the cell keeps its value.
            If CStr(ListBox1.SelectedItem) = "" Then
                ' The caption tells this message apart from Form8's, which shows the same text.
                MessageBox.Show("必須数値です。0はありません。", "地盤高")
            Else
                Eda(no)(11, Eda(no).CurrentCell.RowIndex).Value = ListBox1.SelectedItem
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F7")
        End Try
        ' Runs after a refusal or an exception too, so every pick ends the dialog.
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
