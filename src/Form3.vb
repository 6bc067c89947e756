''' <summary>
''' Offers the column 6 values of Form1.Dgv2 that lie from 1 up to 15 as a pick list, writes the
''' chosen number into Form1.Dgv1 cell (7, 0), then closes and moves the current cell of Dgv1 to
''' column 16. Button1 and Button2 instead open Form14 or Form21 as owned modal dialogs, then close
''' this form and call Sukuroru; each Catch shows era followed by "F3".
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Try
            ListBox1.Items.Clear()
            Dim buffer As Single
            ' Unlike Form29, this loop includes the last row, and every row adds exactly one item,
            ' so list index i stays equal to Dgv2 row i.
            For i = 0 To Form1.Dgv2.RowCount - 1
                If Single.TryParse(Form1.Dgv2(6, i).Value, buffer) = False Then
                    ListBox1.Items.Add("")
                ElseIf CSng(Form1.Dgv2(6, i).Value) >= 1 And CSng(Form1.Dgv2(6, i).Value) < 15 Then
                    ListBox1.Items.Add(Form1.Dgv2(6, i).Value)
                Else
                    ListBox1.Items.Add("")
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(era & "F3")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        Try


            With Form1


                Dim buffer As Single
                ' Choosing an empty entry lands here; the fallback reads Dgv2 row 300 column 1, so
                ' that row must exist or the Catch shows the error.
                If Single.TryParse(ListBox1.SelectedItem, buffer) = False Then
                    MessageBox.Show("必須数値です。0はありません。", "管底高")
                    If CStr(.Dgv2(1, 300).Value) = "end1" Then
                        .Dgv1(7, 0).Value = "9.690"
                    ElseIf CStr(.Dgv2(1, 300).Value) = "end16" Then
                        .Dgv1(7, 0).Value = "9.000"
                    Else
                        ' Any other marker leaves Dgv1 unchanged and keeps this form open so the
                        ' user can pick again.
                        Exit Sub
                    End If
                Else
                    .Dgv1(7, 0).Value = ListBox1.SelectedItem
                End If

                Me.Close()
                ' Runs after Me.Close and puts the current cell of Dgv1 on column 16 with nothing
                ' highlighted.
                .Dgv1.CurrentCell = .Dgv1(16, 0)
                .Dgv1.ClearSelection()

            End With
        Catch ex As Exception
            MessageBox.Show(era & "F3")
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim f14 As New Form14
        Try
            AddOwnedForm(f14)
            f14.StartPosition = FormStartPosition.Manual
            f14.Location = New Point(410, 251)
            f14.ShowDialog()
            ' Disposed while this dialog, its owner, is still alive (Mono's finalizer would reach a finalized owner).
            f14.Dispose()
        Catch ex As Exception
            MessageBox.Show(era & "F3")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim f21 As New Form21
        Try
            AddOwnedForm(f21)
            f21.StartPosition = FormStartPosition.Manual
            f21.Location = New Point(410, 439)
            f21.ShowDialog()
            ' Disposed while this dialog, its owner, is still alive (Mono's finalizer would reach a finalized owner).
            f21.Dispose()
        Catch ex As Exception
            MessageBox.Show(era & "F3")
        End Try
        Me.Close()
        Sukuroru()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Sukuroru()
    End Sub
End Class
