''' <summary>
''' Lets the user choose a scale denominator of 100, 150, 200 or 300 and writes it into Form1's grid
''' cell Dgv1(19, 100), which this dialog and Form1's ToolStripLabel2 share as state. On load the
''' preset buttons mirror that cell, or Dgv2(15, 0) when the cell holds no number, and the label is
''' shown as "1/N". OK stores the checked preset and closes; Cancel closes without writing; Button3
''' shows Form24 modally, then closes this dialog.
''' </summary>
Public Class Form23

    Private Sub Form23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim f As Single
            With Form1
                ' TryParse fails for empty or non-numeric text, so the load falls back to Dgv2(15,
                ' 0); for example, an empty Dgv1 cell and "150" in Dgv2 check RadioButton2 and
                ' show "1/150".
                If Single.TryParse(CStr(.Dgv1(19, 100).Value), f) = False Then

                    ' Matching is on exact text, so "100.0" checks no preset.
                    If CStr(.Dgv2(15, 0).Value) = "100" Then
                        RadioButton1.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    ElseIf CStr(.Dgv2(15, 0).Value) = "150" Then
                        RadioButton2.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    ElseIf CStr(.Dgv2(15, 0).Value) = "200" Then
                        RadioButton3.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    ElseIf CStr(.Dgv2(15, 0).Value) = "300" Then
                        RadioButton4.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    Else
                        ' Any other value, for example "250", unchecks every preset but still
                        ' shows "1/250" in the label.
                        RadioButton1.Checked = False
                        RadioButton2.Checked = False
                        RadioButton3.Checked = False
                        RadioButton4.Checked = False
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv2(15, 0).Value)
                    End If

                Else

                    ' The cell parsed as a number, yet the presets are still matched as text.
                    If CStr(.Dgv1(19, 100).Value) = "100" Then
                        RadioButton1.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                    ElseIf CStr(.Dgv1(19, 100).Value) = "150" Then
                        RadioButton2.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                    ElseIf CStr(.Dgv1(19, 100).Value) = "200" Then
                        RadioButton3.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                    ElseIf CStr(.Dgv1(19, 100).Value) = "300" Then
                        RadioButton4.Checked = True
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                    Else
                        RadioButton1.Checked = False
                        RadioButton2.Checked = False
                        RadioButton3.Checked = False
                        RadioButton4.Checked = False
                        .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                    End If

                End If

            End With
        Catch ex As Exception
            MessageBox.Show("Form23L" & ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            Dim f As Single
            ' The shared owaru flag is cleared before any cell is written, even if a later step
            ' throws.
            owaru = False
            With Form1

                If RadioButton1.Checked = True Then
                    ' Presets are stored as strings, matching the text comparisons in the Load
                    ' handler.
                    .Dgv1(19, 100).Value = "100"
                    .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                ElseIf RadioButton2.Checked = True Then
                    .Dgv1(19, 100).Value = "150"
                    .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                ElseIf RadioButton3.Checked = True Then
                    .Dgv1(19, 100).Value = "200"
                    .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                ElseIf RadioButton4.Checked = True Then
                    .Dgv1(19, 100).Value = "300"
                    .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                Else
                    ' With no preset checked, OK keeps the stored scale; only a missing one becomes 200.
                    If Single.TryParse(CStr(.Dgv1(19, 100).Value), f) = False Then .Dgv1(19, 100).Value = "200"
                    .ToolStripLabel2.Text = "1/" & CStr(.Dgv1(19, 100).Value)
                End If

            End With
        Catch ex As Exception
            ' Me.Close is outside the Try, so the dialog still closes after this message.
            MessageBox.Show("Form23B1")
        End Try

        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Nothing is written to Form1, so radio changes made here are discarded.
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frm As New Form24
        ' As an owned form, Form24 stays above this dialog.
        AddOwnedForm(frm)
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(200, 400)
        ' ShowDialog blocks until Form24 closes, so Dispose and Close run only afterwards.
        frm.ShowDialog()
        ' Disposed while this dialog, its owner, is still alive (Mono's finalizer would reach a finalized owner).
        frm.Dispose()
        ' This path closes without storing a preset in Dgv1.
        Me.Close()
    End Sub
End Class
