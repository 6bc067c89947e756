Public Class Form9
    ''' <summary>
    ''' Builds the settings list as Form1.Rdata/Ldata do, without their question: rows 0-300,
    ''' labels, defaults, formats, colours and the row-300 markers ("end1" right, "end16" left).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim r As Integer
        Dim migi As Boolean = RadioButton1.Checked
        Try
            With Form1
                .Dgv2.Rows.Clear()
                r = 0
                Do
                    r = .Dgv2.Rows.Add()
                    r += 1
                Loop While r <= 300
                For r = 0 To 299
                    .Dgv2(0, r).Value = "No." & If(migi, r + 1, r)
                Next
                If migi Then
                    Dgv2risutoR()
                    Dgv2FormatR()
                Else
                    Dgv2risutoL()
                    Dgv2FormatL()
                End If
                Dgv2ForeColor()
                For r = 0 To 17
                    .Dgv2(r, 300).Value = "end" & If(migi, r, 17 - r)
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "F9")
        End Try
        Me.Close()
    End Sub
End Class
