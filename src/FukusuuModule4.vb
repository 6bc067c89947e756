Module FukusuuModule4
    Private Maistat(98) As Integer, Mairow(98) As Integer
    Private r As Integer, temp As Single
    Public Mai, SiteiMai As Integer, ToMm, MxMm, Mm, YokoBai, YokoSyuku As Single, I000 As Long, TateSyuku As Single
    Public nin2 As String = "vu-vp SunahaKoukin"
    Public Sub Fukusu()
        Try
            Dim parsed As Single
            With Form1
                ReDim Mairow(0 To 98)
                Mm = 0
                Mai = 0 : rr = 1
                ' Rows are walked from 1 while column 12 holds a number, summing lengths into Mm
                ' and splitting them into sheets whose totals stay within the Dgv2(17,44) limit
                ' scaled by YokoBai.
                While Single.TryParse(Eda(no)(12, rr).Value, parsed)
                    ' Mm at zero marks a fresh sheet, so this row is recorded as its first.
                    If Mm = 0 Then Mai = Mai + 1 : Maistat(Mai) = rr
                    Mm += CSng(Eda(no)(12, rr).Value)
                    ' Example: limit 100 and lengths 40, 50, 30 give 120 at the third row, so
                    ' sheet 1 ends at row 2 and row 3 starts sheet 2.
                    If Mm > CSng(.Dgv2(17, 44).Value) * YokoBai Then
                        Mm = 0 : rr = rr - 1 : Mairow(Mai) = rr
                    End If
                    ' The next row is not numeric, so the current row closes the last sheet.
                    If Single.TryParse(Eda(no)(12, rr + 1).Value, parsed) = False Then Mairow(Mai) = rr : Exit While
                    rr = rr + 1
                End While
            End With
        Catch ex As Exception
            MessageBox.Show(era & "M4")
            ' A failed split leaves no sheet count, so MaiFuriwake draws no partial sheets.
            Mai = 0
        End Try
    End Sub
    Public Sub MaiFuriwake()
        Try
            Fukusu()
            ' Mai becomes the sheet index from 1 to n.
            Dim n As Integer = Mai : Mai = 1
            While Mai <= n
                Dgv3RowsClear()
                KihonSen()
                rr = Maistat(Mai)
                ZumensakuseiNo1()
                Mk = 0
                For rr = Maistat(Mai) To Mairow(Mai)
                    ' Mk is the running length within this sheet only.
                    Mk += CSng(Eda(no)(12, rr).Value)
                    ZumensakuseiNo2()
                Next
                Syukusyaku()
                JwTextData()
                Mai = Mai + 1
            End While
        Catch ex As Exception
            MessageBox.Show(era & "M4")
        End Try
    End Sub
    Public Sub Tyokuow()
        true27kar = True
        Form1.Close()
    End Sub
End Module
