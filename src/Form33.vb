Public Class Form33
    Private Sub Form33_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListBox1.Items.Clear()
        ListBox1.Items.Add("")
        For i As Integer = 1 To 5
            ListBox1.Items.Add("枝線" & i)
        Next
    End Sub

    ''' <summary>
    ''' Names the branch that flows into this manhole. Refused, with nothing written, for a row
    ''' without a manhole or pipe height, for the grid's own branch, and for a branch already named
    ''' in another row or grid.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim temp As Single
        Try
            no = Form1.TabControl1.SelectedIndex
            Dim row As Integer = Eda(no).CurrentCell.RowIndex
            Dim s As String = CStr(ListBox1.SelectedItem)
            Dim kotowari As String = ""
            If s <> "" Then
                If CStr(Eda(no)(1, row).Value) = "" Or Single.TryParse(Eda(no)(7, row).Value, temp) = False Then
                    kotowari = "マスと管底高を先に入力して下さい。"
                ElseIf s = "枝線" & no Then
                    kotowari = "自分の枝線は指定できません。"
                End If
                For g As Integer = 0 To 5
                    For r As Integer = 0 To 99
                        If kotowari = "" And (g <> no Or r <> row) And CStr(Eda(g)(20, r).Value) = s Then
                            kotowari = s & " は指定済みです。"
                        End If
                    Next
                Next
            End If
            If kotowari = "" Then
                Eda(no)(20, row).Value = s
            Else
                MessageBox.Show(kotowari, "枝線指定")
            End If
        Catch ex As Exception
            MessageBox.Show(era & "F33")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
