''' <summary>
''' Builds plan geometry and a text table from the rows of Eda(no) by appending values into
''' Form1.Dgv3. Each column group of Dgv3 acts as its own list: its free row is the first one whose
''' marker column (15, 20, 28, 35, 40, 50 or 57) does not parse as a number, and writing there sets
''' that marker to 100. Heimensakusei picks the sign of the scale Hei (RLhandan) and reads per-row
''' sizes and flags from the row labels (Masmiru). It then lays the first segment along the x axis
''' from the origin, chains each later segment from the previous end while turning the shared
''' heading Hougaku, and puts a marker and a label at each point. HeimenHyomoji writes the table
''' text and ruling lines, stacking successive tables with the noR, noSr and noSrh offsets, while
''' MiniHeimen and MiniSinCos trace a separate small plan through rg and the endx/endy fields.
''' Methods pass state through the module-level fields r and hr instead of parameters, so they must
''' run in the order their callers use.
''' </summary>
Module HeimenDgv3Module5
    Public I0 As Long
    ''' <summary>
    ''' r is the Dgv3 row cursor that almost every method resets and advances. hr is the current
    ''' Eda(no) row, set by the two public drivers and by MojiNo1, and read by the per-row helpers.
    ''' </summary>
    Dim r, hr As Integer
    ''' <summary>
    ''' HeiSyuku is only read in this module, so it must hold the plan scale before Heimensakusei or
    ''' HeimenHyomoji runs.
    ''' </summary>
    Public HeiSyuku As Single
    ''' <summary>
    ''' Hei is HeiSyuku × 1000 with a sign chosen by RLhandan. The Han values and square half-sides
    ''' computed from it carry the same sign.
    ''' </summary>
    Dim Hei As Single
    ''' <summary>
    ''' Hougaku is the running heading in degrees. Heimensakusei resets it to 0, X1y1x2y2No2 changes
    ''' it at each turn, and SinCos turns it into a direction.
    ''' </summary>
    Dim Hougaku As Double
    ''' <summary>
    ''' tatekan is HeiSyuku × 1000 without the sign from RLhandan, so circle radii do not flip sign
    ''' when Hei is negative.
    ''' </summary>
    Dim tatekan As Single
    ''' <summary>
    ''' Han is the half-width at the start point of the segment being built. X1y1x2y2No2Han sets it
    ''' and SinCos reads it.
    ''' </summary>
    Dim Han As Single
    Dim soukeiNo2 As Single
    ''' <summary>
    ''' Han2 is the half-width at the end point of the segment being built; SinCos stops the trimmed
    ''' line this far short of the end.
    ''' </summary>
    Dim Han2 As Single
    ''' <summary>
    ''' Kokyourow holds one flag per Eda row (1 or 0), filled by Masmiru only when no is 0. A
    ''' flagged row takes its sizes from Dgv2 rows 65 to 69 instead of the usual ones.
    ''' </summary>
    Dim Kokyourow() As Integer
    ''' <summary>
    ''' masuTate holds one size string per row. "3000" means no usable size was read from the label,
    ''' and callers then fall back to a Dgv2 default.
    ''' </summary>
    Dim masuTate() As String
    ''' <summary>
    ''' Kiseturow is 1 for rows whose label contains "既". Those rows take their marker attributes
    ''' from Dgv2 rows 80 and 83 instead of 79 and 82.
    ''' </summary>
    Dim Kiseturow() As Integer
    ''' <summary>
    ''' rowU is 1 for rows whose label contains an upper- or lower-case U. It adds the thirteen
    ''' rings of UinbatoNo1 or Uinbato to the marker.
    ''' </summary>
    Dim rowU() As Integer
    ''' <summary>
    ''' rowC is the last Eda row index with a numeric column 12. It sizes the per-row arrays and
    ''' decides how far noR moves after each table.
    ''' </summary>
    Dim rowC As Integer
    Dim i As Integer
    ''' <summary>
    ''' Han1 is the half-width at the start of the first segment (row 0). Only X1y1x2y2No1 uses it.
    ''' </summary>
    Dim Han1 As Single
    Dim soukeiNo1 As Single
    ''' <summary>
    ''' Han3 is the half-width at the end of the first segment (row 1).
    ''' </summary>
    Dim Han3 As Single
    Public I85 As Long
    ''' <summary>
    ''' noSr counts HyouSen rows already used, in 800-unit steps. It only grows in this module, so
    ''' successive tables stack downward.
    ''' </summary>
    Public noSr As Integer
    ''' <summary>
    ''' noSrh is the separate stacking offset for HikiSen. It grows independently of noSr.
    ''' </summary>
    Public noSrh As Integer
    Public Edanocon As String
    ''' <summary>
    ''' Sr is HyouSen's row counter. Its value after HyouSen's last loop sets how far noSr advances.
    ''' </summary>
    Dim Sr As Integer
    ''' <summary>
    ''' noR is the row offset for table text, counted in 800-unit steps. Only HeimenHyomoji advances
    ''' it, and only after a complete table.
    ''' </summary>
    Public noR As Integer
    ''' <summary>
    ''' Ten is the row flagged last by Masmiru's Kokyourow test. Level differences in the table are
    ''' measured against Dgv1(11, Ten). Because Ten is assigned only when a row is flagged, it
    ''' otherwise keeps its earlier value.
    ''' </summary>
    Public Ten As Integer
    ''' <summary>
    ''' MiniHougaku is the heading in degrees for the small plan. MiniHeimen turns it and MiniSinCos
    ''' reads it.
    ''' </summary>
    Public MiniHougaku As Double
    ''' <summary>
    ''' rg is the Eda row of the small-plan segment being computed, set by the caller of MiniHeimen.
    ''' </summary>
    Public rg As Integer
    Public motox As Single
    Public motoy As Single
    Public endx As Single
    Public endy As Single
    ''' <summary>
    ''' Miniheimensyuku is the scale for the small plan, used without the factor of 1000 or the sign
    ''' used for Hei.
    ''' </summary>
    Public Miniheimensyuku As Single
    ''' <summary>
    ''' shinmotox and shinmotoy carry the last small-plan end point from one MiniSinCos call to the
    ''' next.
    ''' </summary>
    Dim shinmotox As Single
    Dim shinmotoy As Single

    ''' <summary>
    ''' Draws the plan for Eda(no): segments first, then the start-point marker, then a label and
    ''' marker at every later point. Markers read the finished segment ends, so this order matters.
    ''' </summary>
    Public Sub Heimensakusei()
        Try

            ' RLhandan must come first because Hei feeds every Han value. Masmiru must also run
            ' before any segment, since the half-widths come from the masuTate and flag arrays it
            ' fills.
            RLhandan()
            ' Circle radii use this unsigned scale, so markers keep a positive radius when Hei is
            ' negative.
            tatekan = HeiSyuku * 1000
            Masmiru()

            ' Eda row 1 becomes the first segment in Dgv3 row 0. Later segments copy their start
            ' from the Dgv3 row above, so this call has to precede the loop.
            X1y1x2y2No1()
            ' MojiNo1 leaves hr at 0. The assignment below moves it to row 2.
            MojiNo1()
            ' Row 1 was used by X1y1x2y2No1, so segments continue from row 2. The loop stops at
            ' the first row whose column 13 is not numeric, which means a blank row ends the plan
            ' even if rows follow it.
            hr = 2
            ' The heading restarts at 0 for each drawing, matching the x-axis direction of the
            ' first segment.
            Hougaku = 0
            Dim ang As Single
            With Form1
                While Single.TryParse(Eda(no)(13, hr).Value, ang)

                    X1y1x2y2No2()
                    hr = hr + 1
                End While

                ' The origin marker is drawn only when no is 0. The nested tests below only choose
                ' its shape.
                If no = 0 Then
                    ' With Dgv2(17,63) = "1", a Kokyourow row gets the paired koukyou marker.
                    ' Otherwise Dgv2(17,71) = "1" picks a circle and any other value a square.
                    ' When Dgv2(17,73) = "1" and rowU(0) is set, UinbatoNo1's thirteen rings are
                    ' added, even to a square.
                    If .Dgv2(17, 63).Value = "1" Then
                        If Kokyourow(0) = 1 And no = 0 Then
                            InbatoNo1koukyou()
                        Else
                            If .Dgv2(17, 71).Value = "1" Then
                                If .Dgv2(17, 73).Value = "1" Then
                                    If rowU(0) = 1 Then
                                        InbatoNo1()
                                        UinbatoNo1()
                                    Else
                                        InbatoNo1()
                                    End If
                                Else
                                    InbatoNo1()
                                End If
                            Else
                                If .Dgv2(17, 73).Value = "1" Then
                                    If rowU(0) = 1 Then
                                        InbatoNo1sikaku()
                                        UinbatoNo1()
                                    Else
                                        InbatoNo1sikaku()
                                    End If
                                Else
                                    InbatoNo1sikaku()
                                End If
                            End If
                        End If
                    Else
                        ' This is the same shape and ring choice without the Kokyourow test, used
                        ' when Dgv2(17,63) is not "1".
                        If .Dgv2(17, 71).Value = "1" Then
                            If .Dgv2(17, 73).Value = "1" Then
                                If rowU(0) = 1 Then
                                    InbatoNo1()
                                    UinbatoNo1()
                                Else
                                    InbatoNo1()
                                End If
                            Else
                                InbatoNo1()
                            End If
                        Else
                            If .Dgv2(17, 73).Value = "1" Then
                                If rowU(0) = 1 Then
                                    InbatoNo1sikaku()
                                    UinbatoNo1()
                                Else
                                    InbatoNo1sikaku()
                                End If
                            Else
                                InbatoNo1sikaku()
                            End If
                        End If
                    End If
                End If
                ' Markers and labels restart from point 1, the end of the first segment, and walk
                ' the same rows as the segment loop. Point hr is the end of Dgv3 segment row hr −
                ' 1, so this loop depends on the segments being in consecutive rows from 0.
                hr = 1
                While Single.TryParse(Eda(no)(13, hr).Value, ang)
                    ' MojiNo2 reads the trimmed end stored by SinCos, so it works only after the
                    ' segment loop has finished.
                    MojiNo2()
                    ' This is the same decision table as for the origin marker, but indexed by hr,
                    ' so each point chooses its own shape and rings.
                    If .Dgv2(17, 63).Value = "1" Then
                        If Kokyourow(hr) = 1 Then
                            InbatoNo2koukyou()

                        Else
                            If .Dgv2(17, 71).Value = "1" Then
                                If .Dgv2(17, 73).Value = "1" Then
                                    If rowU(hr) = 1 Then
                                        Inbato()
                                        Uinbato()
                                    Else
                                        Inbato()
                                    End If
                                Else
                                    Inbato()
                                End If
                            Else
                                If .Dgv2(17, 73).Value = "1" Then
                                    If rowU(hr) = 1 Then
                                        InbatoNo2sikaku()
                                        Uinbato()
                                    Else
                                        InbatoNo2sikaku()
                                    End If
                                Else
                                    InbatoNo2sikaku()
                                End If
                            End If
                        End If
                    Else
                        ' This is the decision table without the Kokyourow test, for Dgv2(17,63)
                        ' values other than "1".
                        If .Dgv2(17, 71).Value = "1" Then
                            If .Dgv2(17, 73).Value = "1" Then
                                If rowU(hr) = 1 Then
                                    Inbato()
                                    Uinbato()
                                Else
                                    Inbato()
                                End If
                            Else
                                Inbato()
                            End If
                        Else
                            If .Dgv2(17, 73).Value = "1" Then
                                If rowU(hr) = 1 Then
                                    InbatoNo2sikaku()
                                    Uinbato()
                                Else
                                    InbatoNo2sikaku()
                                End If
                            Else
                                InbatoNo2sikaku()
                            End If
                        End If
                    End If
                    ' Advances to the next point; the loop ends on the same column-13 test as the
                    ' segment loop.
                    hr = hr + 1
                End While
            End With

        Catch ex As Exception
            ' Any exception ends the drawing here with a message. Rows already written to Dgv3
            ' stay in place.
            MessageBox.Show(era + "M5")
        End Try
    End Sub
    ''' <summary>
    ''' Writes one table for Eda(no): row 0 through the N01 methods, then each later row 800 units
    ''' lower, with ruling lines last for row 0's group.
    ''' </summary>
    Public Sub HeimenHyomoji()
        Try

            ' The same preparation as Heimensakusei. rowC sets the noR step at the end, and
            ' masuTate and Kokyourow feed the width text of HikiNaikeiN01 and HikiNaikei.
            RLhandan()
            tatekan = HeiSyuku * 1000
            Masmiru()
            ' Dgv2(17,96) = "2" selects the variant layout with width text and separate ruling
            ' (HikiSen). "1" and any other value give the standard layout; the "1" branch and the
            ' Else branch call the same methods.
            If (Form1.Dgv2(17, 96).Value = "1") Then
                Hyou0HikiN01()
                HyouHikiTenN01()
                Hyou1N01()
                Hyou5N01()
                Hyou6N01()
                HyouSen()
            Else
                If (Form1.Dgv2(17, 96).Value = "2") Then
                    Hyou0HikiN01()
                    HyouHikiTenN01()
                    HikiNaikeiN01()
                    Hikihyou6No1()
                    HikiSen()
                Else
                    Hyou0HikiN01()
                    HyouHikiTenN01()
                    Hyou1N01()
                    Hyou5N01()
                    Hyou6N01()
                    HyouSen()
                End If
            End If
            ' Later rows use the same layout choice. The loop stops at the first row whose column
            ' 13 is not numeric.
            hr = 1
            Dim ang As Single
            While Single.TryParse(Eda(no)(13, hr).Value, ang)
                If (Form1.Dgv2(17, 96).Value = "1") Then
                    HyouHiki0()
                    HyouTenHiki()
                    Hyou1()
                    Hyou5()
                    Hyou6()
                    Kankan()
                Else
                    If (Form1.Dgv2(17, 96).Value = "2") Then
                        HyouHiki0()
                        HyouTenHiki()
                        HikiNaikei()
                        Hikihyou6()
                        HikiKankan()
                    Else
                        HyouHiki0()
                        HyouTenHiki()
                        Hyou1()
                        Hyou5()
                        Hyou6()
                        Kankan()
                    End If
                End If
                hr = hr + 1
            End While
            ' Moves the base row past this table. For example, rowC = 5 advances noR by 7, so the
            ' next table starts 5600 units lower.
            noR = noR + rowC + 2

        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the first segment into Dgv3 row 0 unless row 0's column 15 already holds a number. In
    ''' that case the method leaves row 0 untouched.
    ''' </summary>
    Public Sub X1y1x2y2No1()
        r = 0
        Dim ang As Single
        With Form1
            If Single.TryParse(.Dgv3(15, r).Value, ang) = True Then
            Else


                ' Han1 is the half-width at point 0. A Kokyourow row (only when no is 0) uses
                ' Dgv2(17,69) when Dgv2(17,76) is "1". Other rows use Dgv2(17,77) when Dgv2(17,75)
                ' is "2". Otherwise masuTate(0) is used unless it is "3000". For example, "300"
                ' with Hei = 10 gives 300 / 2000 × 10 = 1.5.
                If .Dgv2(17, 63).Value = "1" Then
                    If Kokyourow(0) = 1 And no = 0 Then
                        If .Dgv2(17, 76).Value = "1" Then
                            Han1 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                        ElseIf masuTate(0) <> 3000 Then
                            Han1 = masuTate(0) / 2000 * 1 * Hei
                        Else
                            Han1 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                        End If
                    Else
                        If .Dgv2(17, 75).Value = "2" Then
                            Han1 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        ElseIf masuTate(0) <> 3000 Then
                            Han1 = masuTate(0) / 2000 * 1 * Hei
                        Else
                            Han1 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        End If
                    End If
                Else
                    If .Dgv2(17, 75).Value = "2" Then
                        Han1 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    ElseIf masuTate(0) <> 3000 Then
                        Han1 = masuTate(0) / 2000 * 1 * Hei
                    Else
                        Han1 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If
                End If

                ' Han3 uses the same rules for point 1. Masmiru must therefore have produced at
                ' least two array entries (rowC ≥ 1).
                If .Dgv2(17, 63).Value = "1" Then
                    If Kokyourow(1) = 1 Then
                        If .Dgv2(17, 76).Value = "1" Then
                            Han3 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                        ElseIf masuTate(1) <> 3000 Then
                            Han3 = masuTate(1) / 2000 * 1 * Hei
                        Else
                            Han3 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                        End If
                    Else
                        If .Dgv2(17, 75).Value = "2" Then
                            Han3 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        ElseIf masuTate(1) <> 3000 Then
                            Han3 = masuTate(1) / 2000 * 1 * Hei
                        Else
                            Han3 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        End If
                    End If
                Else
                    If .Dgv2(17, 75).Value = "2" Then
                        Han3 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    ElseIf masuTate(1) <> 3000 Then
                        Han3 = masuTate(1) / 2000 * 1 * Hei
                    Else
                        Han3 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If
                End If

                ' Columns 2 and 3 of the segment take row 1's columns 18 and 19, the same pair
                ' X1y1x2y2No2 copies for later rows.
                .Dgv3(2, r).Value = CSng(Eda(no)(18, 1).Value)
                .Dgv3(3, r).Value = CSng(Eda(no)(19, 1).Value)
                ' The start point (4,5) is the origin and the end point (6,7) lies on the x axis
                ' at length × Hei. A negative Hei puts the end on the negative side.
                .Dgv3(4, r).Value = "0"
                .Dgv3(5, r).Value = "0"
                .Dgv3(6, r).Value = Eda(no)(12, 1).Value * Hei
                .Dgv3(7, r).Value = "0"
                ' Columns 8 to 11 hold the segment trimmed by the half-width at each end, so a
                ' line drawn there stops at the marker edges. For example, length 5, Hei 10, Han1
                ' 1.5 and Han3 1 give x from 1.5 to 49.
                .Dgv3(8, r).Value = Han1

                .Dgv3(9, r).Value = "0"

                .Dgv3(10, r).Value = Eda(no)(12, 1).Value * Hei - Han3
                .Dgv3(11, r).Value = "0"
                .Dgv3(12, r).Value = "0"
                .Dgv3(13, r).Value = "0"
                ' Marks row 0 as used, so later segments and repeat calls skip it.
                .Dgv3(15, r).Value = 100
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets Han for the segment's start point (row hr − 1) and Han2 for its end point (row hr),
    ''' using the same rules as Han1 and Han3. The two rows can differ, so a segment may be trimmed
    ''' unevenly; hr must be at least 1.
    ''' </summary>
    Public Sub X1y1x2y2No2Han()
        With Form1
            If .Dgv2(17, 63).Value = "1" Then
                If Kokyourow(hr - 1) = 1 Then
                    If .Dgv2(17, 76).Value = "1" Then
                        Han = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    ElseIf masuTate(hr - 1) <> 3000 Then
                        Han = masuTate(hr - 1) / 2000 * 1 * Hei
                    Else
                        Han = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    End If
                Else
                    If .Dgv2(17, 75).Value = "2" Then
                        Han = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    ElseIf masuTate(hr - 1) <> 3000 Then
                        Han = masuTate(hr - 1) / 2000 * 1 * Hei
                    Else
                        Han = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If
                End If
            Else
                If .Dgv2(17, 75).Value = "2" Then
                    Han = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                ElseIf masuTate(hr - 1) <> 3000 Then
                    Han = masuTate(hr - 1) / 2000 * 1 * Hei
                Else
                    Han = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                End If
            End If
            If .Dgv2(17, 63).Value = "1" Then
                If Kokyourow(hr) = 1 Then
                    If .Dgv2(17, 76).Value = "1" Then
                        Han2 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    ElseIf masuTate(hr) <> 3000 Then
                        Han2 = masuTate(hr) / 2000 * 1 * Hei
                    Else
                        Han2 = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    End If
                Else
                    If .Dgv2(17, 75).Value = "2" Then
                        Han2 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    ElseIf masuTate(hr) <> 3000 Then
                        Han2 = masuTate(hr) / 2000 * 1 * Hei
                    Else
                        Han2 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If
                End If
            Else
                If .Dgv2(17, 75).Value = "2" Then
                    Han2 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                ElseIf masuTate(hr) <> 3000 Then
                    Han2 = masuTate(hr) / 2000 * 1 * Hei
                Else
                    Han2 = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Appends the segment for Eda row hr after the last used segment row, applying the turn stored
    ''' on row hr − 1 first.
    ''' </summary>
    Public Sub X1y1x2y2No2()
        Try
            Dim ang As Single
            With Form1
                ' The last grid row is never scanned. If no row in range is free, nothing is
                ' written and the heading is not turned.
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    ' The first row with an empty column 15 receives the segment. Its start point
                    ' is copied from the end of row r − 1, so X1y1x2y2No1 must already have filled
                    ' row 0.
                    If Single.TryParse(.Dgv3(15, r).Value, ang) = True Then
                    Else
                        .Dgv3(2, r).Value = Eda(no)(18, hr).Value
                        .Dgv3(3, r).Value = Eda(no)(19, hr).Value
                        .Dgv3(4, r).Value = .Dgv3(6, r - 1).Value
                        .Dgv3(5, r).Value = .Dgv3(7, r - 1).Value
                        ' Han and Han2 must be set before SinCos reads them.
                        X1y1x2y2No2Han()

                        ' The turn comes from the previous row: direction text in column 4,
                        ' degrees in column 3. A non-numeric angle, or direction text other than
                        ' "右" or "左", keeps the current heading.
                        If Eda(no)(4, hr - 1).Value = "右" Then
                            If Single.TryParse(Eda(no)(3, hr - 1).Value, ang) = False Then
                                SinCos()
                            Else
                                ' Under "end1", a right turn adds the angle when no is 0 and
                                ' subtracts it otherwise; under "end16" it always subtracts. Any
                                ' other Dgv2(1,300) value leaves the heading unchanged. For
                                ' example, heading 0 and "右" 30 under "end1" with no = 0 give 30.
                                If .Dgv2(1, 300).Value = "end1" Then
                                    If (no = 0) Then
                                        Hougaku = Hougaku + Eda(no)(3, hr - 1).Value
                                    Else
                                        Hougaku = Hougaku - Eda(no)(3, hr - 1).Value
                                    End If
                                ElseIf .Dgv2(1, 300).Value = "end16" Then
                                    Hougaku = Hougaku - Eda(no)(3, hr - 1).Value
                                End If
                                SinCos()
                            End If
                        ElseIf Eda(no)(4, hr - 1).Value = "左" Then
                            If Single.TryParse(Eda(no)(3, hr - 1).Value, ang) = False Then
                                SinCos()
                            Else
                                If .Dgv2(1, 300).Value = "end1" Then
                                    If (no = 0) Then
                                        Hougaku = Hougaku - Eda(no)(3, hr - 1).Value
                                    Else
                                        Hougaku = Hougaku + Eda(no)(3, hr - 1).Value
                                    End If
                                ElseIf .Dgv2(1, 300).Value = "end16" Then
                                    Hougaku = Hougaku + Eda(no)(3, hr - 1).Value
                                End If
                                SinCos()
                            End If
                        Else
                            SinCos()
                        End If
                        ' Marks the row used and stops, so each call appends exactly one segment.
                        .Dgv3(15, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End With

        Catch ex As Exception

            MessageBox.Show(era + "M5")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the origin circle into the first Dgv3 row whose column 28 is free. The later point
    ''' circles and the rings share that same column-28 list.
    ''' </summary>
    Public Sub InbatoNo1()

        r = 0

        Try
            Dim ang As Single
            With Form1
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(28, r).Value, ang) = True Then
                    Else
                        ' The attribute pair for columns 21 and 22 depends on the row-0 "既" flag:
                        ' Dgv2 rows 80 and 83 if it is set, otherwise rows 79 and 82.
                        If Kiseturow(0) = 1 Then
                            .Dgv3(21, r).Value = .Dgv2(17, 80).Value
                            .Dgv3(22, r).Value = .Dgv2(17, 83).Value
                        Else
                            .Dgv3(21, r).Value = .Dgv2(17, 79).Value
                            .Dgv3(22, r).Value = .Dgv2(17, 82).Value
                        End If
                        ' The center is the start point of segment row 0, which X1y1x2y2No1 set to
                        ' the origin.
                        .Dgv3(24, r).Value = .Dgv3(4, 0).Value
                        .Dgv3(25, r).Value = .Dgv3(5, 0).Value
                        ' The radius is half the width scaled by tatekan. Here masuTate is used
                        ' only when Dgv2(17,75) is "1", whereas the Han values use it unless that
                        ' cell is "2". For example, width 300 with tatekan 10 gives radius 1.5.
                        If .Dgv2(17, 75).Value = "1" Then
                            If masuTate(0) <> 3000 Then
                                .Dgv3(26, r).Value = masuTate(0) / 2000 * 1 * tatekan
                            Else
                                .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 1 * tatekan
                            End If

                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 1 * tatekan
                        End If
                        .Dgv3(28, r).Value = 100
                        Exit While
                    End If

                    r = r + 1
                End While
            End With
        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try

    End Sub
    ''' <summary>
    ''' Adds thirteen concentric rings around the origin, each in the next free column-28 row, with
    ''' the same attribute and width choices as InbatoNo1.
    ''' </summary>
    Public Sub UinbatoNo1()

        Try
            Dim zoku As Integer
            zoku = 1
            Dim ang2 As Single
            With Form1

                ' Ring zoku gets 0.04 × zoku of the full radius. A full radius of 1.5 therefore
                ' gives rings of 0.06, 0.12 and so on up to 0.78.
                While zoku <= 13

                    Dim max As Integer = .Dgv3.RowCount - 2
                    ' The scan restarts at row 0 for each ring. Each ring lands after the rows
                    ' already used, and if none is free that ring is skipped.
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(28, r).Value, ang2) = True Then
                        Else
                            If Kiseturow(0) = 1 Then
                                .Dgv3(21, r).Value = .Dgv2(17, 80).Value
                                .Dgv3(22, r).Value = .Dgv2(17, 83).Value
                            Else
                                .Dgv3(21, r).Value = .Dgv2(17, 79).Value
                                .Dgv3(22, r).Value = .Dgv2(17, 82).Value
                            End If
                            .Dgv3(24, r).Value = .Dgv3(4, 0).Value
                            .Dgv3(25, r).Value = .Dgv3(5, 0).Value
                            If .Dgv2(17, 75).Value = "1" Then
                                If masuTate(0) <> 3000 Then
                                    .Dgv3(26, r).Value = masuTate(0) / 2000 * 0.04 * zoku * tatekan
                                Else
                                    .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 0.04 * zoku * tatekan
                                End If
                            Else
                                .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 0.04 * zoku * tatekan
                            End If
                            .Dgv3(28, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While
                    zoku = zoku + 1
                End While
            End With

        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try
    End Sub

    ''' <summary>
    ''' Draws a square around the origin in columns 31 to 35. This method has no Try block, so an
    ''' exception reaches the caller's handler.
    ''' </summary>
    Public Sub InbatoNo1sikaku()
        Dim tan, ang2 As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(35, r).Value, ang2) = True Then
                Else
                    If Kiseturow(0) = 1 Then
                        .Dgv3(31, r).Value = .Dgv2(17, 80).Value
                        .Dgv3(32, r).Value = .Dgv2(17, 83).Value
                    Else
                        .Dgv3(31, r).Value = .Dgv2(17, 79).Value
                        .Dgv3(32, r).Value = .Dgv2(17, 82).Value
                    End If

                    ' The half-side uses Hei and so takes its sign. A negative value only reverses
                    ' the corner order; the square itself is the same.
                    If .Dgv2(17, 75).Value = "1" Then
                        If masuTate(0) <> 3000 Then
                            tan = masuTate(0) / 2000 * 1 * Hei
                        Else
                            tan = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        End If
                    Else
                        tan = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If

                    ' Five corners go into rows r to r + 4, the fifth repeating the first to close
                    ' the outline. Only row r's column 35 is tested. For example, tan 1.5 gives
                    ' (−1.5,−1.5), (1.5,−1.5), (1.5,1.5), (−1.5,1.5), (−1.5,−1.5).
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100

                    ' Exit Sub stops the scan once the square is written, so only one square is
                    ' added per call.
                    Exit Sub
                End If
                r = r + 1
            End While
        End With

    End Sub

    ''' <summary>
    ''' Chooses the paired marker for a Kokyourow origin: "2" in Dgv2(17,67) gives the square pair,
    ''' and "1" or any other value gives the circle pair.
    ''' </summary>
    Public Sub InbatoNo1koukyou()

        Try
            With Form1
                If .Dgv2(17, 67).Value = "1" Then
                    Inbatokoukyounijyuumaru()
                ElseIf .Dgv2(17, 67).Value = "2" Then
                    Inbatokoukyounijyuusikaku()
                Else
                    Inbatokoukyounijyuumaru()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try

    End Sub
    ''' <summary>
    ''' Writes two concentric circles at the origin in rows r and r + 1, with radius factors 1 and
    ''' 0.6 and attributes from Dgv2 rows 65 and 66.
    ''' </summary>
    Public Sub Inbatokoukyounijyuumaru()
        r = 0
        Dim ang As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(28, r).Value, ang) = True Then
                Else
                    .Dgv3(21, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(22, r).Value = .Dgv2(17, 66).Value
                    .Dgv3(24, r).Value = .Dgv3(4, 0).Value
                    .Dgv3(25, r).Value = .Dgv3(5, 0).Value
                    ' "1" in Dgv2(17,76) forces the Dgv2(17,69) width; "2" uses masuTate unless it
                    ' is "3000". Any other value leaves column 26 unchanged.
                    If .Dgv2(17, 76).Value = "1" Then
                        .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 1 * tatekan
                    ElseIf .Dgv2(17, 76).Value = "2" Then
                        If masuTate(0) <> 3000 Then
                            .Dgv3(26, r).Value = masuTate(0) / 2000 * 1 * tatekan
                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 1 * tatekan
                        End If

                    End If
                    .Dgv3(28, r).Value = 100

                    ' The inner circle takes the next row without testing that row's column 28.
                    r = r + 1
                    .Dgv3(21, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(22, r).Value = .Dgv2(17, 66).Value
                    .Dgv3(24, r).Value = .Dgv3(4, 0).Value
                    .Dgv3(25, r).Value = .Dgv3(5, 0).Value
                    If .Dgv2(17, 76).Value = "1" Then
                        ' The inner radius is 0.6 of the outer; width 300 and tatekan 10 give 1.5
                        ' and 0.9.
                        .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 0.6 * tatekan
                    ElseIf .Dgv2(17, 76).Value = "2" Then
                        If masuTate(0) <> 3000 Then
                            .Dgv3(26, r).Value = masuTate(0) / 2000 * 0.6 * tatekan
                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 0.6 * tatekan
                        End If

                    End If
                    .Dgv3(28, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While

        End With

    End Sub

    ''' <summary>
    ''' Writes an outer square (factor 1) in columns 31 to 35 and an inner square (factor 0.6) in
    ''' columns 36 to 40, both around the origin, using Hei for the half-side.
    ''' </summary>
    Public Sub Inbatokoukyounijyuusikaku()
        r = 0
        Dim tan, ang As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(35, r).Value, ang) = True Then
                Else
                    .Dgv3(31, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(32, r).Value = .Dgv2(17, 66).Value
                    ' Unlike the circle pair, masuTate is used whenever Dgv2(17,76) is not "1" and
                    ' masuTate is not "3000".
                    If .Dgv2(17, 76).Value = "1" Then
                        tan = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    ElseIf masuTate(0) <> 3000 Then
                        tan = masuTate(0) / 2000 * 1 * Hei
                    Else
                        tan = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    End If

                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(35, r).Value = 100


                End If
                ' The inner square starts at row 0 when that row's column 40 is empty, and the
                ' scan exits once it is written. With width 300 and Hei 10 the half-sides are 1.5
                ' outside and 0.9 inside.
                r = 0
                If Single.TryParse(.Dgv3(40, r).Value, ang) = True Then
                Else
                    .Dgv3(36, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(37, r).Value = .Dgv2(17, 66).Value
                    If .Dgv2(17, 76).Value = "1" Then
                        tan = .Dgv2(17, 69).Value / 2000 * 0.6 * Hei
                    ElseIf masuTate(0) <> 3000 Then
                        tan = masuTate(0) / 2000 * 0.6 * Hei
                    Else
                        tan = .Dgv2(17, 69).Value / 2000 * 0.6 * Hei
                    End If

                    .Dgv3(38, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(40, r).Value = 100


                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(39, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(40, r).Value = 100


                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(4, 0).Value + tan
                    .Dgv3(39, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(40, r).Value = 100

                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(5, 0).Value + tan
                    .Dgv3(40, r).Value = 100

                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(4, 0).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(5, 0).Value - tan
                    .Dgv3(40, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With

    End Sub
    ''' <summary>
    ''' Chooses the paired marker for a Kokyourow point hr, with the same Dgv2(17,67) rule as
    ''' InbatoNo1koukyou.
    ''' </summary>
    Public Sub InbatoNo2koukyou()
        Try
            With Form1
                If .Dgv2(17, 67).Value = "1" Then
                    InbatoNo2koukyounijyuumaru()
                ElseIf .Dgv2(17, 67).Value = "2" Then
                    InbatoNo2koukyounijyuusikaku()
                Else
                    InbatoNo2koukyounijyuumaru()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try

    End Sub

    ''' <summary>
    ''' Writes the outer circle of the Kokyourow pair at point hr and then calls the inner one.
    ''' </summary>
    Public Sub InbatoNo2koukyounijyuumaru()
        Dim ang2 As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(28, r).Value, ang2) = True Then
                Else
                    .Dgv3(21, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(22, r).Value = .Dgv2(17, 66).Value
                    ' The center is the end of Dgv3 row hr − 1, which is point hr when segments
                    ' fill rows 0, 1, 2 and so on in order.
                    .Dgv3(24, r).Value = .Dgv3(6, hr - 1).Value
                    .Dgv3(25, r).Value = .Dgv3(7, hr - 1).Value
                    If .Dgv2(17, 76).Value = "1" Then
                        .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 1 * tatekan
                    ElseIf .Dgv2(17, 76).Value = "2" Then
                        ' masuTate(hr) is consulted only when Dgv2(17,76) is "2"; other values
                        ' besides "1" leave column 26 unchanged.
                        If masuTate(hr) <> 3000 Then
                            .Dgv3(26, r).Value = masuTate(hr) / 2000 * 1 * tatekan
                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 1 * tatekan
                        End If

                    End If
                    .Dgv3(28, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
        ' The inner circle runs its own scan for the next free row after the outer one.
        InbatoNo2koukyounijyuumaruUti()
    End Sub
    ''' <summary>
    ''' Writes the inner circle of the Kokyourow pair at point hr, with radius 0.6 of the full
    ''' width.
    ''' </summary>
    Public Sub InbatoNo2koukyounijyuumaruUti()
        Dim ang2 As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(28, r).Value, ang2) = True Then
                Else
                    .Dgv3(21, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(22, r).Value = .Dgv2(17, 66).Value
                    .Dgv3(24, r).Value = .Dgv3(6, hr - 1).Value
                    .Dgv3(25, r).Value = .Dgv3(7, hr - 1).Value
                    If .Dgv2(17, 76).Value = "1" Then
                        .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 0.6 * tatekan
                    ElseIf .Dgv2(17, 76).Value = "2" Then
                        If masuTate(hr) <> 3000 Then
                            .Dgv3(26, r).Value = masuTate(hr) / 2000 * 0.6 * tatekan
                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 69).Value / 2000 * 0.6 * tatekan
                        End If

                    End If
                    .Dgv3(28, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With

    End Sub

    ''' <summary>
    ''' Writes the outer square of the Kokyourow pair at point hr in columns 31 to 35, then the
    ''' inner square.
    ''' </summary>
    Public Sub InbatoNo2koukyounijyuusikaku()
        Dim tan, ang As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(35, r).Value, ang) = True Then
                Else
                    .Dgv3(31, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(32, r).Value = .Dgv2(17, 66).Value
                    ' Here masuTate(hr) is used whenever Dgv2(17,76) is not "1", matching
                    ' Inbatokoukyounijyuusikaku.
                    If .Dgv2(17, 76).Value = "1" Then
                        tan = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    ElseIf masuTate(hr) <> 3000 Then
                        tan = masuTate(hr) / 2000 * 1 * Hei
                    Else
                        tan = .Dgv2(17, 69).Value / 2000 * 1 * Hei
                    End If

                    ' As with the origin square, the five closing corners fill rows r to r + 4,
                    ' centered on the end of segment row hr − 1.
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100


                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(35, r).Value = 100

                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100

                    Exit While


                End If
                r = r + 1
            End While
        End With
        InbatoNo2koukyounijyuusikakuUti()
    End Sub

    ''' <summary>
    ''' Writes the inner square (factor 0.6) of the Kokyourow pair at point hr in columns 36 to 40.
    ''' </summary>
    Public Sub InbatoNo2koukyounijyuusikakuUti()
        Dim tan, ang As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(40, r).Value, ang) = True Then
                Else
                    .Dgv3(36, r).Value = .Dgv2(17, 65).Value
                    .Dgv3(37, r).Value = .Dgv2(17, 66).Value
                    If .Dgv2(17, 76).Value = "1" Then
                        tan = .Dgv2(17, 69).Value / 2000 * 0.6 * Hei
                    ElseIf masuTate(hr) <> 3000 Then
                        tan = masuTate(hr) / 2000 * 0.6 * Hei
                    Else
                        tan = .Dgv2(17, 69).Value / 2000 * 0.6 * Hei
                    End If

                    .Dgv3(38, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(40, r).Value = 100


                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(39, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(40, r).Value = 100


                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(39, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(40, r).Value = 100

                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(40, r).Value = 100

                    r = r + 1
                    .Dgv3(38, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(39, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(40, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With

    End Sub

    ''' <summary>
    ''' Writes a plain square marker at point hr in columns 31 to 35, with attributes chosen by the
    ''' row's "既" flag.
    ''' </summary>
    Public Sub InbatoNo2sikaku()
        Dim tan, ang2 As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(35, r).Value, ang2) = True Then
                Else
                    If Kiseturow(hr) = 1 Then
                        .Dgv3(31, r).Value = .Dgv2(17, 80).Value
                        .Dgv3(32, r).Value = .Dgv2(17, 83).Value
                    Else
                        .Dgv3(31, r).Value = .Dgv2(17, 79).Value
                        .Dgv3(32, r).Value = .Dgv2(17, 82).Value
                    End If
                    ' The half-side uses masuTate(hr) only when Dgv2(17,75) is "1", otherwise
                    ' Dgv2(17,77). With Hei it takes Hei's sign.
                    If .Dgv2(17, 75).Value = "1" Then
                        If masuTate(hr) <> 3000 Then
                            tan = masuTate(hr) / 2000 * 1 * Hei
                        Else
                            tan = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                        End If

                    Else
                        tan = .Dgv2(17, 77).Value / 2000 * 1 * Hei
                    End If
                    ' The closing corner sequence, the same as at the origin, centered on point
                    ' hr.
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100

                    '上
                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100

                    ' 右
                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value + tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(35, r).Value = 100

                    ' 下
                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value + tan
                    .Dgv3(35, r).Value = 100

                    '左
                    r = r + 1
                    .Dgv3(33, r).Value = .Dgv3(6, hr - 1).Value - tan
                    .Dgv3(34, r).Value = .Dgv3(7, hr - 1).Value - tan
                    .Dgv3(35, r).Value = 100

                    Exit While
                End If
                r = r + 1
            End While
        End With

    End Sub

    ''' <summary>
    ''' Sets rowC to the highest row from 1 to RowCount − 2 whose column 12 parses, even if blank
    ''' rows come before it. If none parses, rowC keeps its previous value.
    ''' </summary>
    Public Sub RowCount()
        Dim ang As Single
        Dim max As Integer = Eda(no).RowCount - 2
        ' The loop variable is the module field r, so any Dgv3 cursor value held by a caller is
        ' lost here.
        For r = 1 To max
            If Single.TryParse(Eda(no)(12, r).Value, ang) = True Then
                rowC = r
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the per-row arrays from the labels of Eda(no). Every Han, radius and width text
    ''' depends on it, so it runs before any drawing or table method.
    ''' </summary>
    Public Sub Masmiru()
        RowCount()
        ' Each array covers indexes 0 to rowC. ReDim clears earlier flags to 0 and leaves masuTate
        ' entries Nothing until they are set below.
        ReDim masuTate(rowC)
        ReDim Kiseturow(rowC)
        ReDim rowU(rowC)
        ReDim Kokyourow(rowC)
        Dim cou As Integer
        Dim Msstr As String
        Dim ang As Single
        Dim yuutyou, sii As String
        yuutyou = ""
        sii = ""
        Dim c As Integer
        With Form1
            c = 0
            cou = 0
            Msstr = ""
            ' Entries are filled from row 0 up to the first row whose column 12 is not numeric.
            While Single.TryParse(Eda(no)(12, c).Value, ang) = True


                ' Kokyourow is filled only when no is 0, from Dgv1 column 1 at the same row. When
                ' Dgv2(17,101) is empty the label must contain "公"; otherwise it must contain that
                ' cell's text. Ten ends at the last row flagged.
                If no = 0 Then
                    If .Dgv2(17, 101).Value = "" Then
                        yuutyou = .Dgv1(1, c).Value
                        If yuutyou <> "" Then
                            If yuutyou.IndexOf("公") <> -1 Then
                                Kokyourow(c) = 1
                                Ten = c
                            Else
                                Kokyourow(c) = 0
                            End If
                        End If
                    Else
                        yuutyou = .Dgv1(1, c).Value
                        sii = .Dgv2(17, 101).Value
                        If yuutyou <> "" Then
                            If yuutyou.IndexOf(sii) <> -1 Then
                                Kokyourow(c) = 1
                                Ten = c
                            Else
                                Kokyourow(c) = 0
                            End If
                        End If
                    End If
                End If

                ' The Eda(no) label in column 1 drives the other flags. An empty label clears both
                ' Kiseturow and rowU.
                yuutyou = Eda(no)(1, c).Value
                If yuutyou <> "" Then
                    If yuutyou.IndexOf("既") <> -1 Then
                        Kiseturow(c) = 1
                    Else
                        Kiseturow(c) = 0
                    End If
                    If yuutyou.IndexOf("U") <> -1 Or yuutyou.IndexOf("u") <> -1 Then
                        rowU(c) = 1
                    Else
                        rowU(c) = 0
                    End If
                Else
                    Kiseturow(c) = 0
                    rowU(c) = 0
                End If

                ' masuTate reads a size from the end of the label. Mode "1" in Dgv2(17,90) takes
                ' the last three characters if they form a number from 100 to 999. Mode "2" takes
                ' the last two characters if they form a number from 10 to 99, times ten. For
                ' example, "U300" in mode 1 gives "300" and "AB45" in mode 2 gives 450.
                If yuutyou <> "" Then
                    cou = yuutyou.Length
                    ' Labels of three or fewer characters, other modes and failed checks all store
                    ' the "3000" placeholder.
                    If cou > 3 Then
                        If .Dgv2(17, 90).Value = "1" Then
                            Msstr = yuutyou.Substring(cou - 3, 3)
                            If Single.TryParse(Msstr, ang) = False Then
                                masuTate(c) = "3000"
                            Else
                                If Msstr >= 100 And Msstr < 1000 Then
                                    masuTate(c) = Msstr
                                Else
                                    masuTate(c) = "3000"
                                End If

                            End If
                        ElseIf .Dgv2(17, 90).Value = "2" Then
                            Msstr = yuutyou.Substring(cou - 2, 2)
                            If Single.TryParse(Msstr, ang) = False Then
                                masuTate(c) = "3000"
                            Else
                                If Msstr >= 10 And Msstr < 100 Then
                                    masuTate(c) = Msstr * 10
                                Else
                                    masuTate(c) = "3000"
                                End If

                            End If
                        Else
                            masuTate(c) = "3000"
                        End If
                    Else
                        masuTate(c) = "3000"
                    End If
                Else
                    masuTate(c) = "3000"
                End If


                c = c + 1
            End While
        End With

    End Sub
    ''' <summary>
    ''' Writes a circle at point hr, the end of segment row hr − 1, into the first free column-28
    ''' row, with the same attribute and radius rules as InbatoNo1.
    ''' </summary>
    Public Sub Inbato()

        Try
            Dim ang As Single
            With Form1
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(28, r).Value, ang) = True Then
                    Else
                        If Kiseturow(hr) = 1 Then
                            .Dgv3(21, r).Value = .Dgv2(17, 80).Value
                            .Dgv3(22, r).Value = .Dgv2(17, 83).Value
                        Else
                            .Dgv3(21, r).Value = .Dgv2(17, 79).Value
                            .Dgv3(22, r).Value = .Dgv2(17, 82).Value
                        End If
                        .Dgv3(24, r).Value = CSng(.Dgv3(6, hr - 1).Value)
                        .Dgv3(25, r).Value = .Dgv3(7, hr - 1).Value
                        ' masuTate(hr) is used only when Dgv2(17,75) is "1"; otherwise the
                        ' Dgv2(17,77) width applies.
                        If .Dgv2(17, 75).Value = "1" Then
                            If masuTate(hr) <> 3000 Then
                                .Dgv3(26, r).Value = masuTate(hr) / 2000 * 1 * tatekan
                            Else
                                .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 1 * tatekan
                            End If

                        Else
                            .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 1 * tatekan
                        End If
                        .Dgv3(28, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End With
        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try

    End Sub
    ''' <summary>
    ''' Adds thirteen rings at point hr with factors 0.04 to 0.52 of the full radius, each in the
    ''' next free column-28 row.
    ''' </summary>
    Public Sub Uinbato()

        Try
            Dim ang2 As Single
            Dim zoku As Integer
            zoku = 1
            With Form1

                While zoku <= 13

                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(28, r).Value, ang2) = True Then
                        Else
                            If Kiseturow(hr) = 1 Then
                                .Dgv3(21, r).Value = .Dgv2(17, 80).Value
                                .Dgv3(22, r).Value = .Dgv2(17, 83).Value
                            Else
                                .Dgv3(21, r).Value = .Dgv2(17, 79).Value
                                .Dgv3(22, r).Value = .Dgv2(17, 82).Value
                            End If
                            .Dgv3(24, r).Value = .Dgv3(6, hr - 1).Value
                            .Dgv3(25, r).Value = .Dgv3(7, hr - 1).Value
                            If .Dgv2(17, 75).Value = "1" Then
                                If masuTate(hr) <> 3000 Then
                                    .Dgv3(26, r).Value = masuTate(hr) / 2000 * 0.04 * zoku * tatekan
                                Else
                                    .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 0.04 * zoku * tatekan
                                End If
                            Else
                                .Dgv3(26, r).Value = .Dgv2(17, 77).Value / 2000 * 0.04 * zoku * tatekan
                            End If
                            .Dgv3(28, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While
                    zoku = zoku + 1
                End While
            End With

        Catch ex As Exception
            MessageBox.Show(era + "M5")
        End Try
    End Sub

    ''' <summary>
    ''' Fills Dgv3 row r, which the caller sets, from the end of row r − 1 along the current
    ''' heading. The end point moves length × Hei. Columns 8 and 9 start Han from the previous end,
    ''' and columns 10 and 11 run a further length × Hei − Han − Han2, stopping Han2 short of the
    ''' end.
    ''' </summary>
    Public Sub SinCos()
        With Form1

            ' For example, previous end (50, 0), length 3, Hei 10, heading 90, Han 1 and Han2 1.5
            ' give an end near (50, 30), a trimmed start near (50, 1) and a trimmed end near (50,
            ' 28.5).
            .Dgv3(6, r).Value = (.Dgv3(6, r - 1).Value) + (Eda(no)(12, hr).Value) * Hei * Math.Cos((Hougaku * Math.PI) / 180)
            .Dgv3(7, r).Value = (.Dgv3(7, r - 1).Value) + (Eda(no)(12, hr).Value) * Hei * Math.Sin((Hougaku * Math.PI) / 180)

            .Dgv3(8, r).Value = (.Dgv3(6, r - 1).Value) + (Han * (Math.Cos((Hougaku * Math.PI) / 180)))
            .Dgv3(9, r).Value = (.Dgv3(7, r - 1).Value) + (Han * (Math.Sin((Hougaku * Math.PI) / 180)))

            .Dgv3(10, r).Value = (.Dgv3(8, r).Value) + ((Eda(no)(12, hr).Value * Hei - Han - Han2) * (Math.Cos((Hougaku * Math.PI) / 180)))
            .Dgv3(11, r).Value = (.Dgv3(9, r).Value) + ((Eda(no)(12, hr).Value * Hei - Han - Han2) * (Math.Sin((Hougaku * Math.PI) / 180)))
        End With


    End Sub


    ''' <summary>
    ''' Chooses the sign of Hei. A numeric Dgv1(16,100) takes priority over Dgv2(17,61). A numeric
    ''' value other than 1 or 2, or a Dgv2(1,300) mode other than "end1" or "end16", leaves Hei
    ''' unchanged.
    ''' </summary>
    Public Sub RLhandan()
        Dim ang As Single

        With Form1

            ' Under "end1", value 1 (or a non-numeric Dgv2(17,61)) gives a positive Hei when no is
            ' 0 and a negative one otherwise, and value 2 reverses this. For example, HeiSyuku
            ' 0.01, value 2 and no = 0 give Hei = −10.
            If .Dgv2(1, 300).Value = "end1" Then
                If Single.TryParse(.Dgv1(16, 100).Value, ang) = True Then
                    If .Dgv1(16, 100).Value = 1 Then
                        If no = 0 Then
                            Hei = HeiSyuku * 1000
                        Else
                            Hei = HeiSyuku * -1000

                        End If
                    ElseIf .Dgv1(16, 100).Value = 2 Then
                        If no = 0 Then
                            Hei = HeiSyuku * -1000
                        Else
                            Hei = HeiSyuku * 1000

                        End If
                    End If
                Else
                    If Single.TryParse(.Dgv2(17, 61).Value, ang) = False Then
                        If no = 0 Then
                            Hei = HeiSyuku * 1000
                        Else
                            Hei = HeiSyuku * -1000
                        End If

                    ElseIf .Dgv2(17, 61).Value = 1 Then
                        If no = 0 Then
                            Hei = HeiSyuku * 1000
                        Else
                            Hei = HeiSyuku * -1000
                        End If

                    ElseIf .Dgv2(17, 61).Value = 2 Then
                        If no = 0 Then
                            Hei = HeiSyuku * -1000
                        Else
                            Hei = HeiSyuku * 1000
                        End If
                    End If
                End If
            ' Under "end16" no is not consulted: 1 or a non-numeric Dgv2(17,61) gives a negative
            ' Hei, and 2 a positive one.
            ElseIf .Dgv2(1, 300).Value = "end16" Then
                If Single.TryParse(.Dgv1(16, 100).Value, ang) = True Then
                    If .Dgv1(16, 100).Value = 1 Then
                        Hei = HeiSyuku * -1000

                    ElseIf .Dgv1(16, 100).Value = 2 Then
                        Hei = HeiSyuku * 1000

                    End If
                Else
                    If Single.TryParse(.Dgv2(17, 61).Value, ang) = False Then
                        Hei = HeiSyuku * -1000

                    ElseIf .Dgv2(17, 61).Value = 1 Then
                        Hei = HeiSyuku * -1000

                    ElseIf .Dgv2(17, 61).Value = 2 Then
                        Hei = HeiSyuku * 1000

                    End If
                End If
            End If
        End With


    End Sub

    ''' <summary>
    ''' Writes the label for point 0 only when no is 0 and Eda(no)(0,0) is not empty. hr is left at
    ''' 0.
    ''' </summary>
    Public Sub MojiNo1()
        hr = 0
        Dim Hensu As Single

        With Form1
            If no = 0 Then
                If Eda(no)(0, hr).Value <> "" Then
                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(50, r).Value, Hensu) = False Then
                            ' Label x is twice Han1, read back from Dgv3(8,0), and negated when
                            ' Hei is negative. Since Han1 carries Hei's sign, both cases give 2 ×
                            ' |Han1| for a positive width; for example, Han1 = −1.5 gives 3. A
                            ' zero Hei writes no coordinates.
                            If Hei > 0 Then
                                .Dgv3(45, r).Value = .Dgv3(8, hr).Value * 2
                                .Dgv3(46, r).Value = .Dgv3(9, hr).Value
                            ElseIf Hei < 0 Then
                                .Dgv3(45, r).Value = .Dgv3(8, hr).Value * -2
                                .Dgv3(46, r).Value = .Dgv3(9, hr).Value
                            End If
                            .Dgv3(49, r).Value = CStr(Eda(no)(0, hr).Value)
                            .Dgv3(50, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' Writes the label for point hr beyond the end of segment row hr − 1 when column 0 of that row
    ''' is not empty.
    ''' </summary>
    Public Sub MojiNo2()
        Dim Hensu As Single

        With Form1
            If Eda(no)(0, hr).Value <> "" Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(50, r).Value, Hensu) = False Then
                        If Hei > 0 Then
                            ' (6,7) − (10,11) is Han2 along the heading, so the label sits 2 ×
                            ' Han2 past the end. Negating the offset when Hei is negative keeps it
                            ' ahead of the end. For example, end (50, 30) and trimmed end (50,
                            ' 28.5) give (50, 33).
                            .Dgv3(45, r).Value = .Dgv3(6, hr - 1).Value + ((.Dgv3(6, hr - 1).Value - .Dgv3(10, hr - 1).Value) * 2)
                            .Dgv3(46, r).Value = .Dgv3(7, hr - 1).Value + ((.Dgv3(7, hr - 1).Value - .Dgv3(11, hr - 1).Value) * 2)
                        ElseIf Hei < 0 Then
                            .Dgv3(45, r).Value = .Dgv3(6, hr - 1).Value - ((.Dgv3(6, hr - 1).Value - .Dgv3(10, hr - 1).Value) * 2)
                            .Dgv3(46, r).Value = .Dgv3(7, hr - 1).Value - ((.Dgv3(7, hr - 1).Value - .Dgv3(11, hr - 1).Value) * 2)
                        Else
                            .Dgv3(45, r).Value = .Dgv3(6, hr - 1).Value + ((.Dgv3(6, hr - 1).Value - .Dgv3(10, hr - 1).Value) * 2)
                            .Dgv3(46, r).Value = .Dgv3(7, hr - 1).Value + ((.Dgv3(7, hr - 1).Value - .Dgv3(11, hr - 1).Value) * 2)

                        End If

                        .Dgv3(49, r).Value = CStr(Eda(no)(0, hr).Value)
                        .Dgv3(50, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With

    End Sub


    ''' <summary>
    ''' The table text uses column 52 for x, 53 for y, 54 for the text and 57 as the fill marker.
    ''' Row 0 sits at −800 × noR, and this cell holds Eda(no)(0,0) at x 0 only when Eda(no)(7,0) is
    ''' numeric.
    ''' </summary>
    Public Sub Hyou0HikiN01()
        Dim ta As Single
        With Form1
            If Single.TryParse(Eda(no)(7, 0).Value, ta) = True Then

                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "0"
                        .Dgv3(53, r).Value = 0 + -800 * noR
                        .Dgv3(54, r).Value = CStr(Eda(no)(0, 0).Value)
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the level difference between row 0 and the reference row Ten, in hundredths and
    ''' rounded half away from zero. For example, 10.50 − 10.25 gives 25, written "(+25)"; zero is
    ''' written "(±0)".
    ''' </summary>
    Public Sub HyouHikiTenN01()
        Dim kouteisa As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, kouteisa) = False Then
                    .Dgv3(52, r).Value = "1000"
                    .Dgv3(53, r).Value = 0 + -800 * noR
                    ' kouteisa serves as the TryParse output above and is reassigned here, so the
                    ' parsed value is not used.
                    kouteisa = Math.Round((Eda(no)(11, 0).Value - .Dgv1(11, Ten).Value) * 100, MidpointRounding.AwayFromZero)
                    If kouteisa > 0 Then
                        .Dgv3(54, r).Value = "(+" & kouteisa & ")"
                    ElseIf kouteisa < 0 Then
                        .Dgv3(54, r).Value = "(" & kouteisa & ")"
                    ElseIf kouteisa = 0 Then
                        .Dgv3(54, r).Value = "(" & "±" & 0 & ")"
                    End If

                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub
    ''' <summary>
    ''' Writes row 0's label text and column-4 text, joined by a space, at x 2400 when Eda(no)(7,0)
    ''' is numeric.
    ''' </summary>
    Public Sub Hyou1N01()
        Dim ta As Single
        With Form1
            If Single.TryParse(Eda(no)(7, 0).Value, ta) = True Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "2400"
                        .Dgv3(53, r).Value = 0 + -800 * noR
                        .Dgv3(54, r).Value = Eda(no)(1, 0).Value & " " & Eda(no)(4, 0).Value
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes row 0's column 5 at x 6600 without the column-7 test. A non-numeric value leaves ss
    ''' at 0 and shows "0.0"; "##0.0" keeps one decimal, so 12.34 shows "12.3".
    ''' </summary>
    Public Sub Hyou5N01()
        Dim ta, ss As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = "6600"
                    .Dgv3(53, r).Value = 0 + -800 * noR
                    If Single.TryParse(Eda(no)(5, 0).Value, ta) = True Then
                        ss = Eda(no)(5, 0).Value
                    End If
                    .Dgv3(54, r).Value = Format(ss, "##0.0")
                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub
    ''' <summary>
    ''' Writes row 0's column 6 at x 7800, only when that cell is numeric.
    ''' </summary>
    Public Sub Hyou6N01()
        Dim ta, ss As Single
        With Form1
            If Single.TryParse(Eda(no)(6, 0).Value, ta) = True Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "7800"
                        .Dgv3(53, r).Value = 0 + -800 * noR
                        If Single.TryParse(Eda(no)(6, 0).Value, ta) = True Then
                            ss = Eda(no)(6, 0).Value
                        End If
                        .Dgv3(54, r).Value = Format(ss, "##0.0")
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub

    ''' <summary>
    ''' Later rows sit at y = −800 × (hr + noR); for example, hr 2 and noR 7 give −7200. This cell
    ''' holds column 0 at x 0 when column 7 is numeric.
    ''' </summary>
    Public Sub HyouHiki0()
        Dim ta As Single
        With Form1
            If Single.TryParse(Eda(no)(7, hr).Value, ta) = True Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "0"
                        .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                        .Dgv3(54, r).Value = CStr(Eda(no)(0, hr).Value)
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the level difference of row hr against Dgv1(11, Ten), with the same rounding and sign
    ''' format as HyouHikiTenN01.
    ''' </summary>
    Public Sub HyouTenHiki()
        Dim kouteisa, ta As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = "1000"
                    .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                    kouteisa = Math.Round((Eda(no)(11, hr).Value - .Dgv1(11, Ten).Value) * 100, MidpointRounding.AwayFromZero)
                    If kouteisa > 0 Then
                        .Dgv3(54, r).Value = "(+" & kouteisa & ")"
                    ElseIf kouteisa < 0 Then
                        .Dgv3(54, r).Value = "(" & kouteisa & ")"
                    ElseIf kouteisa = 0 Then
                        .Dgv3(54, r).Value = "(" & "±" & 0 & ")"
                    End If

                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub

    ''' <summary>
    ''' Writes row hr's label and column-4 text at x 2400 when column 7 is numeric.
    ''' </summary>
    Public Sub Hyou1()
        Dim ta As Single
        With Form1
            If Single.TryParse(Eda(no)(7, hr).Value, ta) = True Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "2400"
                        .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                        .Dgv3(54, r).Value = Eda(no)(1, hr).Value & " " & Eda(no)(4, hr).Value
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes at x 6600. For no = 6 it shows column 6 when that is numeric and falls back to column
    ''' 5; for other no values it shows column 5, or "0.0" when that is not numeric.
    ''' </summary>
    Public Sub Hyou5()
        Dim ta, ss As Single
        With Form1
            If no = 6 Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "6600"
                        .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                        If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                            ss = Eda(no)(6, hr).Value
                        Else
                            ss = Eda(no)(5, hr).Value
                        End If

                        .Dgv3(54, r).Value = Format(ss, "##0.0")
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            Else
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = "6600"
                        .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                        If Single.TryParse(Eda(no)(5, hr).Value, ta) = True Then
                            ss = Eda(no)(5, hr).Value
                        End If
                        .Dgv3(54, r).Value = Format(ss, "##0.0")
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While

            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes at x 7800, only when column 6 is numeric. For no = 6 it shows column 5 instead, so
    ''' together with Hyou5 the two values trade places.
    ''' </summary>
    Public Sub Hyou6()
        Dim ta, ss As Single
        With Form1
            If no = 6 Then
                If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                            .Dgv3(52, r).Value = "7800"
                            .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                            If Single.TryParse(Eda(no)(5, hr).Value, ta) = True Then
                                ss = Eda(no)(5, hr).Value
                            End If
                            .Dgv3(54, r).Value = Format(ss, "##0.0")
                            .Dgv3(57, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While
                End If
            Else
                If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                            .Dgv3(52, r).Value = "7800"
                            .Dgv3(53, r).Value = 0 + (hr * -800) + (-800 * noR)
                            If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                                ss = Eda(no)(6, hr).Value
                            End If
                            .Dgv3(54, r).Value = Format(ss, "##0.0")
                            .Dgv3(57, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Writes the segment text at x 2400, 400 units above the row baseline: columns 16 and 15, then
    ''' the ratio from 14, then the length from 12. With Dgv2(17,29) = "2", column 14 is shown per
    ''' thousand, so 1.5 becomes "15/1000" instead of "1.5/100".
    ''' </summary>
    Public Sub Kankan()
        Dim ta As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = "2400"
                    .Dgv3(53, r).Value = 400 + (hr * -800) + (-800 * noR)
                    If .Dgv2(17, 29).Value = "1" Then
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value & "/100" & "  " & Eda(no)(12, hr).Value
                    ElseIf .Dgv2(17, 29).Value = "2" Then
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value * 10 & "/1000" & "  " & Eda(no)(12, hr).Value

                    Else
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value & "/100" & "  " & Eda(no)(12, hr).Value
                    End If

                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub

    ''' <summary>
    ''' Draws the table ruling into columns 16 to 19 (x1, y1, x2, y2) with marker column 20, offset
    ''' by noSr rather than noR. For each row k with a numeric column 7, this block writes a
    ''' horizontal line from x −200 to 8900 at 400 − 800 × (k + noSr).
    ''' </summary>
    Public Sub HyouSen()
        Dim ang As Single
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = -200

                        .Dgv3(17, r).Value = 400 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = 8900

                        .Dgv3(19, r).Value = 400 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While
        End With
        ' A second horizontal line for each row, at −800 × (k + noSr).
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = -200

                        .Dgv3(17, r).Value = 0 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = 8900

                        .Dgv3(19, r).Value = 0 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While
        End With
        ' The left border for each row at x −200, from 400 down to 0 relative to the row.
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = -200

                        .Dgv3(17, r).Value = 400 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = -200

                        .Dgv3(19, r).Value = 0 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While
        End With
        ' The lower half of the left border, down to −400, is drawn only while the next row's
        ' column 7 is also numeric.
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr + 1).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = -200

                        .Dgv3(17, r).Value = 0 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = -200

                        .Dgv3(19, r).Value = -400 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While

        End With
        ' The right border at x 8900, from 400 down to 0 relative to the row.
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = 8900

                        .Dgv3(17, r).Value = 400 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = 8900

                        .Dgv3(19, r).Value = 0 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While

        End With
        ' The lower half of the right border, again only while the next row exists.
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr + 1).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = 8900

                        .Dgv3(17, r).Value = 0 + (-800 * (Sr + noSr))

                        .Dgv3(18, r).Value = 8900

                        .Dgv3(19, r).Value = -400 + (-800 * (Sr + noSr))


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While
            ' Sr here counts rows whose following row is numeric. When rows 0 to n − 1 are numeric
            ' and row n is not, noSr grows by n + 1.
            noSr = noSr + Sr + 2
        End With
    End Sub

    ''' <summary>
    ''' Writes row 0's width and height text at x 500, y −400 − 800 × noR. ta is the Dgv2 default
    ''' width divided by 10 (row 69 for a Kokyourow row, 77 otherwise) when masuTate is missing, not
    ''' numeric or "3000". A masuTate from 10 to 99 is used as it is, and one from 100 to 999 is
    ''' divided by 10. For example, "300" with column 5 = 12.5 gives "30×H12.5".
    ''' </summary>
    Public Sub HikiNaikeiN01()
        Dim ta, yakann As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = "500"
                    .Dgv3(53, r).Value = -400 + (-800 * noR)

                    If Single.TryParse(masuTate(0), yakann) = False Then
                        If Kokyourow(0) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If
                    ElseIf masuTate(0) = "3000" Then
                        If Kokyourow(0) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If
                    ElseIf masuTate(0) >= 10 And masuTate(0) < 100 Then
                        ta = masuTate(0)
                    ElseIf masuTate(0) >= 100 And masuTate(0) < 1000 Then
                        ta = masuTate(0) / 10
                    Else
                        If Kokyourow(0) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If

                    End If

                    .Dgv3(54, r).Value = ta & "×H" & Format(CSng(Eda(no)(5, 0).Value), "##0.0")
                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub

    ''' <summary>
    ''' Writes row 0's column 6 at x 2700, y −400 − 800 × noR, only when that cell is numeric.
    ''' </summary>
    Public Sub Hikihyou6No1()
        Dim ta, ss As Single
        With Form1

            If Single.TryParse(Eda(no)(6, 0).Value, ta) = True Then
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                        .Dgv3(52, r).Value = 2700
                        .Dgv3(53, r).Value = -400 + (-800 * noR)
                        If Single.TryParse(Eda(no)(6, 0).Value, ta) = True Then
                            ss = Eda(no)(6, 0).Value
                        End If
                        .Dgv3(54, r).Value = Format(ss, "##0.0")
                        .Dgv3(57, r).Value = 100
                        Exit While
                    End If
                    r = r + 1
                End While
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the width and height text for row hr at x 500, with the same ta rules as
    ''' HikiNaikeiN01 applied to masuTate(hr) and Kokyourow(hr).
    ''' </summary>
    Public Sub HikiNaikei()
        Dim ta, yakann As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = 500
                    .Dgv3(53, r).Value = -400 + (hr * -800) + (-800 * noR)

                    If Single.TryParse(masuTate(hr), yakann) = False Then


                        If Kokyourow(hr) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If
                    ElseIf masuTate(hr) = "3000" Then
                        If Kokyourow(hr) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If
                    ElseIf masuTate(hr) >= 10 And masuTate(hr) < 100 Then
                        ta = masuTate(hr)
                    ElseIf masuTate(hr) >= 100 And masuTate(hr) < 1000 Then
                        ta = masuTate(hr) / 10
                    Else
                        If Kokyourow(hr) = 1 Then
                            ta = .Dgv2(17, 69).Value / 10

                        Else
                            ta = .Dgv2(17, 77).Value / 10

                        End If

                    End If

                    ' For no = 6 the height comes from column 6 when that is numeric, otherwise
                    ' from column 5. A non-numeric value makes CSng throw into HeimenHyomoji's
                    ' handler.
                    If no = 6 Then
                        If Single.TryParse(Eda(no)(6, hr).Value, yakann) = True Then
                            .Dgv3(54, r).Value = ta & "×H" & Format(CSng(Eda(no)(6, hr).Value), "##0.0")
                            .Dgv3(57, r).Value = 100
                        Else
                            .Dgv3(54, r).Value = ta & "×H" & Format(CSng(Eda(no)(5, hr).Value), "##0.0")
                            .Dgv3(57, r).Value = 100
                        End If
                    Else
                        .Dgv3(54, r).Value = ta & "×H" & Format(CSng(Eda(no)(5, hr).Value), "##0.0")
                        .Dgv3(57, r).Value = 100
                    End If

                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub
    ''' <summary>
    ''' Writes at x 2700 when column 6 is numeric. As in Hyou6, no = 6 shows column 5 there instead.
    ''' </summary>
    Public Sub Hikihyou6()
        Dim ta, ss As Single
        With Form1
            If no = 6 Then
                If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                            .Dgv3(52, r).Value = 2700
                            .Dgv3(53, r).Value = -400 + (hr * -800) + (-800 * noR)
                            If Single.TryParse(Eda(no)(5, hr).Value, ta) = True Then
                                ss = Eda(no)(5, hr).Value
                            End If
                            .Dgv3(54, r).Value = Format(ss, "##0.0")
                            .Dgv3(57, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While

                End If
            Else
                If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                    Dim max As Integer = .Dgv3.RowCount - 2
                    r = 0
                    While r <= max
                        If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                            .Dgv3(52, r).Value = 2700
                            .Dgv3(53, r).Value = -400 + (hr * -800) + (-800 * noR)
                            If Single.TryParse(Eda(no)(6, hr).Value, ta) = True Then
                                ss = Eda(no)(6, hr).Value
                            End If
                            .Dgv3(54, r).Value = Format(ss, "##0.0")
                            .Dgv3(57, r).Value = 100
                            Exit While
                        End If
                        r = r + 1
                    End While

                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the same segment text as Kankan, but at x 4400.
    ''' </summary>
    Public Sub HikiKankan()
        Dim ta As Single
        With Form1
            Dim max As Integer = .Dgv3.RowCount - 2
            r = 0
            While r <= max
                If Single.TryParse(.Dgv3(57, r).Value, ta) = False Then
                    .Dgv3(52, r).Value = 4400
                    .Dgv3(53, r).Value = 400 + (hr * -800) + (-800 * noR)
                    If .Dgv2(17, 29).Value = "1" Then
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value & "/100" & "  " & Eda(no)(12, hr).Value
                    ElseIf .Dgv2(17, 29).Value = "2" Then
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value * 10 & "/1000" & "  " & Eda(no)(12, hr).Value

                    Else
                        .Dgv3(54, r).Value = Eda(no)(16, hr).Value & Eda(no)(15, hr).Value & " " & Eda(no)(14, hr).Value & "/100" & "  " & Eda(no)(12, hr).Value
                    End If

                    .Dgv3(57, r).Value = 100
                    Exit While
                End If
                r = r + 1
            End While
        End With
    End Sub

    ''' <summary>
    ''' Draws the variant ruling with its own offset, noSrh. The local Sr hides the module field, so
    ''' HyouSen's counter is untouched. Each row with a numeric column 7 gets a line from x −500 to
    ''' 3700 at −800 × (k + noSrh).
    ''' </summary>
    Public Sub HikiSen()
        Dim Sr As Integer
        Dim ang As Single
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = -500

                        .Dgv3(17, r).Value = 0 - 800 * (Sr + noSrh)

                        .Dgv3(18, r).Value = 3700

                        .Dgv3(19, r).Value = 0 - 800 * (Sr + noSrh)


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While

        End With
        ' Shorter lines from x 4200 to 8500 at −400 − 800 × (k + noSrh), only while the next row's
        ' column 7 is numeric.
        With Form1
            Sr = 0
            While Single.TryParse(Eda(no)(7, Sr + 1).Value, ang) = True
                Dim max As Integer = .Dgv3.RowCount - 2
                r = 0
                While r <= max
                    If Single.TryParse(.Dgv3(20, r).Value, ang) = False Then
                        .Dgv3(16, r).Value = 4200

                        .Dgv3(17, r).Value = -400 - 800 * (Sr + noSrh)

                        .Dgv3(18, r).Value = 8500

                        .Dgv3(19, r).Value = -400 - 800 * (Sr + noSrh)


                        .Dgv3(20, r).Value = 100

                        Exit While
                    End If

                    r = r + 1
                End While

                Sr = Sr + 1
            End While
            ' For rows 0 to n − 1 numeric, noSrh grows by n + 1, as noSr does in HyouSen.
            noSrh = noSrh + Sr + 2
        End With


    End Sub

    ''' <summary>
    ''' Computes the end of segment rg of the small plan, scaled by Miniheimensyuku with no × 1000
    ''' and no side sign. rg = 2 assumes segment 1 runs from the origin along +x. rg ≥ 3 chains from
    ''' the end stored by the previous call, so calls must go in rg order starting at 2. rg below 2
    ''' leaves endx and endy unchanged. Example: L1 = 10, L2 = 5, scale 2 and MiniHougaku 90 give
    ''' endx ≈ 20 and endy = 10.
    ''' </summary>
    Public Sub MiniSinCos()
        With Form1
            If rg = 2 Then
                endx = (Eda(no)(12, 2).Value * Miniheimensyuku * (Math.Cos((MiniHougaku * Math.PI) / 180))) + Eda(no)(12, 1).Value * Miniheimensyuku

                ' The new end is stored in shinmotox and shinmotoy for the next call; motox and
                ' motoy receive it only in the rg ≥ 3 branch.
                shinmotox = endx
                endy = (Eda(no)(12, 2).Value * Miniheimensyuku * (Math.Sin((MiniHougaku * Math.PI) / 180)))

                shinmotoy = endy
            ElseIf rg >= 3 Then
                motox = shinmotox
                motoy = shinmotoy
                endx = motox + (Eda(no)(12, rg).Value * Miniheimensyuku * (Math.Cos((MiniHougaku * Math.PI) / 180)))

                shinmotox = endx
                endy = motoy + (Eda(no)(12, rg).Value * Miniheimensyuku * (Math.Sin((MiniHougaku * Math.PI) / 180)))

                shinmotoy = endy
            End If
        End With
    End Sub
    ''' <summary>
    ''' Applies the turn stored on row rg − 1 to MiniHougaku and then computes segment rg, so rg
    ''' must be at least 1. MiniHougaku is not reset here and keeps turning across calls.
    ''' </summary>
    Public Sub MiniHeimen()
        Dim ang2 As Single
        Try
            With Form1

                ' Under "end1" a right turn subtracts and under "end16" it adds, which is the
                ' reverse of X1y1x2y2No2's rule when no is 0; no is not consulted here. A
                ' non-numeric angle, or direction text other than "右" or "左", keeps the heading.
                If Eda(no)(4, rg - 1).Value = "右" Then
                    If Single.TryParse(Eda(no)(3, rg - 1).Value, ang2) = False Then
                        MiniSinCos()
                    Else
                        If .Dgv2(1, 300).Value = "end1" Then
                            MiniHougaku = MiniHougaku - Eda(no)(3, rg - 1).Value
                        ElseIf .Dgv2(1, 300).Value = "end16" Then
                            MiniHougaku = MiniHougaku + Eda(no)(3, rg - 1).Value
                        End If
                        MiniSinCos()
                    End If
                ElseIf Eda(no)(4, rg - 1).Value = "左" Then
                    If Single.TryParse(Eda(no)(3, rg - 1).Value, ang2) = False Then
                        MiniSinCos()
                    Else
                        If .Dgv2(1, 300).Value = "end1" Then
                            MiniHougaku = MiniHougaku + Eda(no)(3, rg - 1).Value
                        ElseIf .Dgv2(1, 300).Value = "end16" Then
                            MiniHougaku = MiniHougaku - Eda(no)(3, rg - 1).Value
                        End If
                        MiniSinCos()
                    End If
                Else
                    MiniSinCos()
                End If

            End With

        Catch ex As Exception

            ' On any exception the message is shown, and endx and endy keep whatever values
            ' MiniSinCos last stored.
            MessageBox.Show(era + "M5")
        End Try
    End Sub

End Module
