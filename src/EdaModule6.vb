''' <summary>
''' Branch lines (枝線): grids Eda(1) to Eda(5) on tabs 1 to 5, and Dgv9 = Eda(6), the hidden copy
''' of a branch turned to read left to right for right flow ("end1").
''' </summary>
Module EdaModule6
    Public EdamotNo As Integer
    Public trueEdaigaikuriku As Boolean
    Public truefm35 As Boolean
    Dim r As Integer

    ''' <summary>
    ''' Gives the branch grids 101 rows each and Dgv9 101 empty rows. A branch gets no start height:
    ''' its (7,0) stays empty until it is linked, which the branch click handlers test.
    ''' </summary>
    Public Sub EdaKandakaRL()
        Try
            For b As Integer = 1 To 5
                For r = 0 To 100
                    r = Eda(b).Rows.Add()
                Next
            Next
            Form1.Dgv9.Rows.Clear()
            For r = 0 To 100
                r = Form1.Dgv9.Rows.Add()
            Next
        Catch ex As Exception
            MessageBox.Show(era & "M6")
        End Try
    End Sub

    ''' <summary>
    ''' Row 0 and row 100 of the branch grids, as Dgv1StatData does for the main grid, with the
    ''' branch colours that DataLoad uses.
    ''' </summary>
    Public Sub EdaDgvStatData()
        Try
            For b As Integer = 1 To 5
                Select Case CStr(Form1.Dgv2(17, 60).Value)
                    Case "I"
                        Eda(b).RowsDefaultCellStyle.BackColor = Color.White
                        Eda(b).AlternatingRowsDefaultCellStyle.BackColor = Color.Ivory
                    Case "B"
                        Eda(b).RowsDefaultCellStyle.BackColor = Color.White
                        Eda(b).AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
                    Case "W"
                        Eda(b).RowsDefaultCellStyle.BackColor = Color.White
                        Eda(b).AlternatingRowsDefaultCellStyle.BackColor = Color.White
                    Case "M"
                        Eda(b).RowsDefaultCellStyle.BackColor = Color.MintCream
                        Eda(b).AlternatingRowsDefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    Case Else
                        Eda(b).RowsDefaultCellStyle.BackColor = Color.White
                        Eda(b).AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
                End Select

                Eda(b).Item(12, 0).Value = "0.00"
                Eda(b).Item(13, 0).Value = "0.00"
                For r = 14 To 19
                    Eda(b).Item(r, 0).Value = "--"
                Next
                For r = 12 To 13 '右寄せ
                    Eda(b).Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomRight
                Next
                For r = 14 To 19
                    Eda(b).Item(r, 0).Style.Alignment = DataGridViewContentAlignment.BottomCenter
                Next
                For r = 0 To 11
                    Eda(b).Item(r, 0).Style.ForeColor = Color.Brown
                Next
                Eda(b).Item(12, 0).Style.ForeColor = Color.Gray
                Eda(b).Item(12, 0).Style.Font = New Font(Eda(b).Font, FontStyle.Regular)
                Eda(b).Item(14, 0).Style.ForeColor = Color.Gray
                Eda(b).Item(15, 0).Style.ForeColor = Color.Gray
                Eda(b).Item(7, 0).Style.Font = New Font("MS UI Gothic", 12, FontStyle.Bold)

                For r = 0 To 14
                    Eda(b).Item(r, 100).Style.ForeColor = Color.Black
                    Eda(b).Item(r, 100).Style.Font = New Font(Eda(b).Font, FontStyle.Regular)
                    Eda(b).Item(r, 100).Value = "."
                Next
                For r = 15 To 20
                    Eda(b).Item(r, 100).Style.ForeColor = Color.MintCream
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(era & "M6")
        End Try
    End Sub

    ''' <summary>
    ''' On a change to branch tab b, the row of another grid whose column 20 names "枝線b" is the
    ''' manhole the branch flows into: its columns 0 to 11 become row 0 of the branch, all but the
    ''' step (column 2), which is the main line's own; IttaiCalc derives row 0's columns 6, 8 and 10
    ''' from the branch's step.
    ''' </summary>
    Public Sub EdaRink()
        Dim b As Integer = Form1.TabControl1.SelectedIndex
        If b < 1 Or b > 5 Then
            Exit Sub
        End If
        For g As Integer = 0 To 5
            If g <> b Then
                For r = 0 To 99
                    If CStr(Eda(g)(20, r).Value) = "枝線" & b Then
                        For c As Integer = 0 To 11
                            If c <> 2 Then Eda(b)(c, 0).Value = Eda(g)(c, r).Value
                        Next
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' The branch counterpart of Form1.Dgv1_CellMouseClick: opens the entry dialog of the clicked
    ''' column of Eda(no). The trial edition has no step value (Form5) on branches, and the start
    ''' height (Form3) belongs to the main line only.
    ''' </summary>
    Public Sub Edaform()
        Dim f As Form
        Dim x As Integer
        Dim temp As Single
        Try
            no = Form1.TabControl1.SelectedIndex
            Dim io As Integer = Eda(no).CurrentCell.RowIndex
            Dim jo As Integer = Eda(no).CurrentCell.ColumnIndex
            If io >= 3 Then
                jo = -1
            End If
            Select Case jo
                Case 1
                    f = New Form2 : x = 300
                Case 12
                    If io = 0 Then
                        f = Nothing
                    ElseIf Single.TryParse(Eda(no)(jo, io - 1).Value, temp) = False Then
                        MessageBox.Show("区間距離に空白があります。上から入力して下さい。")
                        Eda(no)(jo, io).Value = ""
                        f = Nothing
                    ElseIf CStr(Eda(no)(1, io).Value) = "" Or CStr(Eda(no)(1, io - 1).Value) = "" Then
                        MessageBox.Show("マスを先に入力して下さい。")
                        Eda(no)(jo, io).Value = ""
                        f = Nothing
                    Else
                        f = New Form4 : x = 340
                    End If
                Case 11
                    f = New Form7 : x = 250
                Case 0
                    f = New Form6 : x = 150
                Case 14
                    f = If(io = 0, Nothing, New Form8) : x = 540
                Case 15
                    f = If(io = 0, Nothing, New Form11) : x = 300
                Case 3
                    f = New Form19 : x = 380
                Case 4
                    f = New Form29 : x = 380
                Case 20
                    f = New Form33 : x = 380
                Case Else
                    f = Nothing
            End Select
            If f Is Nothing Then
                trueCalc = False
                trueEdaigaikuriku = True
                Exit Sub
            End If
            f.StartPosition = FormStartPosition.Manual
            f.Location = New Point(x, 200)
            f.ShowDialog()

            IttaiCalc()
            If Single.TryParse(Eda(no)(12, 1).Value, temp) = True Then
                Form35.Visible = False
                Form35.Show(Form1)
                Form1.Focus()
            Else
                If Form35.Visible = True Then Form35.Visible = False
            End If
            trueCalc = False
        Catch ex As Exception
            MessageBox.Show(era & "M6")
        End Try
    End Sub

    ''' <summary>
    ''' IttaiCalc works on the selected tab and EdaRink runs on a tab change, so every other branch
    ''' tab is selected in turn and then the original tab again.
    ''' </summary>
    Public Sub Tabidou()
        Dim moto As Integer = Form1.TabControl1.SelectedIndex
        For t As Integer = 1 To 5
            If t <> moto Then
                Form1.TabControl1.SelectTab(t)
            End If
        Next
        Form1.TabControl1.SelectTab(moto)
    End Sub

    ''' <summary>
    ''' Brings all six grids up to date before they are written: tabs 0 to 5 are selected in turn
    ''' (the one already selected is computed directly), then the original tab again.
    ''' </summary>
    Public Sub KoushinTab()
        Dim moto As Integer = Form1.TabControl1.SelectedIndex
        For t As Integer = 0 To 5
            If Form1.TabControl1.SelectedIndex = t Then
                EdaRink()
                IttaiCalc()
            Else
                Form1.TabControl1.SelectTab(t)
            End If
        Next
        Form1.TabControl1.SelectTab(moto)
    End Sub

    ''' <summary>
    ''' Copies branch Eda(no) into Dgv9 in reverse, so that it reads like a main line drawn left to
    ''' right, and sets no = 6. EdamotNo keeps the branch number. A branch row keeps the join-side
    ''' height in column 7 and the upstream height (7 + step) in column 8, and the profile reads
    ''' column 7 as the incoming side, so where column 8 is set, 7 and 8 trade places, and 9 and 10
    ''' likewise where 10 is set (the top row of a branch has no cover upstream of its step).
    ''' </summary>
    Public Sub Dgv9Eda6LtoR()
        Dim temp As Single
        Dim n As Integer = 0
        Dim kei As Single = 0
        EdamotNo = no
        Try
            With Form1.Dgv9
                Do While n + 1 < Eda(EdamotNo).RowCount AndAlso Single.TryParse(Eda(EdamotNo)(12, n + 1).Value, temp)
                    n += 1
                Loop
                For k As Integer = 0 To .RowCount - 1
                    For c As Integer = 0 To 20
                        .Item(c, k).Value = Nothing
                    Next
                Next
                For k As Integer = 0 To n
                    Dim m As Integer = n - k
                    For c As Integer = 0 To 11
                        .Item(c, k).Value = Eda(EdamotNo)(c, m).Value
                    Next
                    For Each c In {7, 9}
                        If Single.TryParse(Eda(EdamotNo)(c + 1, m).Value, temp) Then
                            .Item(c, k).Value = Eda(EdamotNo)(c + 1, m).Value
                            .Item(c + 1, k).Value = Eda(EdamotNo)(c, m).Value
                        End If
                    Next
                    If k = 0 Then
                        .Item(12, 0).Value = "0.00"
                        .Item(13, 0).Value = "0.00"
                        For c As Integer = 14 To 19
                            .Item(c, 0).Value = "--"
                        Next
                    Else
                        .Item(12, k).Value = Eda(EdamotNo)(12, m + 1).Value
                        kei += CSng(Eda(EdamotNo)(12, m + 1).Value)
                        .Item(13, k).Value = kei
                        For c As Integer = 14 To 19
                            .Item(c, k).Value = Eda(EdamotNo)(c, m + 1).Value
                        Next
                    End If
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(era & "M6")
        End Try
        no = 6
    End Sub
End Module
