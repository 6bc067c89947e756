''' <summary>
''' A dialog that shows and edits two settings kept in Form1's grids: a direction flag ("1" for 西→東,
''' "2" for 西←東) and a scale denominator such as 100, 200 or 300. On load, each setting is read from
''' Dgv1 row 100, with a fallback to a Dgv2 cell; the radio buttons and Form1's toolstrip labels are
''' set to match. Button1 writes both choices back and closes. Button2 closes without writing.
''' Button3 first opens Form31 modally, then saves only the direction.
''' </summary>
Public Class Form30
    Private Sub Form30_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim f As Single
            With Form1
                ' Dgv1(16,100) wins whenever its value parses as a number; for example, "2"
                ' parses, so the Else branch is used. Dgv2(17,61) is read only when it does not
                ' parse.
                If Single.TryParse(.Dgv1(16, 100).Value, f) = False Then
                    If CStr(.Dgv2(17, 61).Value) = "1" Then '西→東
                        RadioButton5.Checked = True  '西→東
                        .ToolStripLabel6.Text = "西→東"
                    ElseIf CStr(.Dgv2(17, 61).Value) = "2" Then '西←東
                        RadioButton4.Checked = True
                        .ToolStripLabel6.Text = "西←東"
                    Else
                        RadioButton5.Checked = True  '西→東
                        .ToolStripLabel6.Text = "西→東"
                        ' The default is written back into Dgv2, so later reads find "1". The Dgv1
                        ' branch's fallback below leaves its cell untouched.
                        .Dgv2(17, 61).Value = "1"
                    End If
                Else
                    If CStr(.Dgv1(16, 100).Value) = "1" Then '西→東
                        RadioButton5.Checked = True  '西→東
                        .ToolStripLabel6.Text = "西→東"
                    ElseIf CStr(.Dgv1(16, 100).Value) = "2" Then '西←東
                        RadioButton4.Checked = True
                        .ToolStripLabel6.Text = "西←東"
                    Else
                        ' A numeric value other than 1 or 2, for example "3", displays 西→東 but
                        ' stays stored as "3" until a save.
                        RadioButton5.Checked = True  '西→東
                        .ToolStripLabel6.Text = "西→東"
                    End If
                End If
                ' The scale follows the same priority: Dgv1(17,100) first, and Dgv2(15,2) only
                ' when that does not parse.
                If Single.TryParse(.Dgv1(17, 100).Value, f) = False Then
                    If CStr(.Dgv2(15, 2).Value) = "100" Then
                        RadioButton1.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv2(15, 2).Value)
                    ElseIf CStr(.Dgv2(15, 2).Value) = "200" Then
                        RadioButton2.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv2(15, 2).Value)
                    ElseIf CStr(.Dgv2(15, 2).Value) = "300" Then
                        RadioButton3.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv2(15, 2).Value)
                    Else
                        ' An unlisted scale such as "250" clears all three buttons, yet the label
                        ' still shows "1/250".
                        RadioButton1.Checked = False
                        RadioButton2.Checked = False
                        RadioButton3.Checked = False
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv2(15, 2).Value)
                    End If
                Else
                    If CStr(.Dgv1(17, 100).Value) = "100" Then
                        RadioButton1.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                    ElseIf CStr(.Dgv1(17, 100).Value) = "200" Then
                        RadioButton2.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                    ElseIf CStr(.Dgv1(17, 100).Value) = "300" Then
                        RadioButton3.Checked = True
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                    Else
                        RadioButton1.Checked = False
                        RadioButton2.Checked = False
                        RadioButton3.Checked = False
                        .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                    End If
                End If
            End With

        Catch ex As Exception

            MessageBox.Show("F30L:" & ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim f As Single
            owaru = False
            With Form1
                ' The scale is stored only in Dgv1, never in Dgv2(15,2). Because a numeric Dgv1
                ' value takes priority on load, the next load shows this choice.
                If RadioButton1.Checked = True Then
                    .Dgv1(17, 100).Value = "100"
                    .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                ElseIf RadioButton2.Checked = True Then
                    .Dgv1(17, 100).Value = "200"
                    .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                ElseIf RadioButton3.Checked = True Then
                    .Dgv1(17, 100).Value = "300"
                    .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                Else
                    ' When no scale button is checked, the stored scale is kept; only a missing one becomes 200.
                    If Single.TryParse(CStr(.Dgv1(17, 100).Value), f) = False Then .Dgv1(17, 100).Value = "200"
                    .ToolStripLabel5.Text = "1/" & CStr(.Dgv1(17, 100).Value)
                End If
                ' The direction goes into both grids so either load path sees the same value. If
                ' neither button is checked, nothing is written.
                If RadioButton5.Checked = True Then
                    .Dgv2(17, 61).Value = "1" '西→東
                    .Dgv1(16, 100).Value = "1" '西→東
                    .ToolStripLabel6.Text = "西→東"
                ElseIf RadioButton4.Checked = True Then
                    .Dgv2(17, 61).Value = "2" '西←東
                    .Dgv1(16, 100).Value = "2" '西←東
                    .ToolStripLabel6.Text = "西←東"
                End If
            End With
        Catch ex As Exception
            ' Me.Close still runs after this message, so the dialog closes even when a write
            ' failed partway.
            MessageBox.Show("Form03B1")
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Nothing is written. Labels set during load keep the values that were read.
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Form31 is owned by this dialog and shown modally at a fixed screen position.
        Dim Form31 As New Form31
        Me.AddOwnedForm(Form31)
        Form31.StartPosition = FormStartPosition.Manual
        Form31.Location = New Point(385, 250)
        Form31.ShowDialog()
        ' Disposed while this dialog, its owner, is still alive (Mono's finalizer would reach a finalized owner).
        Form31.Dispose()
        ' After Form31 closes, only the direction is saved. A scale chosen here is discarded,
        ' unlike with Button1.
        With Form1
            If RadioButton5.Checked = True Then
                .Dgv2(17, 61).Value = "1" '西→東
                .Dgv1(16, 100).Value = "1" '西→東
                .ToolStripLabel6.Text = "西→東"
            ElseIf RadioButton4.Checked = True Then
                .Dgv2(17, 61).Value = "2" '西←東
                .Dgv1(16, 100).Value = "2" '西←東
                .ToolStripLabel6.Text = "西←東"
            End If
        End With
        Me.Close()
    End Sub
End Class
