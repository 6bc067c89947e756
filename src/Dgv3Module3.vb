''' <summary>
''' Fills Form1.Dgv3 with the lines and text of a banded profile sheet, using Dgv3 as a list of
''' drawing primitives. KihonSen draws the fixed frame of stacked bands, Syukusyaku draws the level
''' scale and legend, and the Zumensakusei entry points place each station's labels, leader lines,
''' ground line and grade lines from the rows of Eda(no). Every routine that writes to Dgv3 scans
''' from the top for the first row whose flag column does not parse as a number, fills that row's
''' coordinate and text columns, and sets the flag to 100 so the next call skips that row. Each kind
''' of primitive has its own column group and flag column, so lines (columns 2–6) and the several
''' text groups fill independently. Positions are worked out in millimetres, shifted by Hx/Hy, then
''' multiplied by EJx or EJy, and the station x grows with the running distance Mk. Module fields
''' such as rr, Mk, Xiti, SPS and Hako, plus TateSyuku set by JibanSen, carry state from one call to
''' the next, so the order of calls matters.
''' </summary>
Module Dgv3Module3

    ''' <summary>
    ''' Shared row index for every Dgv3 scan. Each method reuses it, so no method may call another
    ''' from inside one of its own row loops.
    ''' </summary>
    Dim r As Integer
    ''' <summary>
    ''' Scratch output for every Single.TryParse. Only the success flag is used; the value itself is
    ''' read again with CSng.
    ''' </summary>
    Dim temp As Single
    ''' <summary>
    ''' Running total of Eda(no) column 12 from row 1 to the current rr, rebuilt by Zumensakusei2. A
    ''' station's x in millimetres is Mk * YokoSyuku * 28 + 120 + Hx. With Mk = 35 and YokoSyuku =
    ''' 0.5 that is 490 + 140 = 630 mm.
    ''' </summary>
    Public Mk As Single    '間隔の幅を計算する
    ''' <summary>
    ''' Band-number loop counter shared by the text placers. It runs from 1 to 8, and only the value
    ''' equal to the band setting read from Dgv2 writes anything.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Index over Dgv2 rows 1 to 8 when KihonSen looks up each band's caption.
    ''' </summary>
    Dim j As Integer

    ''' <summary>
    ''' Horizontal shift in millimetres of the sheet's right edge, set by KihonSen from Dgv2(17,
    ''' 44). The values 24, 25, 26 and 27 give -84, -56, -28 and 0, which is 28 mm per step; any
    ''' other value, or non-numeric text, gives 0. Syukusyaku reuses it, so it stays 0 until
    ''' KihonSen has run.
    ''' </summary>
    Dim Zuh As Single

    '　各セルの番号を記資する
    Public rr As Integer   '縮尺の番号
    Public ha9 As Int64
    Public ha10 As Int64
    Public xa1 As Int64
    Public xa2 As Int64
    Public xa3 As Int64
    Public xa4 As Int64
    Public ya5 As Int64
    Public ya6 As Int64
    Public ya7 As Int64
    Public ya8 As Int64
    Public I00 As String


    ''' <summary>
    ''' Left offset in millimetres for the next band value, set by ZumensakuseiNo1/No2 just before
    ''' each placer reads it. For the first station x = (Xiti + Hx) * 1.09 mm, so 106 gives 137.34
    ''' mm. For later stations x = station line + (Xiti - 106), because YokoX + Hx = 34 and the
    ''' station line is at 120 + Hx = 140.
    ''' </summary>
    Dim Xiti As Single
    ''' <summary>
    ''' Band index shared by KihonSen and Seizu. Syukusyaku declares its own local Dan, which hides
    ''' this one.
    ''' </summary>
    Dim Dan As Integer
    ''' <summary>
    ''' Number of bands minus one, set only by KihonSen from Dgv2(17, 19); a non-numeric cell gives
    ''' 8 bands, so Hako = 7. Seizu loops Dan = 0 To Hako - 1, so if KihonSen has not run, Hako is 0
    ''' and Seizu draws no band links.
    ''' </summary>
    Dim Hako As Integer
    ''' <summary>
    ''' TextRowScale scales only the base text height in a band, not the 42 mm band pitch. With
    ''' i = 1 the row is 419 * 1.05 = 439.95 mm; with i = 2 it is 481.95 mm.
    ''' </summary>
    Dim TextRowScale As Single = 1.05

    ''' <summary>
    ''' Millimetre-to-drawing-unit factors: every x is multiplied by EJx and every y by EJy. Because
    ''' EJy is negative, a positive millimetre y is stored as a negative value. For example, 120 mm
    ''' gives 120 * 35.7143 = 4285.716, the literal used for the band frames.
    ''' </summary>
    Private Const EJx As Single = 35.7143   'ミリメートルの定数
    Private Const EJy As Single = -33.11257
    ''' <summary>
    ''' Sheet offsets added before scaling.
    ''' </summary>
    Private Const Hx As Single = 20 'シートの位置変移
    Private Const Hy As Single = -90
    ''' <summary>
    ''' Shift in millimetres of the slanted leader line. No1Furihandan30 and Furihandan30 set it
    ''' before Furi30/Yokofuri30 draw the leader, and the station text placers read it afterwards.
    ''' Because they compute x - SPS, SPS = -7 moves the leader and its labels 7 mm right, and SPS =
    ''' 20 moves them 20 mm left.
    ''' </summary>
    Dim SPS As Integer
    Dim dfg As Long
    Dim dff As Long
    ''' <summary>
    ''' Added to the height of the leader's top end: 48 + Kakudo + Hy = -52.293 mm, so the leader
    ''' rises 133.293 mm over 213 mm across. The station texts sit along that line. For example, Inb
    ''' is 32 mm along, where the leader height is 81 - 32 * 133.293 / 213 ≈ 61 mm, next to Inb's
    ''' fixed 62 mm.
    ''' </summary>
    Dim Kakudo As Single = -10.293
    ''' <summary>
    ''' Extra millimetres added to the band-value x for stations after the first. Together with Hx
    ''' it gives the 34 mm that puts Xiti = 106 exactly on the station line.
    ''' </summary>
    Dim YokoX As Single = 14
    ''' <summary>
    ''' Offset in millimetres (129) used by the grade and hole-text placers, measured from the
    ''' previous station's position.
    ''' </summary>
    Dim YokoXX As Single = 114 + 15

    ''' <summary>
    ''' Draws the fixed frame. For each of Hako + 1 bands, starting at y 406 mm and repeating every
    ''' 42 mm, it draws a 37 mm tall data box from x 120 mm to the right edge (1095 + Zuh + Hx mm)
    ''' and a caption box from 48 to 115 mm. It then draws the 5 mm links between bands, the
    ''' vertical line at 140 mm, the band captions and, when Dgv2(17, 43) is 有, an outer frame.
    ''' Every segment is appended, so calling it twice draws everything twice.
    ''' </summary>
    Public Sub KihonSen() '図芯
        Try
            'DGV3用基本値 codeモジュール(Dgv3Module)−モジュール内−dgv3用基本値を参照すること

            With Form1
                ' The TryParse guards the conversion. 27 is the default, so Zuh becomes 0 below.
                If Single.TryParse(.Dgv2(17, 44).Value, temp) = False Then
                    Zuh = 27
                Else
                    Zuh = .Dgv2(17, 44).Value
                End If

                ' Select Case compares the Single with the string labels after numeric conversion.
                ' For example, 25 moves the right edge from 1115 mm to 1059 mm.
                Select Case Zuh
                    Case "24"
                        Zuh = -84
                    Case "25"
                        Zuh = -56
                    Case "26"
                        Zuh = -28
                    Case "27"
                        Zuh = 0
                    Case Else
                        Zuh = 0
                End Select
                ' Band count from Dgv2(17, 19), default 8. It is decremented because the band
                ' loops run 0 To Hako inclusive.
                If Single.TryParse(.Dgv2(17, 19).Value, temp) = False Then
                    Hako = 8
                Else
                    Hako = .Dgv2(17, 19).Value
                End If
                Hako = Hako - 1

                '教室多目
                For Dan = 0 To Hako
                    ' Each of the eight blocks below appends one segment with the same scan. The
                    ' first row whose column 6 is not numeric receives x1, y1, x2, y2 in columns
                    ' 2–5 and the flag 100, and Exit For stops after that one row. If every row up
                    ' to RowCount - 2 is already taken, the segment is dropped without notice; the
                    ' last grid row is never written. This first block is the data box's top edge
                    ' at y = 406 + 42 * Dan mm, so Dan = 1 gives 448 mm.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4285.716F
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = (1095 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Left side of the data box at x 120 mm, from the band top down to 443 + 42 *
                    ' Dan. Each band is therefore 37 mm tall, with a 5 mm gap before the next
                    ' band.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4285.716F
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 4285.716F
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Bottom edge of the data box, from 120 mm to the right edge.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4285.716F
                            .Dgv3(3, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = (1095 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Right side of the data box at the sheet's right edge, which moves with Zuh.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = (1095 + Zuh + Hx) * EJx
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = (1095 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next

                    ' The second rectangle is the caption box. It spans x 48 mm (1714.2864) to 115
                    ' mm (4107.1445) at the same band heights.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1714.2864F
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 4107.1445F
                            .Dgv3(5, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1714.2864F
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 1714.2864F
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1714.2864F
                            .Dgv3(3, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 4107.1445F
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4107.1445F
                            .Dgv3(3, r).Value = (406 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 4107.1445F
                            .Dgv3(5, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                Next

                '教室短辺
                For r = 0 To .Dgv3.RowCount - 2
                    ' One vertical line at x 140 mm (5000.002), from y 81 mm (-2682.1184) down to
                    ' 406 mm (-13443.704), the top of the first band. Seizu draws the same line at
                    ' every later station, shifted by Mk * YokoSyuku * 28.
                    If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                        .Dgv3(2, r).Value = 5000.002F
                        .Dgv3(3, r).Value = -2682.1184F
                        .Dgv3(4, r).Value = 5000.002F
                        .Dgv3(5, r).Value = -13443.704F
                        .Dgv3(6, r).Value = 100
                        Exit For
                    End If
                Next

                '教室縦線
                For Dan = 0 To Hako - 1
                    ' Short links at x 140 mm across each 5 mm gap, from 443 + 42 * Dan to 448 +
                    ' 42 * Dan. The loop stops at Hako - 1 because the last band has no gap below
                    ' it, so 8 bands give 7 links.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 5000.002F
                            .Dgv3(3, r).Value = (443 + (42 * Dan)) * EJy
                            .Dgv3(4, r).Value = 5000.002F
                            .Dgv3(5, r).Value = (448 + (42 * Dan)) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                Next

                '入射
                For Dan = 0 To Hako
                    ' Band captions use their own column group (69, 70, 73 with flag 74), at x 57
                    ' mm and y 430 + 42 * Dan. The caption is Dgv2(17, j + 10) for the j from 1 to
                    ' 8 whose Dgv2(17, j) equals the band number Dan + 1. If several j match, the
                    ' last one wins; if none match, column 73 is not written but the row is still
                    ' flagged. CInt throws on non-numeric text, and the Catch below reports it.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(74, r).Value, temp) = False Then
                            .Dgv3(69, r).Value = 2035.715F
                            .Dgv3(70, r).Value = (430 + (42 * Dan)) * EJy
                            For j = 1 To 8
                                If CInt(.Dgv2(17, j).Value) = Dan + 1 Then
                                    .Dgv3(73, r).Value = .Dgv2(17, j + 10).Value
                                End If
                            Next
                            .Dgv3(74, r).Value = 100
                            Exit For
                        End If
                    Next
                Next

                '記入-
                If CStr(.Dgv2(17, 43).Value) = "有" Then
                    ''　黒図記入部
                    '凡例
                    For r = 0 To .Dgv3.RowCount - 2
                        ' Outer frame, drawn only when Dgv2(17, 43) is 有. It is a rectangle from x
                        ' 30 mm to 1113 + Zuh + Hx mm, and from y -75 mm (2483.4429) to 420 + 42 *
                        ' (Hako + 1) mm. With 8 bands (Hako = 7) the bottom is at 756 mm, 19 mm
                        ' below the last band's 737 mm.
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1071.429F
                            .Dgv3(3, r).Value = 2483.4429F
                            .Dgv3(4, r).Value = (1113 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = 2483.4429F
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1071.429F
                            .Dgv3(3, r).Value = 2483.4429F
                            .Dgv3(4, r).Value = 1071.429F
                            .Dgv3(5, r).Value = (420 + (42 * (Hako + 1))) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 1071.429F
                            .Dgv3(3, r).Value = (420 + (42 * (Hako + 1))) * EJy
                            .Dgv3(4, r).Value = (1113 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = (420 + (42 * (Hako + 1))) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = (1113 + Zuh + Hx) * EJx
                            .Dgv3(3, r).Value = 2483.4429F
                            .Dgv3(4, r).Value = (1113 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = (420 + (42 * (Hako + 1))) * EJy
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next

                End If

            End With
        Catch ex As Exception
            ' Any exception stops the rest of the frame, and segments already appended stay in
            ' Dgv3. The message is era with the suffix M3, as in the other handlers here.
            MessageBox.Show(era & "M3")
        End Try

    End Sub

    ''' <summary>
    ''' Draws the level scale and legend when Dgv2(17, 42) is 有: three level labels, nine ticks, an
    ''' axis at x 130 mm, a baseline, two ratio labels and a small triangle. The label values depend
    ''' on V = Dgv1(18, 100), but their positions do not. The bottom label is 10 - 0.07 * V and the
    ''' top is 10 + 0.02 * V. JibanSen maps a level L to y = (L - 10) * -151 * (20 / V) + 179 mm, so
    ''' the bottom label's level lands at 390.4 mm and the top's at 118.6 mm, the ends of the axis.
    ''' </summary>
    Public Sub Syukusyaku() '記入
        Try
            With Form1
                ' This local Dan hides the module field, so this method leaves that field
                ' unchanged.
                Dim Dan As Integer

                ''　黒図記入部
                If CStr(.Dgv2(17, 42).Value) = "有" Then

                    Dim XX As String
                    Dim XXY As String
                    ' XX and XXY are strings: the arithmetic result is turned into text by the
                    ' assignment and read back with CSng. With V = 100, XX becomes 10000 - 7000 =
                    ' 3000, and 3000 / 1000 is formatted as 3.000. XXY becomes 12000, then 12.000.
                    XX = 10000 - CSng(.Dgv1(18, 100).Value) * (20 + 50)
                    XX = Format(CSng(XX) / 1000, "#0.##0")
                    '　　凡例
                    XXY = 10000 + CSng(.Dgv1(18, 100).Value) * 20
                    XXY = Format(CSng(XXY) / 1000, "#0.##0")

                    For r = 0 To .Dgv3.RowCount - 2
                        ' Bottom label near y 390 mm, in the text group 7, 8, 11 with flag 12.
                        ' When Dgv2(17, 26) is 1 and Dgv2(17, 28) holds a number, that correction
                        ' is added. For example, XX = 3.000 with +2 gives DL + 5.000, while -5
                        ' gives -2.000, printed after four spaces without the DL prefix.
                        If Single.TryParse(.Dgv3(12, r).Value, temp) = False Then
                            .Dgv3(7, r).Value = 1967.1435475158694 '記入開始点
                            .Dgv3(8, r).Value = -12916.551975097658 '記入開始点
                            If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                    .Dgv3(11, r).Value = "DL + " & XX
                                Else
                                    If CSng(.Dgv2(17, 28).Value) < 0 Then '寸法補正
                                        .Dgv3(11, r).Value = "    " & Format(CSng(XX) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    Else
                                        .Dgv3(11, r).Value = "DL + " & Format(CSng(XX) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    End If
                                End If
                            Else
                                .Dgv3(11, r).Value = "DL + " & XX
                            End If
                            .Dgv3(12, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Top label (XXY) near y 120 mm. It is corrected the same way but never gets a
                    ' prefix.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(12, r).Value, temp) = False Then
                            .Dgv3(7, r).Value = 2700.000947570801
                            .Dgv3(8, r).Value = -3966.2238401794434
                            If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                    .Dgv3(11, r).Value = XXY
                                Else
                                    .Dgv3(11, r).Value = Format(CSng(XXY) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                End If
                            Else
                                .Dgv3(11, r).Value = XXY
                            End If

                            .Dgv3(12, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Middle label at about 180 mm for level 10, which maps to 269 + Hy = 179 mm
                    ' at any scale. The correction is added to 10 here as well.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(12, r).Value, temp) = False Then
                            .Dgv3(7, r).Value = 2700.000947570801
                            .Dgv3(8, r).Value = -5966.885423278809
                            If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                    .Dgv3(11, r).Value = "10.000"
                                Else
                                    .Dgv3(11, r).Value = Format(10 + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                End If

                            Else
                                .Dgv3(11, r).Value = "10.000"
                            End If
                            .Dgv3(12, r).Value = 100
                            Exit For
                        End If
                    Next


                    'GL GH
                    '縦寸法
                    For Dan = 0 To 8
                        ' Nine ticks from x 120 to 130 mm, spaced 30.2 mm apart from y 118.6 mm
                        ' down to 360.2 mm. 30.2 is 151 * 0.2, the millimetres per level unit when
                        ' V = 100, so the ticks step by V / 100 level units.
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                                .Dgv3(2, r).Value = 4285.716F
                                .Dgv3(3, r).Value = (118.6 + 30.2 * Dan) * EJy
                                .Dgv3(4, r).Value = 4642.859F
                                .Dgv3(5, r).Value = (118.6 + 30.2 * Dan) * EJy
                                .Dgv3(6, r).Value = 100
                                Exit For
                            End If
                        Next
                    Next
                    '横寸法
                    For r = 0 To .Dgv3.RowCount - 2
                        ' Axis at x 130 mm from 118.6 mm to 390.4 mm, the levels of the top and
                        ' bottom labels.
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4642.859F
                            .Dgv3(3, r).Value = -3927.151005554199
                            .Dgv3(4, r).Value = 4642.859F
                            .Dgv3(5, r).Value = -12927.147998046874
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Baseline at y 390.4 mm from x 120 mm to the right edge. Zuh is 0 here unless
                    ' KihonSen has already set it.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 4285.716F
                            .Dgv3(3, r).Value = -12927.147998046874
                            .Dgv3(4, r).Value = (1095 + Zuh + Hx) * EJx
                            .Dgv3(5, r).Value = -12927.147998046874
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next
                    '75/L 記入 1
                    For r = 0 To .Dgv3.RowCount - 2
                        ' Horizontal ratio text. When Dgv2(17, 34) is not 1, the text of Dgv1(19,
                        ' 100) is used as entered.
                        If Single.TryParse(.Dgv3(12, r).Value, temp) = False Then
                            .Dgv3(7, r).Value = 2240.0007861328127 '記入開始点
                            .Dgv3(8, r).Value = -11708.60535888672 '記入開始点
                            If CStr(.Dgv2(17, 34).Value) = "1" Then  '寸法値
                                ' With Dgv2(17, 34) = "1", the printed ratio is Dgv1(19, 100) times
                                ' Dgv2(17, 31); for example, 500 and 2 give " 1/1000".
                                .Dgv3(11, r).Value = " 1/" & CSng(.Dgv1(19, 100).Value) * CSng(.Dgv2(17, 31).Value)
                            Else

                                .Dgv3(11, r).Value = " 1/" & CStr(.Dgv1(19, 100).Value) '記入
                            End If

                            .Dgv3(12, r).Value = 100
                            Exit For
                        End If
                    Next
                    '75/H 記入 1
                    For r = 0 To .Dgv3.RowCount - 2
                        ' Vertical ratio text, in the other text group (28, 29, 32 with flag 27).
                        ' It uses Dgv1(18, 100), the same V that drives the level labels, and is
                        ' multiplied by Dgv2(17, 31) under the same Dgv2(17, 34) switch.
                        If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                            .Dgv3(28, r).Value = 4009.6442643356327 '記入開始点
                            .Dgv3(29, r).Value = -11160.592296981811 '記入開始点
                            If CStr(.Dgv2(17, 34).Value) = "1" Then  '寸法値
                                .Dgv3(32, r).Value = " 1/" & CSng(.Dgv1(18, 100).Value) * CSng(.Dgv2(17, 31).Value)
                            Else
                                .Dgv3(32, r).Value = " 1/" & CStr(.Dgv1(18, 100).Value) '記入
                            End If

                            .Dgv3(27, r).Value = 100
                            Exit For
                        End If
                    Next

                    '色分別Ａ
                    For r = 0 To .Dgv3.RowCount - 2
                        ' These three segments form a right triangle. One leg is 30 mm horizontal
                        ' at y 340 mm, from x 70 to 100 mm. The other leg is 50 mm vertical at x
                        ' 100 mm, up to 290 mm. The third segment joins (70, 340) to (100, 290).
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 2500.001F
                            .Dgv3(3, r).Value = -11258.274F
                            .Dgv3(4, r).Value = 3571.43F
                            .Dgv3(5, r).Value = -11258.274F
                            .Dgv3(6, r).Value = 100

                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 3571.43F
                            .Dgv3(3, r).Value = -9602.6455F
                            .Dgv3(4, r).Value = 3571.43F
                            .Dgv3(5, r).Value = -11258.274F
                            .Dgv3(6, r).Value = 100

                            Exit For
                        End If
                    Next
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                            .Dgv3(2, r).Value = 2500.001F
                            .Dgv3(3, r).Value = -11258.274F
                            .Dgv3(4, r).Value = 3571.43F
                            .Dgv3(5, r).Value = -9602.6455F
                            .Dgv3(6, r).Value = 100
                            Exit For
                        End If
                    Next

                End If

            End With

        Catch ex As Exception
            ' As in KihonSen, a failure leaves any labels and lines already written in Dgv3.
            MessageBox.Show(era & "M3")
        End Try

    End Sub


    ''' <summary>
    ''' Draws the first station, row 0 of Eda(no). Setting rr = 1 makes the '1' routines read row rr
    ''' - 1 = 0 and look at row 1 for the first segment's length. Mk is not reset here because none
    ''' of the first-station placers read it.
    ''' </summary>
    Public Sub Zumensakusei() '図面作成の基本
        rr = 1
        Try
            ZumensakuseiNo1()

        Catch ex As Exception
            MessageBox.Show(era & "M3")
        End Try

    End Sub

    ''' <summary>
    ''' Draws every later station in order. Each pass adds Eda(no)(12, rr) to Mk before calling
    ''' ZumensakuseiNo2, so Mk is the distance from the first station to station rr. For example,
    ''' column 12 values 20 and 15 give Mk = 20 for row 1 and 35 for row 2.
    ''' </summary>
    Public Sub Zumensakusei2() '図面作成の基本


        Try
            With Form1
                r = 0  '行
                ' rr and Mk restart so a second run rebuilds the distances from the first segment
                ' instead of adding to the previous total.
                rr = 1 'scaleの数
                Mk = 0


                ' The loop ends at the first row whose column 13 is not numeric, so a blank there
                ' also hides every row after it. ZumensakuseiNo2 catches its own exceptions, so a
                ' failing row is reported and the loop moves on.
                While Single.TryParse(Eda(no)(13, rr).Value, temp)
                    Mk = Mk + CSng(Eda(no)(12, rr).Value)

                    ZumensakuseiNo2()
                    rr = rr + 1 'scaleの数
                End While

            End With

        Catch ex As Exception
            MessageBox.Show(era & "M3")
        End Try

    End Sub

    ''' <summary>
    ''' Runs the first station's steps in a fixed order. No1Furihandan30 comes first because it sets
    ''' SPS, which Nanb1 to S_kantei1 then read. The five station texts follow, then the band
    ''' values, whose x layout is chosen through Xiti from whether row 0 has a column 6 value and
    ''' from the first segment's length compared with YokoBai.
    ''' </summary>
    Public Sub ZumensakuseiNo1()
        Try
            No1Furihandan30() '振り番号

            Nanb1()   '　何番
            Inb1()    '　入番
            RL1()     '　通芯のRL
            Kantei1()     '　寸法値
            S_kantei1() '　寸法値

            With Form1
                ' Row 0 has a column 6 value, the same value S_kantei1 prints.
                If Single.TryParse(Eda(no)(6, rr - 1).Value, temp) Then
                    ' Each band placer reads Xiti when it runs, so Xiti is set again before every
                    ' call. For a short first segment, Hosi puts '*' at Xiti 114, which is (114 +
                    ' 20) * 1.09 = 146.06 mm, and the values go to Xiti 106, which is 137.34 mm.
                    If CSng(Eda(no)(12, rr).Value) <= 0.5 * YokoBai Then
                        Xiti = 114   'DL
                        Hosi()
                        Xiti = 74 + 32   'RG
                        Dokaburi()
                        Xiti = 74 + 32   'RG
                        Kandaka()
                        Xiti = 74 + 32   'RG
                        Jiban()
                        Xiti = 74 + 32   'RG
                        Tuikakyori()
                        Xiti = 74 + 32   'RG
                        Kukankyori()
                        Xiti = 74 + 32   'RG
                        Sokuten()
                    ElseIf CSng(Eda(no)(12, rr).Value) <= 0.7 * YokoBai Then  '図芯
                        If Single.TryParse(Eda(no)(6, rr).Value, temp) Then
                            Xiti = 114   'DL
                            Hosi()
                            Xiti = 74 + 32   'RG
                            Dokaburi()
                            Xiti = 74 + 32   'RG
                            Kandaka()
                            Xiti = 74 + 75 / 2   'RG

                            Jiban()
                            Xiti = 74 + 75 / 2     'rg
                            Tuikakyori()
                            Xiti = 74 + 75 / 2     'rg
                            Kukankyori()
                            Xiti = 74 + 75 / 2     'rg
                            Sokuten()
                        Else
                            ' Paired layout: the column 10 and 8 values go at Xiti 117 (137 * 1.09
                            ' = 149.33 mm) and the column 9 and 7 values at 106 (137.34 mm). The
                            ' two sets are about 12 mm apart on the same band rows.
                            Xiti = 74 + 86 / 2    '+
                            S_Dokaburi()
                            Xiti = 74 + 86 / 2    '+
                            S_Kandaka()
                            Xiti = 74 + 32     'rg
                            Dokaburi()
                            Xiti = 74 + 32     'rg
                            Kandaka()
                            Xiti = 74 + 75 / 2    '+
                            Jiban()
                            Xiti = 74 + 75 / 2  'rg
                            Tuikakyori()
                            Xiti = 74 + 75 / 2  'rg
                            Kukankyori()
                            Xiti = 74 + 75 / 2  'rg
                            Sokuten()
                        End If
                    Else
                        ' Over 0.7 * YokoBai the paired layout is used, whatever row 1 holds.
                        Xiti = 74 + 86 / 2
                        S_Dokaburi()
                        Xiti = 74 + 86 / 2
                        S_Kandaka()
                        Xiti = 74 + 32    'rg
                        Dokaburi()
                        Xiti = 74 + 32    'rg
                        Kandaka()
                        Xiti = 74 + 75 / 2
                        Jiban()
                        Xiti = 74 + 75 / 2  'rg
                        Tuikakyori()
                        Xiti = 74 + 75 / 2  'rg
                        Kukankyori()
                        Xiti = 74 + 75 / 2  'rg
                        Sokuten()
                    End If

                Else
                    ' Without a column 6 value only the plain values are written. They go at Xiti
                    ' 104 (135.16 mm) when the segment is under 0.55 * YokoBai, and at 111.5
                    ' (143.335 mm) otherwise.
                    If CSng(Eda(no)(12, rr).Value) < 0.55 * YokoBai Then
                        Xiti = 74 + 30    'rg
                        Dokaburi()
                        Xiti = 74 + 30    'rg
                        Kandaka()
                        Xiti = 74 + 30    'rg
                        Jiban()
                        Xiti = 74 + 30    'rg
                        Tuikakyori()
                        Xiti = 74 + 30    'rg
                        Kukankyori()
                        Xiti = 74 + 30    'rg
                        Sokuten()
                    Else
                        Xiti = 74 + 75 / 2
                        Dokaburi()
                        Xiti = 74 + 75 / 2
                        Kandaka()
                        Xiti = 74 + 75 / 2
                        Jiban()
                        Xiti = 74 + 75 / 2
                        Tuikakyori()
                        Xiti = 74 + 75 / 2
                        Kukankyori()
                        Xiti = 74 + 75 / 2
                        Sokuten()
                    End If
                End If
            End With
        Catch ex As Exception
            ' A CSng or CInt on non-numeric text in any step ends the station here, and rows
            ' written by earlier steps remain.
            MessageBox.Show(era & "M3")
        End Try
    End Sub

    ''' <summary>
    ''' Draws station rr: the leader, the five station texts, the station line and band links
    ''' (Seizu), and the band values. It then draws the segment from station rr - 1: the span
    ''' labels, ground line, ground mark and grade lines. Positions add Mk * YokoSyuku * 28 mm, so
    ''' Mk must already include Eda(no)(12, rr).
    ''' </summary>
    Public Sub ZumensakuseiNo2()
        Try
            Furihandan30() '振り番号

            Nanb2()   '　何番
            Inb2()    '　入番
            RL2()     '　通芯のRL
            Kantei2()     '　寸法値
            S_kantei2() '　寸法値
            Seizu() '　正図

            With Form1
                ' Layout for a station with a column 6 value. The last station (no numeric length
                ' in row rr + 1) and a following segment over 0.7 * YokoBai both use the paired
                ' layout. A following segment up to 0.7 * YokoBai uses the paired layout only when
                ' row rr + 1 has no column 8 value; otherwise it writes '*' with all values at
                ' Xiti 106, which is exactly the station line.
                If Single.TryParse(Eda(no)(6, rr).Value, temp) Then
                    If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                        ' Paired layout: Xiti 117 puts the column 10 and 8 values 11 mm right of
                        ' the station line, Xiti 106 puts the column 9 and 7 values on it, and
                        ' 111.5 puts the rest 5.5 mm right.
                        Xiti = 74 + 86 / 2
                        S_Dokaburi2()
                        Xiti = 74 + 86 / 2
                        S_Kandaka2()
                        Xiti = 74 + 32    'rg
                        Dokaburi2()
                        Xiti = 74 + 32    'rg
                        Kandaka2()
                        Xiti = 74 + 75 / 2
                        Jiban2()
                        Xiti = 74 + 75 / 2  'rg
                        Tuikakyori2()
                        Xiti = 74 + 75 / 2  'rg
                        Kukankyori2()
                        Xiti = 74 + 75 / 2  'rg
                        Sokuten2()
                    ElseIf CSng(Eda(no)(12, rr + 1).Value) <= 0.7 * YokoBai Then
                        If Single.TryParse(Eda(no)(8, rr + 1).Value, temp) = False Then
                            Xiti = 74 + 86 / 2
                            S_Dokaburi2()
                            Xiti = 74 + 86 / 2
                            S_Kandaka2()
                            Xiti = 74 + 32    'rg
                            Dokaburi2()
                            Xiti = 74 + 32    'rg
                            Kandaka2()
                            Xiti = 74 + 75 / 2
                            Jiban2()
                            Xiti = 74 + 75 / 2  'rg
                            Tuikakyori2()
                            Xiti = 74 + 75 / 2  'rg
                            Kukankyori2()
                            Xiti = 74 + 75 / 2  'rg
                            Sokuten2()
                        Else
                            ' Hosi2 at Xiti 114 puts '*' 8 mm right of the station line.
                            Xiti = 114   'DL
                            Hosi2()
                            Xiti = 74 + 32   'RG
                            Dokaburi2()
                            Xiti = 74 + 32   'RG
                            Kandaka2()
                            Xiti = 74 + 32   'RG
                            Jiban2()
                            Xiti = 74 + 32   'RG
                            Tuikakyori2()
                            Xiti = 74 + 32   'RG
                            Kukankyori2()
                            Xiti = 74 + 32   'RG
                            Sokuten2()
                        End If
                    Else
                        Xiti = 74 + 86 / 2
                        S_Dokaburi2()
                        Xiti = 74 + 86 / 2
                        S_Kandaka2()
                        Xiti = 74 + 32     'rg
                        Dokaburi2()
                        Xiti = 74 + 32     'rg
                        Kandaka2()
                        Xiti = 74 + 75 / 2    '+
                        Jiban2()
                        Xiti = 74 + 75 / 2  'rg
                        Tuikakyori2()
                        Xiti = 74 + 75 / 2  'rg
                        Kukankyori2()
                        Xiti = 74 + 75 / 2  'rg
                        Sokuten2()
                    End If

                Else
                    ' Without a column 6 value every item sits 5.5 mm right of the station line.
                    Xiti = 74 + 75 / 2 'rg
                    Dokaburi2()
                    Xiti = 74 + 75 / 2 'rg
                    Kandaka2()
                    Xiti = 74 + 75 / 2 'rg
                    Jiban2()
                    Xiti = 74 + 75 / 2 'rg
                    Tuikakyori2()
                    Xiti = 74 + 75 / 2 'rg
                    Kukankyori2()
                    Xiti = 74 + 75 / 2 'rg
                    Sokuten2()
                End If


                ' The segment length in Eda(no)(12, rr) picks the label style. Under 1.2 *
                ' YokoBai, the hole text and grade go 9 mm plus 120 drawing units right of the
                ' previous station (KansyuAB, KoubaiAF). Otherwise KansyuG and KoubaiS move them
                ' toward the middle of the segment.
                If CSng(Eda(no)(12, rr).Value) < 1.2 * YokoBai Then
                    KansyuAB()
                    KoubaiAF()
                Else
                    KansyuG()
                    KoubaiS()

                End If

                ' JibanSen must come first because it sets TateSyuku from Dgv1(18, 100), and
                ' JibanSensirusi and KoubaiSenBB read it.
                JibanSen()
                JibanSensirusi()
                KoubaiSenBB()

            End With
        Catch ex As Exception
            MessageBox.Show(era & "M3")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the station name Eda(no)(0, rr - 1) in the band whose number is Dgv2(17, 8). A band
    ''' number outside 1 to 8, or an empty name, writes nothing.
    ''' </summary>
    Public Sub Sokuten() '測点記入
        With Form1
            ''　黒図記入部
            If CStr(Eda(no)(0, rr - 1).Value) <> "" Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 8).Value) = i Then
                        '測点
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                                ' For the first station x = (Xiti + Hx) * 1.09 * EJx, with no Mk
                                ' term. The y for band i is 419 * 1.05 + 42 * (i - 1) mm, so band
                                ' 3 gives 523.95 mm.
                                .Dgv3(28, r).Value = (Xiti + Hx) * 1.09 * EJx  'rg　各縮尺図の間隔の幅を計算する。間隔の幅は35.714298248291016
                                .Dgv3(29, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(32, r).Value = Eda(no)(0, rr - 1).Value
                                .Dgv3(27, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If


        End With
    End Sub

    ''' <summary>
    ''' Same text for station rr, at x = Mk * YokoSyuku * 28 + Xiti + YokoX + Hx mm, which is the
    ''' station line plus Xiti - 106.
    ''' </summary>
    Public Sub Sokuten2() '測点記入
        With Form1
            ''　黒図記入部
            If CStr(Eda(no)(0, rr).Value) <> "" Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 8).Value) = i Then
                        '測点
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                                .Dgv3(28, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(29, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(32, r).Value = Eda(no)(0, rr).Value
                                .Dgv3(27, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Column 9 of row rr - 1, formatted with three decimals ('#0.##0' shows 1.5 as 1.500), in band
    ''' Dgv2(17, 4) on the 419 row. It shares columns 45, 46, 49 and flag 50 with Kandaka and the S_
    ''' variants, and each call takes the first free row of that group.
    ''' </summary>
    Public Sub Dokaburi() '土かぶり
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(9, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 4).Value) = i Then
                        '　　記入部01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(46, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(49, r).Value = Format(CSng(Eda(no)(9, rr - 1).Value), "#0.##0")
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Station rr version of Dokaburi; x follows the same rule as Sokuten2.
    ''' </summary>
    Public Sub Dokaburi2() '土かぶり
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(9, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 4).Value) = i Then
                        '　　記入部01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(46, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(49, r).Value = Format(CSng(Eda(no)(9, rr).Value), "#0.##0")
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub


    ''' <summary>
    ''' Column 10 counterpart of Dokaburi, on the same band and row. Only the Xiti set by the caller
    ''' keeps the two values apart.
    ''' </summary>
    Public Sub S_Dokaburi() '土かぶり
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(10, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 4).Value) = i Then
                        '　　記入部01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(46, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(49, r).Value = Format(CSng(Eda(no)(10, rr - 1).Value), "#0.##0")
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Station rr version of S_Dokaburi.
    ''' </summary>
    Public Sub S_Dokaburi2() '土かぶり
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(10, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 4).Value) = i Then
                        '　　記入部01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(46, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(49, r).Value = Format(CSng(Eda(no)(10, rr).Value), "#0.##0")
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub
    ''' <summary>
    ''' Column 7 of row rr - 1 in band Dgv2(17, 5), on the 421 row: 442.05 mm for band 1, 2.1 mm
    ''' below the 419 row. When Dgv2(17, 26) is 1 and Dgv2(17, 28) is numeric, the correction is
    ''' added, so 10.25 with -0.5 prints 9.750; otherwise the value is printed unchanged.
    ''' </summary>
    Public Sub Kandaka() '幅
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(7, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 5).Value) = i Then
                        '　　記入　01
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(46, r).Value = (421 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr - 1).Value), "##0.##0")
                                    Else
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr - 1).Value) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    End If
                                Else
                                    .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr - 1).Value), "##0.##0")
                                End If
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Station rr version of Kandaka, with the same correction rule.
    ''' </summary>
    Public Sub Kandaka2() '幅
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(7, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 5).Value) = i Then
                        '　　記入　01
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(46, r).Value = (421 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr).Value), "##0.##0")
                                    Else
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr).Value) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    End If
                                Else
                                    .Dgv3(49, r).Value = Format(CSng(Eda(no)(7, rr).Value), "##0.##0")
                                End If
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Column 8 counterpart of Kandaka, with the same band, row and correction rule.
    ''' </summary>
    Public Sub S_Kandaka() '幅
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(8, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 5).Value) = i Then
                        '　　記入　01
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(46, r).Value = (421 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr - 1).Value), "##0.##0")
                                    Else
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr - 1).Value) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    End If
                                Else
                                    .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr - 1).Value), "##0.##0")
                                End If
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub
    ''' <summary>
    ''' Station rr version of S_Kandaka.
    ''' </summary>
    Public Sub S_Kandaka2() '幅
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(8, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 5).Value) = i Then
                        '　　記入　01
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(50, r).Value, temp) = False Then
                                .Dgv3(45, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(46, r).Value = (421 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 26).Value) = "1" Then '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr).Value), "##0.##0")
                                    Else
                                        .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr).Value) + CSng(.Dgv2(17, 28).Value), "##0.##0")
                                    End If
                                Else
                                    .Dgv3(49, r).Value = Format(CSng(Eda(no)(8, rr).Value), "##0.##0")
                                End If
                                .Dgv3(50, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Column 11 of row rr - 1 in band Dgv2(17, 3), formatted '##0.#0', so 10.5 prints as 10.50.
    ''' The correction Dgv2(17, 28) applies here under the separate switch Dgv2(17, 27).
    ''' </summary>
    Public Sub Jiban() ' 地盤
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(11, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 3).Value) = i Then
                        '　　記入01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 27).Value) = "1" Then  '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr - 1).Value), "##0.#0")
                                    Else
                                        .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr - 1).Value) + CSng(.Dgv2(17, 28).Value), "##0.#0")
                                    End If
                                Else
                                    .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr - 1).Value), "##0.#0")
                                End If

                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Station rr version of Jiban.
    ''' </summary>
    Public Sub Jiban2() ' 地盤
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(11, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 3).Value) = i Then
                        '　　記入01　RG
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 27).Value) = "1" Then  '寸法値
                                    If Single.TryParse(.Dgv2(17, 28).Value, temp) = False Then
                                        .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr).Value), "##0.#0")
                                    Else
                                        .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr).Value) + CSng(.Dgv2(17, 28).Value), "##0.#0")
                                    End If
                                Else
                                    .Dgv3(43, r).Value = Format(CSng(Eda(no)(11, rr).Value), "##0.#0")
                                End If

                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Column 13 of row rr - 1 in band Dgv2(17, 6). It shares columns 39, 40, 43 and flag 44 with
    ''' Jiban and Kukankyori.
    ''' </summary>
    Public Sub Tuikakyori() '追加距離
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(13, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 6).Value) = i Then
                        '　　記入　07
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(43, r).Value = Format(CSng(Eda(no)(13, rr - 1).Value), "##0.#0")
                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Station rr version of Tuikakyori.
    ''' </summary>
    Public Sub Tuikakyori2() '追加距離
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(13, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 6).Value) = i Then
                        '　　記入　07
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(43, r).Value = Format(CSng(Eda(no)(13, rr).Value), "##0.#0")
                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Column 12 of row rr - 1 in band Dgv2(17, 7), printed only when that cell is numeric.
    ''' </summary>
    Public Sub Kukankyori() '区間距離
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(12, rr - 1).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 7).Value) = i Then
                        '　　記入07
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Xiti + Hx) * 1.09 * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(43, r).Value = Format(CSng(Eda(no)(12, rr - 1).Value), "##0.#0")
                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub
    ''' <summary>
    ''' Prints Eda(no)(12, rr), the length of the segment ending at station rr and the amount
    ''' Zumensakusei2 just added to Mk, at the station's own x.
    ''' </summary>
    Public Sub Kukankyori2() '区間距離
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(12, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 7).Value) = i Then
                        '　　記入07
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(44, r).Value, temp) = False Then
                                .Dgv3(39, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                                .Dgv3(40, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(43, r).Value = Format(CSng(Eda(no)(12, rr).Value), "##0.#0")
                                .Dgv3(44, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Grade value from Eda(no)(14, rr) in band Dgv2(17, 1), on the 414 row (434.7 mm for band 1).
    ''' Its x is 9 mm right of the previous station line, (Mk - length) * YokoSyuku * 28 + 140, plus
    ''' 120 drawing units added after scaling (about 3.36 mm). Dgv2(17, 29) = 2 prints ten times the
    ''' value, so 0.25 prints 2.5; any other setting prints it with one decimal.
    ''' </summary>
    Public Sub KoubaiAF() 'A-F部分　追加=0・区間＞0  
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(14, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 1).Value) = i Then
                        '　　記入　11
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(38, r).Value, temp) = False Then
                                .Dgv3(33, r).Value = 120 + ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + YokoXX + Hx) * EJx
                                .Dgv3(34, r).Value = (414 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 29).Value) = "1" Then  '寸法値

                                    .Dgv3(37, r).Value = Format(CSng(Eda(no)(14, rr).Value), "##0.0")
                                ElseIf CStr(.Dgv2(17, 29).Value) = "2" Then
                                    .Dgv3(37, r).Value = Format(CSng(Eda(no)(14, rr).Value) * 10, "##0.0")
                                Else
                                    .Dgv3(37, r).Value = Format(CSng(Eda(no)(14, rr).Value), "##0.0")
                                End If
                                .Dgv3(38, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Grade label for long segments, in its own group (19, 20, 23 with flag 24) on the 410 row.
    ''' With length d = 5 and YokoSyuku = 1, (5 - 0.9) / 2 * 28 = 57.4 mm, and subtracting 10 then
    ''' adding 9 puts the text 56.4 mm right of the previous station line, plus 120 drawing units.
    ''' </summary>
    Public Sub KoubaiS() 'A-F部分　追加=0・区間＞0  
        With Form1
            ''　黒図記入部
            If Single.TryParse(Eda(no)(14, rr).Value, temp) Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 1).Value) = i Then
                        '　　記入　11
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(24, r).Value, temp) = False Then
                                .Dgv3(19, r).Value = 120 + ((Mk - CSng(Eda(no)(12, rr).Value) + (CSng(Eda(no)(12, rr).Value) - 0.9) / 2) * YokoSyuku * 28 - 10 + YokoXX + Hx) * EJx
                                .Dgv3(20, r).Value = (410 * TextRowScale + (42 * (i - 1))) * EJy
                                If CStr(.Dgv2(17, 29).Value) = "1" Then  '寸法値

                                    .Dgv3(23, r).Value = Format(CSng(Eda(no)(14, rr).Value), "##0.0")
                                ElseIf CStr(.Dgv2(17, 29).Value) = "2" Then
                                    .Dgv3(23, r).Value = Format(CSng(Eda(no)(14, rr).Value) * 10, "##0.0")
                                Else
                                    .Dgv3(23, r).Value = Format(CSng(Eda(no)(14, rr).Value), "##0.0")
                                End If
                                .Dgv3(24, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Writes columns 15 and 16 of row rr joined together, in band Dgv2(17, 2), and only when
    ''' column 16 is not empty. Its x matches KoubaiAF, its y is the 419 row, and it uses the 27–32
    ''' text group.
    ''' </summary>
    Public Sub KansyuAB()    'A-B部分　孔あり  
        With Form1
            ''　黒図記入部
            If CStr(Eda(no)(16, rr).Value) <> "" Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 2).Value) = i Then
                        '　　記入　
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                                .Dgv3(28, r).Value = 120 + ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + YokoXX + Hx) * EJx
                                .Dgv3(29, r).Value = (419 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(32, r).Value = CStr(Eda(no)(15, rr).Value) & CStr(Eda(no)(16, rr).Value)
                                .Dgv3(27, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Long-segment version of KansyuAB, in the 7, 8, 11 group on the 410 row. Its x uses (d - 1.2)
    ''' / 2 instead of KoubaiS's (d - 0.9) / 2, so with YokoSyuku = 1 it sits 0.15 * 28 = 4.2 mm
    ''' left of the grade text.
    ''' </summary>
    Public Sub KansyuG()    'G部分　孔あり 
        With Form1
            ''　黒図記入部
            If CStr(Eda(no)(16, rr).Value) <> "" Then
                For i = 1 To 8
                    If CInt(.Dgv2(17, 2).Value) = i Then
                        '　　記入　11
                        For r = 0 To .Dgv3.RowCount - 2
                            If Single.TryParse(.Dgv3(12, r).Value, temp) = False Then
                                .Dgv3(7, r).Value = 120 + ((Mk - CSng(Eda(no)(12, rr).Value) + (CSng(Eda(no)(12, rr).Value) - 1.2) / 2) * YokoSyuku * 28 - 10 + YokoXX + Hx) * EJx
                                .Dgv3(8, r).Value = (410 * TextRowScale + (42 * (i - 1))) * EJy
                                .Dgv3(11, r).Value = CStr(Eda(no)(15, rr).Value) & CStr(Eda(no)(16, rr).Value)

                                .Dgv3(12, r).Value = 100
                                Exit For
                            End If
                        Next
                    End If
                Next

            End If

        End With
    End Sub

    ''' <summary>
    ''' Writes '*' in band Dgv2(17, 4), the Dokaburi band, on the 422 row, 3.15 mm below the value
    ''' row. It checks no data; the callers decide when it appears.
    ''' </summary>
    Public Sub Hosi() '星取作図
        With Form1
            ''　黒図記入部

            For i = 1 To 8
                If CInt(.Dgv2(17, 4).Value) = i Then
                    '　　記入部01　RG
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                            .Dgv3(28, r).Value = (Xiti + Hx) * 1.09 * EJx
                            .Dgv3(29, r).Value = (422 * TextRowScale + (42 * (i - 1))) * EJy
                            .Dgv3(32, r).Value = "*"
                            .Dgv3(27, r).Value = 100
                            Exit For
                        End If
                    Next
                End If
            Next

        End With

    End Sub
    ''' <summary>
    ''' Station rr version of Hosi.
    ''' </summary>
    Public Sub Hosi2() '星取作図
        With Form1
            ''　黒図記入部

            For i = 1 To 8
                If CInt(.Dgv2(17, 4).Value) = i Then
                    '　　記入部01　RG
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(27, r).Value, temp) = False Then
                            .Dgv3(28, r).Value = (Mk * YokoSyuku * 28 + Xiti + YokoX + Hx) * EJx
                            .Dgv3(29, r).Value = (422 * TextRowScale + (42 * (i - 1))) * EJy
                            .Dgv3(32, r).Value = "*"
                            .Dgv3(27, r).Value = 100
                            Exit For
                        End If
                    Next
                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' The station texts use the 13–18 group, with fixed values 10 and 5.86 in columns 15 and 16
    ''' and a fixed y. Nanb1 writes column 0 of row rr - 1 at x 140 - SPS mm and y 82 mm, at the
    ''' foot of the leader drawn by Yokofuri30.
    ''' </summary>
    Public Sub Nanb1() '何番
        With Form1
            ''　黒図記入部

            If CStr(Eda(no)(0, rr - 1).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (117 - SPS + 3 + Hx) * EJx
                        .Dgv3(14, r).Value = -2715.231F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(0, rr - 1).Value
                        .Dgv3(18, r).Value = 100
                        Exit For

                    End If
                Next

            End If
        End With

    End Sub

    ''' <summary>
    ''' The '2' station texts add Mk * YokoSyuku * 28 to the x of their '1' versions: 120 - 3 - SPS
    ''' + 3 + Hx = 140 - SPS, which matches Nanb1's 117 + 3 + Hx.
    ''' </summary>
    Public Sub Nanb2() '何番
        With Form1
            ''　黒図記入部

            If CStr(Eda(no)(0, rr).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (Mk * YokoSyuku * 28 + 120 - 3 - SPS + 3 + Hx) * EJx
                        .Dgv3(14, r).Value = -2715.231F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(0, rr).Value
                        .Dgv3(18, r).Value = 100
                        Exit For

                    End If
                Next

            End If
        End With

    End Sub

    ''' <summary>
    ''' Column 1 text at x 172 - SPS mm and y 62 mm, 32 mm along the leader.
    ''' </summary>
    Public Sub Inb1() '入番
        With Form1
            If CStr(Eda(no)(1, rr - 1).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (147 - SPS + 5 + Hx) * EJx
                        .Dgv3(14, r).Value = -2052.9795F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(1, rr - 1).Value
                        .Dgv3(18, r).Value = 100
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' 120 + 27 + 5 + Hx = 172, the same x as Inb1 plus the station offset.
    ''' </summary>
    Public Sub Inb2() '入番
        With Form1
            If CStr(Eda(no)(1, rr).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (Mk * YokoSyuku * 28 + 120 + 27 - SPS + 5 + Hx) * EJx
                        .Dgv3(14, r).Value = -2052.9795F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(1, rr).Value
                        .Dgv3(18, r).Value = 100
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Column 4 text at x 273 - SPS mm and y -2 mm (66.22514 is -2 * EJy).
    ''' </summary>
    Public Sub RL1() 'RL
        With Form1
            If CStr(Eda(no)(4, rr - 1).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (239 - SPS + 14 + Hx) * EJx
                        .Dgv3(14, r).Value = 66.22514F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(4, rr - 1).Value
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same x as RL1 (120 + 119 + 14 + Hx = 273) plus the station offset.
    ''' </summary>
    Public Sub RL2() 'RL
        With Form1
            If CStr(Eda(no)(4, rr).Value) <> "" Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (Mk * YokoSyuku * 28 + 120 + 119 - SPS + 14 + Hx) * EJx
                        .Dgv3(14, r).Value = 66.22514F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86
                        .Dgv3(17, r).Value = Eda(no)(4, rr).Value
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Column 5 of row rr - 1 at x 293 - SPS mm, y -14 mm. The first of Dgv2(17, 37), (17, 38) and
    ''' (17, 39) that equals 1 picks the unit: for 250 it prints 2.500, 250.0 or 2500. If none
    ''' equals 1, the cell is printed as entered. '####' prints 0 as an empty string, and CSng
    ''' throws when a switch cell holds non-numeric text.
    ''' </summary>
    Public Sub Kantei1() '寸法値
        With Form1
            If Single.TryParse(Eda(no)(5, rr - 1).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (265 - SPS + 8 + Hx) * EJx
                        .Dgv3(14, r).Value = 463.576F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86

                        If CSng(.Dgv2(17, 37).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr - 1).Value) / 100, "##0.##0")
                        ElseIf CSng(.Dgv2(17, 38).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr - 1).Value), "##0.0")
                        ElseIf CSng(.Dgv2(17, 39).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr - 1).Value) * 10, "####")
                        Else
                            .Dgv3(17, r).Value = Eda(no)(5, rr - 1).Value
                        End If
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next

            End If
        End With
    End Sub

    ''' <summary>
    ''' Station rr version of Kantei1, at 120 + 145 + 8 + Hx = 293 plus the station offset.
    ''' </summary>
    Public Sub Kantei2() '寸法値
        With Form1
            If Single.TryParse(Eda(no)(5, rr).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (Mk * YokoSyuku * 28 + 120 + 145 - SPS + 8 + Hx) * EJx
                        .Dgv3(14, r).Value = 463.576F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86

                        If CSng(.Dgv2(17, 37).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr).Value) / 100, "##0.##0")
                        ElseIf CSng(.Dgv2(17, 38).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr).Value), "##0.0")
                        ElseIf CSng(.Dgv2(17, 39).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(5, rr).Value) * 10, "####")
                        Else
                            .Dgv3(17, r).Value = Eda(no)(5, rr).Value
                        End If
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next

            End If
        End With
    End Sub
    ''' <summary>
    ''' Column 6 with the same unit switch, at x 329 - SPS mm and y -36 mm, the top of the station
    ''' text column.
    ''' </summary>
    Public Sub S_kantei1() '寸法値
        With Form1
            If Single.TryParse(Eda(no)(6, rr - 1).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (295 - SPS + 14 + Hx) * EJx
                        .Dgv3(14, r).Value = 1192.0526F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86

                        If CSng(.Dgv2(17, 37).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr - 1).Value) / 100, "##0.##0")
                        ElseIf CSng(.Dgv2(17, 38).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr - 1).Value), "##0.0")
                        ElseIf CSng(.Dgv2(17, 39).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr - 1).Value) * 10, "####")
                        Else
                            .Dgv3(17, r).Value = Eda(no)(6, rr - 1).Value
                        End If
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next

            End If
        End With
    End Sub

    ''' <summary>
    ''' Station rr version of S_kantei1, at 120 + 175 + 14 + Hx = 329 plus the station offset.
    ''' </summary>
    Public Sub S_kantei2() '寸法値
        With Form1
            If Single.TryParse(Eda(no)(6, rr).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(18, r).Value, temp) = False Then
                        '　　記入部02　RG
                        .Dgv3(13, r).Value = (Mk * YokoSyuku * 28 + 120 + 175 - SPS + 14 + Hx) * EJx
                        .Dgv3(14, r).Value = 1192.0526F
                        .Dgv3(15, r).Value = 10
                        .Dgv3(16, r).Value = 5.86

                        If CSng(.Dgv2(17, 37).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr).Value) / 100, "##0.##0")
                        ElseIf CSng(.Dgv2(17, 38).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr).Value), "##0.0")
                        ElseIf CSng(.Dgv2(17, 39).Value) = 1 Then
                            .Dgv3(17, r).Value = Format(CSng(Eda(no)(6, rr).Value) * 10, "####")
                        Else
                            .Dgv3(17, r).Value = Eda(no)(6, rr).Value
                        End If
                        .Dgv3(18, r).Value = 100

                        Exit For
                    End If
                Next

            End If
        End With
    End Sub


    ''' <summary>
    ''' Sets TateSyuku = 20 / V for this step and the later ones, then draws the ground line from
    ''' station rr - 1 to station rr. A level L maps to y = (L - 10) * -151 * TateSyuku + 269 + Hy
    ''' mm, so with V = 100 level 10 is at 179 mm and level 11 at 148.8 mm. V = 0 makes TateSyuku
    ''' infinite, since Single division does not throw.
    ''' </summary>
    Public Sub JibanSen() '地盤線位置
        With Form1
            TateSyuku = 20 / CSng(.Dgv1(18, 100).Value)
            ' Only row rr's level is checked. A non-numeric level in row rr - 1 makes CSng throw,
            ' and the exception is caught in ZumensakuseiNo2.
            If Single.TryParse(Eda(no)(11, rr).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(63, r).Value, temp) = False Then
                        ' The x runs from the previous station (Mk minus this segment's length) to
                        ' this station.
                        .Dgv3(59, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(61, r).Value = ((Mk) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(63, r).Value = 100
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws a three-stroke mark at the middle of the ground segment. Each stroke runs from a point
    ''' on the ground line to a point 4.5 mm left and 4.5 mm further in y. The middle stroke sits at
    ''' the segment midpoint, and the two side strokes at ±2.8 mm follow the slope by a share of the
    ''' height difference controlled by Ratio.
    ''' </summary>
    Public Sub JibanSensirusi() '地盤線しるし
        Dim jibanhaba As Single
        Dim startGroundY As Single
        Dim endGroundY As Single
        Dim startOffset As Single
        Dim endOffset As Single
        ' Ratio starts at 0.05 and gains 5 per unit of d * YokoSyuku, so inside the If it is above
        ' 5.05 and never zero.
        Dim Ratio As Single = 0.05
        With Form1
            ' Segments with d * YokoSyuku of 1 or less get no mark. TateSyuku is the value
            ' JibanSen just set.
            If CSng(Eda(no)(12, rr).Value) * YokoSyuku > 1 Then

                Ratio = Ratio + CSng(Eda(no)(12, rr).Value) * YokoSyuku * 5.0

                ' jibanhaba scales the level change per unit of scaled length. Levels 10.5 to 10.0
                ' over d * YokoSyuku = 2 with V = 100 give 0.5 / 2 * 50 / 100 * 120 = 15, inside
                ' ±30, so the mark is drawn. A drop of 1.5 gives 45, and no mark is drawn.
                jibanhaba = (CSng(Eda(no)(11, rr - 1).Value) - CSng(Eda(no)(11, rr).Value)) / (CSng(Eda(no)(12, rr).Value) * YokoSyuku) * 50 / CSng(.Dgv1(18, 100).Value) * 120
                If jibanhaba < 30 And jibanhaba > -30 Then
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(63, r).Value, temp) = False Then
                            ' Middle stroke: x at the segment midpoint, y at the midpoint between
                            ' the two ground ends.
                            .Dgv3(59, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value) / 2) * YokoSyuku * 28 + 120 + Hx) * EJx
                            startGroundY = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            endGroundY = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            ' startOffset and endOffset are half the height difference between
                            ' the ends, so every branch lands on the same midpoint. When the ends
                            ' are level, the offset is 0.
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            End If

                            ' The stroke end is 4.5 mm left; its y adds 4.5 mm before scaling and
                            ' uses the same half-difference offset.
                            .Dgv3(61, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value) / 2) * YokoSyuku * 28 + 120 - 4.5 + Hx) * EJx
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            End If

                            .Dgv3(63, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Right stroke, 2.8 mm past the midpoint. Every branch works out to the mid
                    ' height plus (endGroundY - startGroundY) / (2 * Ratio). For example, a
                    ' difference of 200 drawing units with Ratio 10.05 gives 100 / 10.05 ≈ 9.95
                    ' units toward the end level.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(63, r).Value, temp) = False Then
                            .Dgv3(59, r).Value = ((Mk - (CSng(Eda(no)(12, rr).Value) / 2)) * YokoSyuku * 28 + 2.8 + 120 + Hx) * EJx
                            startGroundY = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            endGroundY = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset + startOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                endOffset = endOffset - endOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset + startOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            End If

                            .Dgv3(61, r).Value = ((Mk - (CSng(Eda(no)(12, rr).Value) / 2)) * YokoSyuku * 28 + 2.8 + 120 - 4.5 + Hx) * EJx
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset + startOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                endOffset = endOffset - endOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset + startOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            End If

                            .Dgv3(63, r).Value = 100
                            Exit For
                        End If
                    Next
                    ' Left stroke, 2.8 mm before the midpoint, shifted by the same amount toward
                    ' the start level.
                    For r = 0 To .Dgv3.RowCount - 2
                        If Single.TryParse(.Dgv3(63, r).Value, temp) = False Then
                            .Dgv3(59, r).Value = ((Mk - (CSng(Eda(no)(12, rr).Value) / 2)) * YokoSyuku * 28 - 2.8 + 120 + Hx) * EJx
                            startGroundY = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            endGroundY = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset - startOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                endOffset = endOffset + endOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset - startOffset / Ratio
                                .Dgv3(60, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + Hy) * EJy + startOffset
                            End If

                            .Dgv3(61, r).Value = ((Mk - (CSng(Eda(no)(12, rr).Value) / 2)) * YokoSyuku * 28 - 2.8 + 120 - 4.5 + Hx) * EJx
                            If startGroundY < endGroundY Then
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset - startOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            ElseIf startGroundY > endGroundY Then
                                endOffset = (startGroundY - endGroundY) / 2
                                endOffset = endOffset + endOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + endOffset
                            Else
                                startOffset = (endGroundY - startGroundY) / 2
                                startOffset = startOffset - startOffset / Ratio
                                .Dgv3(62, r).Value = ((CSng(Eda(no)(11, rr - 1).Value) - 10) * -151 * TateSyuku + 269 + 4.5 + Hy) * EJy + startOffset
                            End If

                            .Dgv3(63, r).Value = 100
                            Exit For
                        End If
                    Next


                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Draws two grade lines from the previous station to this one in the 52–58 group, copying
    ''' columns 18 and 19 of row rr into columns 52 and 53. The start level is column 8 of row rr -
    ''' 1 when it is numeric, otherwise column 7. The end level is always column 7 of row rr. A
    ''' level L maps to y = (10 - L) * 151 * TateSyuku + 269 + Hy mm, the same mapping JibanSen
    ''' uses.
    ''' </summary>
    Public Sub KoubaiSenBB() '勾配線
        With Form1
            If Single.TryParse(Eda(no)(8, rr - 1).Value, temp) Then
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(58, r).Value, temp) = False Then
                        .Dgv3(52, r).Value = CSng(Eda(no)(18, rr).Value)
                        .Dgv3(53, r).Value = CSng(Eda(no)(19, rr).Value)
                        .Dgv3(54, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(55, r).Value = ((10 - CSng(Eda(no)(8, rr - 1).Value)) * 100 * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(56, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(57, r).Value = ((10 - CSng(Eda(no)(7, rr).Value)) * 100 * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(58, r).Value = 100
                        Exit For
                    End If
                Next

                ' The second line has the same endpoints raised in level by Eda(no)(17, rr) /
                ' 1000, because column 17 / 10 is subtracted from (10 - L) * 100. For 300 with V =
                ' 100 the shift is 0.3 * 151 * 0.2 = 9.06 mm.
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(58, r).Value, temp) = False Then
                        .Dgv3(52, r).Value = CSng(Eda(no)(18, rr).Value)
                        .Dgv3(53, r).Value = CSng(Eda(no)(19, rr).Value)
                        .Dgv3(54, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(55, r).Value = (((10 - CSng(Eda(no)(8, rr - 1).Value)) * 100 - CSng(Eda(no)(17, rr).Value) / 10) * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(56, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(57, r).Value = (((10 - CSng(Eda(no)(7, rr).Value)) * 100 - CSng(Eda(no)(17, rr).Value) / 10) * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(58, r).Value = 100
                        Exit For
                    End If
                Next
            Else
                ' Row rr - 1 has no column 8 value, so column 7 gives the start level for both
                ' lines. A non-numeric column 7 makes CSng throw.
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(58, r).Value, temp) = False Then
                        .Dgv3(52, r).Value = CSng(Eda(no)(18, rr).Value)
                        .Dgv3(53, r).Value = CSng(Eda(no)(19, rr).Value)
                        .Dgv3(54, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(55, r).Value = ((10 - CSng(Eda(no)(7, rr - 1).Value)) * 100 * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(56, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(57, r).Value = ((10 - CSng(Eda(no)(7, rr).Value)) * 100 * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(58, r).Value = 100
                        Exit For
                    End If
                Next

                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(58, r).Value, temp) = False Then
                        .Dgv3(52, r).Value = CSng(Eda(no)(18, rr).Value)
                        .Dgv3(53, r).Value = CSng(Eda(no)(19, rr).Value)
                        .Dgv3(54, r).Value = ((Mk - CSng(Eda(no)(12, rr).Value)) * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(55, r).Value = (((10 - CSng(Eda(no)(7, rr - 1).Value)) * 100 - CSng(Eda(no)(17, rr).Value) / 10) * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(56, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(57, r).Value = (((10 - CSng(Eda(no)(7, rr).Value)) * 100 - CSng(Eda(no)(17, rr).Value) / 10) * 1.51 * TateSyuku + 269 + Hy) * EJy
                        .Dgv3(58, r).Value = 100
                        Exit For
                    End If
                Next
            End If

        End With
    End Sub

    ''' <summary>
    ''' Draws the station's vertical line from 81 mm to 406 mm and the 5 mm band links at x = Mk *
    ''' YokoSyuku * 28 + 120 + Hx. These are the same shapes KihonSen draws at 140 mm for the first
    ''' station, and they depend on the Hako that KihonSen set.
    ''' </summary>
    Public Sub Seizu() '正図
        With Form1
            For Dan = 0 To Hako - 1
                For r = 0 To .Dgv3.RowCount - 2
                    If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                        .Dgv3(2, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(3, r).Value = (443 + (42 * Dan)) * EJy
                        .Dgv3(4, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                        .Dgv3(5, r).Value = (448 + (42 * Dan)) * EJy
                        .Dgv3(6, r).Value = 100
                        Exit For
                    End If
                Next
            Next

            For r = 0 To .Dgv3.RowCount - 2
                If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                    .Dgv3(2, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                    .Dgv3(3, r).Value = -2682.1184F
                    .Dgv3(4, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                    .Dgv3(5, r).Value = -13443.704F
                    .Dgv3(6, r).Value = 100
                    Exit For
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' Chooses SPS for the first station's leader. With no second segment, a first segment under
    ''' 1.2 * YokoBai gets SPS 20, so the leader starts at 120 mm and Yokofuri adds the link from
    ''' 120 to 140 mm; a longer or equal one gets 0. With a second segment, SPS is 20 only when the
    ''' first segment is under YokoBai.
    ''' </summary>
    Public Sub No1Furihandan30() '振り番号
        With Form1
            If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                If CSng(Eda(no)(12, rr).Value) > 1.2 * YokoBai Then
                    SPS = 0
                    Yokofuri30()
                ElseIf CSng(Eda(no)(12, rr).Value) < 1.2 * YokoBai Then
                    SPS = 20
                    Yokofuri30()
                    Yokofuri()
                Else
                    SPS = 0
                    Yokofuri30()
                End If
            Else
                If CSng(Eda(no)(12, rr + 1).Value) > 1 * YokoBai And CSng(Eda(no)(12, rr).Value) > 1.2 * YokoBai Then
                    SPS = 0
                    Yokofuri30()
                ElseIf CSng(Eda(no)(12, rr).Value) < 1 * YokoBai Then
                    SPS = 20
                    Yokofuri30()
                    Yokofuri()
                Else
                    SPS = 0
                    Yokofuri30()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Leader for the first station: a slant from (140 - SPS, 81) to (353 - SPS, -52.293) mm, with
    ''' no Mk term.
    ''' </summary>
    Public Sub Yokofuri30() '横振フリ
        With Form1
            For r = 0 To .Dgv3.RowCount - 2
                If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                    .Dgv3(2, r).Value = (120 - SPS + Hx) * EJx
                    .Dgv3(3, r).Value = -2682.1184F
                    .Dgv3(4, r).Value = (333 - SPS + Hx) * EJx
                    .Dgv3(5, r).Value = (48 + Kakudo + Hy) * EJy
                    .Dgv3(6, r).Value = 100
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Horizontal link at y 81 mm from 120 mm to 140 mm, which joins the leader foot to the station
    ''' line when SPS is 20.
    ''' </summary>
    Public Sub Yokofuri() '柱スパン
        With Form1
            For r = 0 To .Dgv3.RowCount - 2
                If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                    .Dgv3(2, r).Value = 4285.716F
                    .Dgv3(3, r).Value = -2682.1184F
                    .Dgv3(4, r).Value = 5000.002F
                    .Dgv3(5, r).Value = -2682.1184F
                    .Dgv3(6, r).Value = 100
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Chooses SPS for station rr from this segment's length d and the next one's, using fixed
    ''' thresholds 1 and 1.2 rather than multiples of YokoBai. For rr = 1 and d up to 1, SPS is -7
    ''' when there is no next segment, 7 when the next segment is under 1, and 0 otherwise.
    ''' </summary>
    Public Sub Furihandan30() '振り番号
        With Form1
            If rr = 1 Then
                If CSng(Eda(no)(12, rr).Value) <= 1 Then
                    If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                        SPS = -7
                        Furi30()
                    ElseIf CSng(Eda(no)(12, rr + 1).Value) < 1 Then
                        SPS = 7
                        Furi30()
                    Else
                        SPS = 0
                        Furi30()
                    End If
                Else
                    SPS = 0
                    Furi30()
                End If
            ElseIf CSng(Eda(no)(12, rr).Value) < 1 Then

                ' A later station with d under 1 gets -7 when the next segment is missing or
                ' longer than 1, and 0 when it is 1 or less.
                If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                    SPS = -7
                    Furi30()
                ElseIf CSng(Eda(no)(12, rr + 1).Value) > 1 Then
                    SPS = -7
                    Furi30()
                Else
                    SPS = 0
                    Furi30()
                End If
            ElseIf CSng(Eda(no)(12, rr).Value) > 1.2 Then
                ' When d is over 1.2, SPS is 7 only if the next segment is 1 or less.
                If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                    SPS = 0
                    Furi30()
                ElseIf CSng(Eda(no)(12, rr + 1).Value) <= 1 Then
                    SPS = 7
                    Furi30()
                Else
                    SPS = 0
                    Furi30()
                End If
            ElseIf CSng(Eda(no)(12, rr).Value) > 1 And CSng(Eda(no)(12, rr).Value) < 1.2 Then
                ' When d is strictly between 1 and 1.2, SPS is -7 if there is no next segment or
                ' the next one is also in that range. If the next one is 1 or less, SPS is 7 only
                ' when the previous segment exceeds 1.2. A d of exactly 1 or 1.2 falls to the
                ' final Else and gets 0.
                If Single.TryParse(Eda(no)(12, rr + 1).Value, temp) = False Then
                    SPS = -7
                    Furi30()
                ElseIf CSng(Eda(no)(12, rr + 1).Value) <= 1 Then
                    If Single.TryParse(Eda(no)(12, rr - 1).Value, temp) = False Then
                        SPS = 0
                        Furi30()
                    ElseIf CSng(Eda(no)(12, rr - 1).Value) > 1.2 Then
                        SPS = 7
                        Furi30()
                    Else
                        SPS = 0
                        Furi30()
                    End If
                ElseIf CSng(Eda(no)(12, rr + 1).Value) > 1 And CSng(Eda(no)(12, rr + 1).Value) < 1.2 Then
                    SPS = -7
                    Furi30()
                Else
                    SPS = 0
                    Furi30()
                End If
            Else
                SPS = 0
                Furi30()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Draws the station leader: a slant from (s + 140 - SPS, 81) to (s + 353 - SPS, -52.293) mm,
    ''' where s = Mk * YokoSyuku * 28. It then draws a horizontal link at 81 mm from the leader foot
    ''' back to the station line at s + 140. With SPS = -7 the link is 7 mm long; with SPS = 0 both
    ''' ends coincide, and a zero-length segment is still appended.
    ''' </summary>
    Public Sub Furi30() '横振フリ
        With Form1
            For r = 0 To .Dgv3.RowCount - 2
                If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                    .Dgv3(2, r).Value = (Mk * YokoSyuku * 28 + 120 - SPS + Hx) * EJx
                    .Dgv3(3, r).Value = -2682.1184F
                    .Dgv3(4, r).Value = (Mk * YokoSyuku * 28 + 120 + 213 - SPS + Hx) * EJx
                    .Dgv3(5, r).Value = (48 + Kakudo + Hy) * EJy
                    .Dgv3(6, r).Value = 100
                    Exit For
                End If
            Next
            For r = 0 To .Dgv3.RowCount - 2
                If Single.TryParse(.Dgv3(6, r).Value, temp) = False Then
                    .Dgv3(2, r).Value = (Mk * YokoSyuku * 28 + 120 - SPS + Hx) * EJx
                    .Dgv3(3, r).Value = -2682.1184F
                    .Dgv3(4, r).Value = (Mk * YokoSyuku * 28 + 120 + Hx) * EJx
                    .Dgv3(5, r).Value = -2682.1184F
                    .Dgv3(6, r).Value = 100
                    Exit For
                End If
            Next
        End With
    End Sub


End Module
