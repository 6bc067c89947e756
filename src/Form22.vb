Public Class Form22
    Private Sub Form22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Pre-fills the name box with the name currently shown in Form1's label, so an earlier
            ' name is offered again; any failure only shows a short message and the form still
            ' opens.
            TextBox1.Text = Form1.ToolStripLabel1.Text
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show("Form22Load")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Switches Form1 to its first tab before any checks, so this happens even when the name is
        ' empty or the save is cancelled.
        Form1.TabControl1.SelectTab(0)
        Try
            Dim filePath As String
            With Form1
                ' An empty name shows a hint and closes the form; Exit Sub then skips the rest,
                ' including the save dialog.
                If TextBox1.Text = "" Then
                    MessageBox.Show("ファイル名に使用します。図面が複数枚のとき自動でファイル名に連番を付けます。", "未入力")
                    Me.Close()
                    Exit Sub
                End If

                ' Each of these characters becomes an underscore, so "A.B/1?" is stored as
                ' "A_B_1_". The full-width yen sign and the backslash are both replaced.
                TextBox1.Text = TextBox1.Text.Replace("￥", "_")
                TextBox1.Text = TextBox1.Text.Replace("\", "_")
                TextBox1.Text = TextBox1.Text.Replace(".", "_")
                TextBox1.Text = TextBox1.Text.Replace("/", "_")
                TextBox1.Text = TextBox1.Text.Replace("?", "_")
                ' The cleaned name is kept in Dgv1 at column 20, row 100, and the label is read
                ' back from that cell.
                .Dgv1(20, 100).Value = TextBox1.Text
                .ToolStripLabel1.Text = .Dgv1(20, 100).Value
                ' owaru stays False through KoushinTab and becomes True only once the dialog
                ' returns OK.
                owaru = False
                EdaModule6.KoushinTab()
                projectName = .Dgv1(20, 100).Value
                SaveFileDialog1.FileName = projectName
                SaveFileDialog1.Filter = "テキスト(*.wri)|*.wri"
                SaveFileDialog1.DefaultExt = "wri"
                ' Cancelling exits without closing this form or touching the file, and owaru stays
                ' False.
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    filePath = SaveFileDialog1.FileName
                    owaru = True
                Else '　キャンセルされたとき
                    Exit Sub
                End If

                Dim monn As String
                Dim Stream As System.IO.StreamWriter
                Dim naka As Integer

                Try
                    ' Passing False overwrites any existing file, and the text is written in the
                    ' system's default encoding.
                    Stream = New System.IO.StreamWriter(filePath, False, System.Text.Encoding.Default)
                Catch ex As Exception
                    MessageBox.Show("保存ファイルオープンエラー: " & ex.Message)
                    ' Returning here also keeps the dialog open, with the name already stored in
                    ' Dgv1, and the data still counts as unsaved.
                    owaru = False
                    Exit Sub
                End Try

                Try
                    ' Writes grids 0 to 5, rows 0 to 100 and columns 0 to 20 in this fixed order,
                    ' one tagged line per cell, which is 6 × 101 × 21 = 12726 lines. Blank rows
                    ' are written too, and a cell holding Nothing gives a line with only its tag,
                    ' because & treats Nothing as an empty string.
                    For no = 0 To 5
                        For naka = 0 To 100
                            monn = Eda(no)(0, naka).Value
                            Stream.WriteLine("[番号]" & monn)
                            monn = Eda(no)(1, naka).Value
                            Stream.WriteLine("[桝種]" & monn)
                            monn = Eda(no)(2, naka).Value
                            Stream.WriteLine("[桝段]" & monn)
                            monn = Eda(no)(3, naka).Value
                            Stream.WriteLine("[桝角]" & monn)
                            monn = Eda(no)(4, naka).Value
                            Stream.WriteLine("[桝向]" & monn)
                            monn = Eda(no)(5, naka).Value
                            Stream.WriteLine("[管底]" & monn)
                            monn = Eda(no)(6, naka).Value
                            Stream.WriteLine("[管差]" & monn)
                            monn = Eda(no)(7, naka).Value
                            Stream.WriteLine("[管高]" & monn)
                            monn = Eda(no)(8, naka).Value
                            Stream.WriteLine("[差高]" & monn)
                            monn = Eda(no)(9, naka).Value
                            Stream.WriteLine("[土被]" & monn)
                            monn = Eda(no)(10, naka).Value
                            Stream.WriteLine("[土差]" & monn)
                            monn = Eda(no)(11, naka).Value
                            Stream.WriteLine("[地盤]" & monn)
                            monn = Eda(no)(12, naka).Value
                            Stream.WriteLine("[距離]" & monn)
                            monn = Eda(no)(13, naka).Value
                            Stream.WriteLine("[追加]" & monn)
                            monn = Eda(no)(14, naka).Value
                            Stream.WriteLine("[勾配]" & monn)
                            monn = Eda(no)(15, naka).Value
                            Stream.WriteLine("[管種]" & monn)
                            monn = Eda(no)(16, naka).Value
                            Stream.WriteLine("[呼径]" & monn)
                            monn = Eda(no)(17, naka).Value
                            Stream.WriteLine("[管値]" & monn)
                            monn = Eda(no)(18, naka).Value
                            Stream.WriteLine("[線色]" & monn)
                            monn = Eda(no)(19, naka).Value
                            Stream.WriteLine("[線種]" & monn)
                            monn = Eda(no)(20, naka).Value
                            Stream.WriteLine("[備考]" & monn)
                        Next naka
                    Next no

                Catch ex As Exception
                    MessageBox.Show("保存ファイルエラー: " & ex.Message)
                    ' Like an open error: no chime, the dialog stays open and the data counts as unsaved.
                    owaru = False
                    Exit Sub
                Finally
                    ' Finally runs even when the Catch exits early, so the file is closed after a
                    ' write error as well.
                    Stream.Close()
                End Try

                ' Ongaku is reached only after every line has been written and the stream closed.
                Ongaku()
            End With
        Catch ex As System.Exception
            ' Any other error shows a generic message, and the form is then closed below.
            MessageBox.Show("Form22B1")
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form without saving and without changing the stored name.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
