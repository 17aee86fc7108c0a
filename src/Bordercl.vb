''' <summary>
''' Turns numbered shape selections from isets into two sampled edge profiles and maps them into
''' drawing coordinates. The constructor runs init, which sizes border1 and border3 from isets.
''' borderinst then evaluates two shape selections per sample through func and func1, adds them,
''' caps the sum at contleftd and tapers it toward the midline into rows 1 and 3 of border3.
''' borderinstal1 fills Border with paired edge points and resul fills rtn with one closed outline.
''' Both read border3, so borderinst must run first and again after the settings change. The profile
''' functions share the shpparam fields and midlx, and most build their curves from directline and
''' ellipse.
''' </summary>
Class Bordercl
    ''' <summary>
    ''' Copies of isets values. contup is the number of samples per edge. shapes and shpparam1..3
    ''' hold whichever shape selection the profile functions are evaluating at the moment, and each
    ''' borderinst call overwrites them twice.
    ''' </summary>
    Private shpparam2, contleft, contup, dcontup, shpparam1, shpparam3, shapes As Integer
    ''' <summary>
    ''' contupd = contup - 1 is the last sample index the loops reach. contleftd = contleft + 1 is
    ''' the full depth that profile values are scaled against. With contup 101 and contleft 99, both
    ''' come to 100.
    ''' </summary>
    Private contupd, contleftd As Integer
    ''' <summary>
    ''' Middle sample index, set to contupd / 2 by init; symmetric profiles fold or peak here.
    ''' </summary>
    Private midlx As Double
    ''' <summary>
    ''' Rows 1 and 3 hold the final depth of each edge for samples 0..contupd; this class writes
    ''' only those two rows.
    ''' </summary>
    Private border3(,) As Single
    ''' <summary>
    ''' Keeps the first shape selection's raw depths, so borderinst can add them to the second
    ''' selection after border3 has been recomputed.
    ''' </summary>
    Private border1(,) As Single
    ''' <summary>
    ''' Fills Border(1..contup) with one point pair per sample: (x, y) comes from row 1 and (x1, y1)
    ''' from row 3 of border3, scaled into a logicalX by logicalY box that starts at beginlogicalX,
    ''' beginlogicalY. The distort setting narrows the usable width and shifts one edge sideways.
    ''' povorxy chooses the sample order and, in the second orientation, the side that depths are
    ''' measured from.
    ''' </summary>
    Public Sub borderinstal1(ByVal logicalX As Integer, ByVal logicalY As Integer, ByVal beginlogicalX As Integer, ByVal beginlogicalY As Integer)

        Dim z As Single
        ' z is the distortion as a fraction of the width: distort 30 or 70 both give 0.2, and
        ' distort 50 gives 0.
        z = Math.Abs(50 - isets.distort) / 100
        Dim i As Integer
        Dim k, m As Double
        Dim smsl, smsp As Single
        Dim koef, param1, param2, param3D As Single

        ' The width shrinks to koef, and the width freed goes to one edge as an offset. With
        ' logicalX 200 and distort 30, koef is 160, param2 is 0 and param3D is 40, so the row-3
        ' edge starts 40 units right of the row-1 edge. Distort 70 moves the row-1 edge instead.
        koef = logicalX * (1 - z)
        param1 = koef - 1
        If 50 - isets.distort > 0 Then
            param2 = 0
            param3D = logicalX * z
        Else
            param2 = logicalX * z
            param3D = 0
        End If


        ' ReDim without Preserve drops earlier contents. The loops write indexes 1 to contupd + 1
        ' = contup, one per sample, so index 0 is not written here.
        ReDim Border(0 To contup)
        ' Samples run along x in steps of k across koef - 1, and depths become y through m =
        ' (logicalY - 1) / contleftd. With logicalY 201 and contleftd 101, m is 2. Then border3(1,
        ' i) = 10 gives y = beginlogicalY + 20, and border3(3, i) = 5 gives y1 = beginlogicalY +
        ' 192, because the second edge is measured from the far side.
        If isets.orientxy = 1 Then
            k = (koef - 1) / contupd
            m = (logicalY - 1) / contleftd
            smsl = beginlogicalX + param2
            smsp = beginlogicalX + param3D
            For i = 0 To contupd
                Border(i + 1).x = smsl + i * k
                Border(i + 1).x1 = smsp + i * k
            Next
            ' Values 1 and 3 take the samples in order, and 2 and 4 take them in reverse (contupd
            ' - i). Any other value assigns no y fields.
            Select Case isets.povorxy
                Case 1, 3
                    For i = 0 To contupd
                        Border(i + 1).y = beginlogicalY + border3(1, i) * m
                        Border(i + 1).y1 = beginlogicalY + (contleftd - border3(3, i)) * m
                    Next
                Case 2, 4
                    For i = 0 To contupd
                        Border(i + 1).y = beginlogicalY + border3(1, contupd - i) * m
                        Border(i + 1).y1 = beginlogicalY + (contleftd - border3(3, contupd - i)) * m
                    Next
                Case Else
            End Select
        Else
            k = (logicalY - 1) / (contupd)
            m = (koef - 1) / contleftd
            smsl = beginlogicalY + 1
            For i = 0 To contupd
                smsp = smsl + i * k
                Border(i + 1).y = smsp
                Border(i + 1).y1 = smsp
            Next
            Select Case isets.povorxy
                Case 1
                    For i = 0 To contupd
                        Border(i + 1).x = beginlogicalX + param2 + border3(1, i) * m
                        Border(i + 1).x1 = beginlogicalX + param3D + (contleftd - border3(3, i)) * m
                    Next
                Case 2
                    For i = 0 To contupd
                        Border(i + 1).x = beginlogicalX + param2 + border3(1, contupd - i) * m
                        Border(i + 1).x1 = beginlogicalX + param3D + (contleftd - border3(3, contupd - i)) * m
                    Next
                ' Cases 3 and 4 subtract the scaled depth from param1, so depths are measured from
                ' the right side of the width; case 4 also reverses the sample order. A povorxy
                ' outside 1..4 assigns no x fields.
                Case 3
                    For i = 0 To contupd
                        Border(i + 1).x = beginlogicalX + param2 + (param1 - border3(1, i) * m)
                        Border(i + 1).x1 = beginlogicalX + param3D + (param1 - (contleftd - border3(3, i)) * m)
                    Next
                Case 4
                    For i = 0 To contupd
                        Border(i + 1).x = beginlogicalX + param2 + (param1 - border3(1, contupd - i) * m)
                        Border(i + 1).x1 = beginlogicalX + param3D + (param1 - (contleftd - border3(3, contupd - i)) * m)
                    Next
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Builds one closed outline in rtn from the same border3 depths. rtn(0..contup-1) walks the
    ''' row-1 edge forward, rtn(contup..2*contup-1) walks the row-3 edge back, and rtn(2*contup)
    ''' repeats the start. With contup 4, i = 0..3 fills rtn(0..3) and rtn(7) down to rtn(4), and
    ''' rtn(8) copies rtn(0).
    ''' </summary>
    Public Sub resul(ByVal logicalX As Integer, ByVal logicalY As Integer, ByVal beginlogicalX As Integer, ByVal beginlogicalY As Integer)
        Dim z As Single
        z = Math.Abs(50 - isets.distort) / 100
        Dim i As Integer
        Dim k, m As Double
        Dim smsl, smsp As Single
        Dim koef, param1, param2, param3D As Single

        koef = logicalX * (1 - z)
        param1 = koef - 1
        If 50 - isets.distort > 0 Then
            param2 = 0
            param3D = logicalX * z
        Else
            param2 = logicalX * z
            param3D = 0
        End If

        ReDim rtn(0 To contup * 2)



        If isets.orientxy = 1 Then
            ' param1 equals koef - 1, so the x step is the same as in borderinstal1.
            k = (param1) / contupd
            m = (logicalY - 1) / contleftd
            smsl = beginlogicalX + param2
            smsp = beginlogicalX + param3D
            For i = 0 To contupd
                rtn(i).x = smsl + i * k
                rtn(2 * contup - 1 - i).x = smsp + i * k
            Next
            Select Case isets.povorxy
                Case 1
                    For i = 0 To contupd
                        rtn(i).y = beginlogicalY + border3(1, i) * m
                        rtn(2 * contup - 1 - i).y = beginlogicalY + (contleftd - border3(3, i)) * m
                    Next
                Case 2
                    For i = 0 To contupd
                        rtn(i).y = beginlogicalY + border3(1, contupd - i) * m
                        rtn(2 * contup - 1 - i).y = beginlogicalY + (contleftd - border3(3, contupd - i)) * m
                    Next
                ' Unlike borderinstal1, cases 3 and 4 here swap rows 1 and 3. The row-3 depth then
                ' forms the leading edge, and the row-1 depth, measured from the far side, forms
                ' the returning one.
                Case 3
                    For i = 0 To contupd
                        rtn(i).y = beginlogicalY + border3(3, i) * m
                        rtn(2 * contup - 1 - i).y = beginlogicalY + (contleftd - border3(1, i)) * m
                    Next
                Case 4
                    For i = 0 To contupd
                        rtn(i).y = beginlogicalY + border3(3, contupd - i) * m
                        rtn(2 * contup - 1 - i).y = beginlogicalY + (contleftd - border3(1, contupd - i)) * m
                    Next
                Case Else
            End Select
        ElseIf isets.orientxy = 0 Then
            k = (logicalY - 1) / contupd
            m = (koef - 1) / contleftd
            smsl = beginlogicalY + 1
            For i = 0 To contupd
                smsp = smsl + i * k
                rtn(i).y = smsp
                rtn(2 * contup - 1 - i).y = smsp
            Next
            Select Case isets.povorxy
                Case 1
                    For i = 0 To contupd
                        rtn(i).x = beginlogicalX + param2 + border3(1, i) * m
                        rtn(2 * contup - 1 - i).x = beginlogicalX + param3D + (contleftd - border3(3, i)) * m
                    Next
                Case 2
                    For i = 0 To contupd
                        rtn(i).x = beginlogicalX + param2 + border3(1, contupd - i) * m
                        rtn(2 * contup - 1 - i).x = beginlogicalX + param3D + (contleftd - border3(3, contupd - i)) * m
                    Next
                Case 3
                    For i = 0 To contupd
                        rtn(i).x = beginlogicalX + param2 + (param1 - border3(1, i) * m)
                        rtn(2 * contup - 1 - i).x = beginlogicalX + param3D + (param1 - (contleftd - border3(3, i)) * m)
                    Next
                Case 4
                    For i = 0 To contupd
                        rtn(i).x = beginlogicalX + param2 + (param1 - border3(1, contupd - i) * m)
                        rtn(2 * contup - 1 - i).x = beginlogicalX + param3D + (param1 - (contleftd - border3(3, contupd - i)) * m)
                    Next
            End Select
        End If
        ' The last point must equal the first to close the outline, which is why the array has one
        ' slot beyond the two edges.
        rtn(2 * contup).x = rtn(0).x
        rtn(2 * contup).y = rtn(0).y
    End Sub


    ''' <summary>
    ''' Computes border3 in three passes. The first shape selection is evaluated for every sample
    ''' and kept in border1. The second is evaluated into border3. Each sample then gets the sum of
    ''' both, capped at contleftd and pulled toward the midline by the prospect setting. func and
    ''' func1 read the shape fields, so each selection is copied into them just before its loop.
    ''' </summary>
    Public Sub borderinst()
        Dim i As Integer
        Dim h As Single
        Dim k, m As Single
        ReDim border1(0 To 4, 0 To contup)
        ReDim border3(0 To 4, 0 To contup)
        ' The first selection comes from shpar1..3 and shapes1.
        shpparam1 = isets.shpar1
        shpparam2 = isets.shpar2
        shpparam3 = isets.shpar3
        shapes = isets.shapes1
        For i = 0 To contupd

            border3(1, i) = func(i)
            border3(3, i) = func1(i)
        Next
        ' The copy is needed because the next loop overwrites border3 with the second selection.
        For i = 0 To contupd
            border1(1, i) = border3(1, i)
            border1(3, i) = border3(3, i)
        Next

        ' The second selection replaces the shared fields; it is evaluated fresh and then added to
        ' the first.
        shpparam1 = isets.shpparam1
        shpparam2 = isets.shpparam2
        shpparam3 = isets.shpparam3
        shapes = isets.shapes

        For i = 0 To contupd
            border3(1, i) = func(i)
            border3(3, i) = func1(i)
        Next

        ' h is the midline depth; the taper below scales each depth's distance from h.
        h = contleftd / 2

        ' k runs linearly from 1 at one end to 1 - m at the other. A prospect above 50 narrows
        ' toward i = contupd, one below 50 narrows toward i = 0, and 50 gives k = 1 everywhere.
        ' With contupd 99, contleftd 100 and prospect 75, m is 0.5, so at i = 99 a depth of 10
        ' becomes 50 - 40 * 0.5 = 30.
        For i = 0 To contupd
            If isets.prospect > 50 Then
                m = (isets.prospect - 50) / 50
                k = 1 - m * i / contupd
            Else
                m = (50 - isets.prospect) / 50
                k = 1 - m * (contupd - i) / contupd
            End If
            border3(1, i) = border3(1, i) + border1(1, i)
            ' The cap applies to the sum before tapering, so two deep selections cannot push an
            ' edge past the full depth.
            If border3(1, i) > contleftd Then
                border3(1, i) = contleftd
            End If
            border3(1, i) = h - (h - border3(1, i)) * k
            border3(3, i) = border3(3, i) + border1(3, i)
            If border3(3, i) > contleftd Then
                border3(3, i) = contleftd
            End If
            border3(3, i) = h - (h - border3(3, i)) * k
        Next
    End Sub
    ''' <summary>
    ''' Maps the shapes number to the profile for the row-1 edge. Several numbers share one
    ''' function; for example, 14, 18 and 27 all use dirlineoppozit. A number outside 0..41 leaves
    ''' the result at its default of 0.
    ''' </summary>
    Private Function func(ByVal i As Integer) As Single
        Select Case shapes
            Case 0
                func = fshapeRect(i)
            Case 1
                func = fromb0(i)
            Case 2
                func = f6grannic(i)
            Case 3
                func = Oval(i)
            Case 4
                func = triangle(i)
            Case 5
                func = crest(i)
            Case 6
                func = Zakrugl(i)
            Case 7
                func = Giperb(i)
            Case 8
                func = sif(i)
            Case 9
                func = colba(i)
            Case 10
                func = Ovall(i)
            Case 11
                func = triang(i)
            Case 12
                func = ugol11(i)
            Case 13
                func = ugol12(i)
            Case 14
                func = dirlineoppozit(i)
            Case 15
                func = Oval33(i)
            Case 16
                func = Giperbugol11(i)
            Case 17
                func = Giperbugol21(i)
            Case 18
                func = dirlineoppozit(i)
            Case 19
                func = dirlinesmejn(i)
            Case 20
                func = pet(i)
            Case 21
                func = Camomile(i)
            Case 22
                func = Heart(i)
            Case 23
                func = Inclin11(i)
            Case 24
                func = giperbinvugol11(i)
            Case 25
                func = giperbinvugol12(i)
            Case 26
                func = dirlinesmejn1(i)
            Case 27
                func = dirlineoppozit(i)
            Case 28
                func = compas(i)
            Case 29
                func = sif(i)
            Case 30
                func = Ovala1(i)
            Case 31
                func = siff(i)
            Case 32
                func = arrow(i)
            Case 33
                func = perspectiv(i)
            Case 34
                func = arcctgshape(i)
            Case 35
                func = Ovall(i)
            Case 36
                func = directs(i)
            Case 37
                func = Camomile(i)
            Case 38
                func = Zakrugl(i)
            Case 39
                func = oval2(i)
            Case 40
                func = Giperb(i)
            Case 41
                func = compas02(i)
        End Select
    End Function
    ''' <summary>
    ''' Row-3 counterpart of func, chosen by the same shapes number. The pairing is not always
    ''' mirrored: 12 pairs ugol11 with Oval33, and 29 pairs sif with oval21. An unmatched number
    ''' again yields 0.
    ''' </summary>
    Private Function func1(ByVal i As Integer) As Single
        Select Case shapes
            Case 0
                func1 = f1shapeRect(i)
            Case 1
                func1 = fromb1(i)
            Case 2
                func1 = f6grannic1(i)
            Case 3
                func1 = Oval0(i)
            Case 4
                func1 = triangle1(i)
            Case 5
                func1 = crest1(i)
            Case 6
                func1 = Zakrugl1(i)
            Case 7
                func1 = Giperb1(i)
            Case 8
                func1 = sif1(i)
            Case 9
                func1 = colba1(i)
            Case 10
                func1 = Ovall1(i)
            Case 11
                func1 = triang1(i)
            Case 12
                func1 = Oval33(i)
            Case 13
                func1 = dirlinesmejn(i)
            Case 14
                func1 = ugol23(i)
            Case 15
                func1 = ugol24(i)
            Case 16
                func1 = Oval33(i)
            Case 17
                func1 = Oval33(i)
            Case 18
                func1 = Giperbugol32(i)
            Case 19
                func1 = Giperbugol42(i)
            Case 20
                func1 = pet1(i)
            Case 21
                func1 = Camomile1(i)
            Case 22
                func1 = Heart1(i)
            Case 23
                func1 = Inclin12(i)
            Case 24
                func1 = Oval33(i)
            Case 25
                func1 = Oval33(i)
            Case 26
                func1 = giperbinvugol23(i)
            Case 27
                func1 = giperbinvugol24(i)
            Case 28
                func1 = compas1(i)
            Case 29
                func1 = oval21(i)
            Case 30
                func1 = Ovala2(i)
            Case 31
                func1 = siff1(i)
            Case 32
                func1 = arrow1(i)
            Case 33
                func1 = perspectiv1(i)
            Case 34
                func1 = arcctgshape1(i)
            Case 35
                func1 = oval222(i)
            Case 36
                func1 = directs1(i)
            Case 37
                func1 = oval222(i)
            Case 38
                func1 = triangl222(i)
            Case 39
                func1 = oval21(i)
            Case 40
                func1 = f2shapeRect(i)
            Case 41
                func1 = compas12(i)
        End Select
    End Function

    ''' <summary>
    ''' Gives a flat depth of shpparam1 percent after a leading ramp over the first shpparam3
    ''' percent of the samples; the ramp starts shpparam3 percent of depth higher. With contupd 100,
    ''' contleftd 100, shpparam1 20 and shpparam3 10, the result is 30 at i = 0, 25 at i = 5, and 20
    ''' from i = 10 on.
    ''' </summary>
    Private Function fshapeRect(ByVal i As Integer) As Single
        If i >= (contupd * shpparam3) / 100 Then
            fshapeRect = (contleftd * shpparam1) / 100
        Else
            fshapeRect = directline(0, (contleftd * (shpparam1 + shpparam3) / 100), contupd * shpparam3 / 100, contleftd * shpparam1 / 100, i)
        End If
    End Function
    ''' <summary>
    ''' Same as fshapeRect but driven by shpparam2 and evaluated at contupd - j, so the ramp sits at
    ''' the far end.
    ''' </summary>
    Private Function f1shapeRect(ByVal j As Integer) As Single
        Dim i As Integer = contupd - j
        If i >= (contupd * shpparam3) / 100 Then
            f1shapeRect = (contleftd * shpparam2) / 100
        Else
            f1shapeRect = directline(0, (contleftd * (shpparam2 + shpparam3) / 100), contupd * shpparam3 / 100, contleftd * shpparam2 / 100, i)
        End If
    End Function

    Private Function f2shapeRect(ByVal i As Integer) As Single
        f2shapeRect = (contleftd * shpparam3) / 100
    End Function


    ''' <summary>
    ''' The depth j is contleftd minus shpparam1 percent, and shpparam3 picks the curve. From 30 to
    ''' under 75 it gives straight lines from j at both ends down to 0 at midlx. Below 30 it
    ''' subtracts a convex half-ellipse spanning all samples, giving j at the ends and 0 in the
    ''' middle. At 75 or more it uses ellipse's concave form.
    ''' </summary>
    Private Function fromb0(ByVal i As Integer) As Single
        Dim j As Single = (contleftd - (contleftd * shpparam1) / 100)
        If shpparam3 >= 30 And shpparam3 < 75 Then
            If i <= contupd / 2 Then
                fromb0 = directline(0, j, midlx, 0, i)
            Else
                fromb0 = directline(midlx, 0, contupd, j, i)
            End If
        ElseIf shpparam3 < 30 Then
            fromb0 = j - ellipse(contupd, j, i, 0)
        ElseIf shpparam3 >= 75 Then
            If i <= midlx / 2 Then
                fromb0 = j - ellipse(contupd, j, i, 1)

            Else
                fromb0 = j - ellipse(contupd, j, contupd - i, 1)

            End If
        End If
    End Function
    ''' <summary>
    ''' Same depth rule, using shpparam2. A shpparam3 from 20 to 45 selects the concave ellipse
    ''' folded at midlx; any other value selects the straight V from j at the ends to 0 at midlx.
    ''' </summary>
    Private Function fromb1(ByVal i As Integer) As Single
        Dim j As Single = (contleftd - (contleftd * shpparam2) / 100)
        If shpparam3 > 45 Then
            If i <= contupd / 2 Then
                fromb1 = directline(0, j, midlx, 0, i)
            Else
                fromb1 = directline(midlx, 0, contupd, j, i)
            End If
        ElseIf shpparam3 <= 45 And shpparam3 >= 20 Then
            If i <= midlx Then
                fromb1 = j - ellipse(contupd, j, i, 1)
            Else
                fromb1 = j - ellipse(contupd, j, contupd - i, 1)
            End If
        Else
            If i <= contupd / 2 Then
                fromb1 = directline(0, j, midlx, 0, i)
            Else
                fromb1 = directline(midlx, 0, contupd, j, i)
            End If
        End If

    End Function
    ''' <summary>
    ''' Straight ramps at both ends, each spanning shpparam1 percent of the samples and falling from
    ''' shpparam2 percent of depth to 0, with 0 between them. f6grannic1 computes the same values.
    ''' </summary>
    Private Function f6grannic(ByVal i As Integer) As Single
        If i <= (contupd * shpparam1) / 100 Then
            f6grannic = directline(0, (contleftd * shpparam2 / 100), contupd * shpparam1 / 100, 0, i)
        ElseIf i > contupd - (contupd * shpparam1) / 100 Then
            f6grannic = directline(contupd - contupd * shpparam1 / 100, 0, contupd, (contleftd * shpparam2 / 100), i)
        Else
            f6grannic = 0
        End If
    End Function
    Private Function f6grannic1(ByVal i As Integer) As Single
        If i <= (contupd * shpparam1) / 100 Then
            f6grannic1 = directline(0, (contleftd * shpparam2 / 100), contupd * shpparam1 / 100, 0, i)
        ElseIf i > contupd - (contupd * shpparam1) / 100 Then
            f6grannic1 = directline(contupd - contupd * shpparam1 / 100, 0, contupd, (contleftd * shpparam2 / 100), i)
        Else
            f6grannic1 = 0
        End If
    End Function

    ''' <summary>
    ''' Takes the middle part of a half-ellipse that is widened by j = 2 * shpparam1 percent of
    ''' contupd and offset by j / 2, then adds a base depth k. With contupd 100, contleftd 100,
    ''' shpparam1 0 and shpparam3 10, k is 20, and the result is about 70 at i = 0 and 20 at i = 50.
    ''' A shpparam1 of 100 returns k everywhere; Oval0 does the same with shpparam2.
    ''' </summary>
    Private Function Oval(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = (2 * contupd * shpparam1) / 100
        m = contupd + j
        k = (2 * contleftd * shpparam3) / 100
        If shpparam1 = 100 Then
            Oval = k
        Else
            Oval = k + contleftd / 2 - ellipse(m, contleftd / 2, i + j / 2, 0)

        End If
    End Function

    Private Function Oval0(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = (2 * contupd * shpparam2) / 100
        m = contupd + j
        k = (2 * contleftd * shpparam3) / 100
        If shpparam2 = 100 Then
            Oval0 = k
        Else
            Oval0 = k + contleftd / 2 - ellipse(m, contleftd / 2, i + j / 2, 0)

        End If
    End Function


    ''' <summary>
    ''' j is the distance to the nearer end, found by folding the index at midlx. Within shpparam3
    ''' percent of contupd from either end, the depth falls linearly from contleftd to 0; beyond
    ''' that it is 0. IIf evaluates both branches before its result is converted to Integer.
    ''' </summary>
    Private Function triangle(ByVal i As Integer) As Single
        Dim j As Integer = IIf(i > midlx, contupd - i, i)
        If j > (contupd * shpparam3) / 100 Then
            triangle = 0
        Else
            triangle = directline(0, contleftd, (contupd * shpparam3) / 100, 0, j)
        End If
    End Function
    ''' <summary>
    ''' Zero within contupd * shpparam2 / 200 of either end, then a straight rise to shpparam1
    ''' percent of depth at midlx.
    ''' </summary>
    Private Function triangle1(ByVal i As Integer) As Single
        Dim j As Integer = IIf(i > midlx, contupd - i, i)
        If j > (contupd * shpparam2) / 200 Then
            triangle1 = directline((contupd * shpparam2) / 200, 0, midlx, contleftd * shpparam1 / 100, j)
        Else
            triangle1 = 0
        End If
    End Function

    ''' <summary>
    ''' A constant depth of shpparam1 percent in end bands each shpparam3 percent wide, and 0
    ''' elsewhere; crest1 takes its depth from shpparam2.
    ''' </summary>
    Private Function crest(ByVal i As Integer) As Single
        If i < contupd * shpparam3 / 100 Or i > (contupd - contupd * shpparam3 / 100) Then
            crest = (contleftd * shpparam1) / 100
        Else
            crest = 0
        End If
    End Function
    Private Function crest1(ByVal i As Integer) As Single
        If i < contupd * shpparam3 / 100 Or i > (contupd - contupd * shpparam3 / 100) Then
            crest1 = (contleftd * shpparam2) / 100
        Else
            crest1 = 0
        End If
    End Function


    ''' <summary>
    ''' Rounded ends: within j samples of each end, a quarter-ellipse runs from depth k at the end
    ''' to 0 at j. With contupd 100, shpparam1 10, contleftd 100 and shpparam2 30, the value is 30
    ''' at i = 0 and 0 from i = 10 through 90. Zakrugl1 gives identical values.
    ''' </summary>
    Private Function Zakrugl(ByVal i As Integer) As Single
        Dim j As Double = contupd * shpparam1 / 100
        Dim k As Double = contleftd * shpparam2 / 100
        If i < j Then
            Zakrugl = k - ellipse(2 * j, (contleftd * shpparam2) / 100, i)
        ElseIf i > (contupd - j) Then
            Zakrugl = k - ellipse(2 * j, (contleftd * shpparam2) / 100, contupd - i)
        Else
            Zakrugl = 0
        End If
    End Function
    Private Function Zakrugl1(ByVal i As Integer) As Single
        Dim j As Double = contupd * shpparam1 / 100
        Dim k As Double = contleftd * shpparam2 / 100
        If i < j Then
            Zakrugl1 = k - ellipse(2 * j, (contleftd * shpparam2) / 100, i)
        ElseIf i > (contupd - j) Then
            Zakrugl1 = k - ellipse(2 * j, (contleftd * shpparam2) / 100, contupd - i)
        Else
            Zakrugl1 = 0
        End If
    End Function

    ''' <summary>
    ''' Concave end ramps fall from k at the ends to about 0 at j / 2 samples in, where j is the
    ''' share of contupd left after shpparam1 percent. The j = 0 test keeps ellipse from dividing by
    ''' a zero diameter. With contupd 100, shpparam1 60, contleftd 100 and shpparam2 20, j is 40 and
    ''' k is 80, so the ramps fall from 80 to 0 over the first and last 20 samples.
    ''' </summary>
    Private Function Giperb(ByVal i As Integer) As Single
        Dim j As Double = contupd - contupd * shpparam1 / 100
        Dim k As Double = contleftd - contleftd * shpparam2 / 100
        If j = 0 Then
            Giperb = 0
        ElseIf i <= (j / 2) Then
            Giperb = k - ellipse(j, k, i, 1)
        ElseIf i > (contupd - j / 2) Then
            Giperb = k - ellipse(j, k, contupd - i, 1)
        Else
            Giperb = 0
        End If
    End Function
    Private Function Giperb1(ByVal i As Integer) As Single
        Dim j As Double = contupd - contupd * shpparam1 / 100
        Dim k As Double = contleftd - contleftd * shpparam2 / 100
        If j = 0 Then
            Giperb1 = 0
        ElseIf i <= (j / 2) Then
            Giperb1 = k - ellipse(j, k, i, 1)
        ElseIf i > (contupd - j / 2) Then
            Giperb1 = k - ellipse(j, k, contupd - i, 1)
        Else
            Giperb1 = 0
        End If
    End Function


    ''' <summary>
    ''' A straight line from 0 at i = 0 to (100 - shpparam1) percent of depth at contupd. ugol12
    ''' runs the same line the other way, and ugol23 is identical.
    ''' </summary>
    Private Function ugol11(ByVal i As Integer) As Single
        ugol11 = directline(0, 0, contupd, (contleftd * (100 - shpparam1)) / 100, i)
    End Function
    Private Function ugol21(ByVal i As Integer) As Single
        ugol21 = 0
    End Function
    Private Function ugol12(ByVal i As Integer) As Single
        ugol12 = directline(0, (contleftd * (100 - shpparam1)) / 100, contupd, 0, i)
    End Function
    Private Function ugol23(ByVal i As Integer) As Single
        ugol23 = directline(0, 0, contupd, (contleftd * (100 - shpparam1)) / 100, i)
    End Function
    ''' <summary>
    ''' Falls from contleftd at i = 0 to 0 at j = (100 - shpparam1) percent of contupd, then stays
    ''' 0. j is an Integer, so it is rounded to a whole sample; with contupd 100 and shpparam1 40, j
    ''' is 60.
    ''' </summary>
    Private Function ugol24(ByVal i As Integer) As Single
        Dim j As Integer = contupd * (100 - shpparam1) / 100
        If i >= j Then
            ugol24 = 0
        Else
            ugol24 = directline(0, contleftd, j, 0, i)

        End If
    End Function

    ''' <summary>
    ''' A convex quarter-ellipse: the diameter 2 * contupd puts its peak at i = contupd, so the
    ''' depth rises from about 0 at i = 0 to (100 - shpparam1) percent at contupd. The 21 and 42
    ''' forms mirror it by using contupd - i.
    ''' </summary>
    Private Function Giperbugol11(ByVal i As Integer) As Single
        Giperbugol11 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), i)
    End Function
    Private Function Giperbugol21(ByVal i As Integer) As Single
        Giperbugol21 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), contupd - i)
    End Function
    Private Function Giperbugol32(ByVal i As Integer) As Single
        Giperbugol32 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), i)
    End Function
    Private Function Giperbugol42(ByVal i As Integer) As Single
        Giperbugol42 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), contupd - i)
    End Function
    
    ''' <summary>
    ''' Window test: 0 before shpparam1 percent or after (100 - shpparam2) percent of contupd, and
    ''' the full depth contleftd inside.
    ''' </summary>
    Private Function virez(ByVal i As Integer) As Integer
        If i < contupd * shpparam1 / 100 Or i > (contupd * (100 - shpparam2) / 100) Then
            virez = 0
        Else
            virez = contleftd
        End If
    End Function
    ''' <summary>
    ''' A tent with its peak of shpparam1 percent of depth at midlx and 0 at both ends. With
    ''' contleftd 100, shpparam1 50 and midlx 50, the slope j is 1, giving 25 at i = 25 and at i =
    ''' 75.
    ''' </summary>
    Private Function colba(ByVal i As Integer) As Single
        Dim j As Double = (contleftd * shpparam1) / 100 / midlx
        If i <= midlx Then
            colba = j * i
        Else
            colba = j * (contupd - i)

        End If
    End Function
    Private Function colba1(ByVal i As Integer) As Single
        Dim j As Double = (contleftd * shpparam2) / 100 / midlx
        If i <= midlx Then
            colba1 = j * i
        Else
            colba1 = j * (contupd - i)

        End If
    End Function
    ''' <summary>
    ''' Repeating arches |A sin(pi * i / p)|, where A is shpparam1 percent of depth and the period p
    ''' is shpparam2 percent of contupd. The clamp writes the shared shpparam2 field, so later
    ''' profile calls in the same pass also see at least 10. With contupd 100 and shpparam2 50, the
    ''' arches repeat every 50 samples and peak at i = 25; Ovall1 matches.
    ''' </summary>
    Private Function Ovall(ByVal i As Integer) As Single
        If shpparam2 < 10 Then
            shpparam2 = 10
        End If
        Dim j As Double = PI * i / ((contupd * shpparam2) / 100)
        Ovall = Math.Abs(((contleftd * shpparam1) / 100) * Math.Sin(j))
    End Function
    Private Function Ovall1(ByVal i As Integer) As Single
        If shpparam2 < 10 Then
            shpparam2 = 10
        End If
        Dim j As Double = PI * i / ((contupd * shpparam2) / 100)
        Ovall1 = Math.Abs(((contleftd * shpparam1) / 100) * Math.Sin(j))
    End Function

    ''' <summary>
    ''' Zero up to j = shpparam1 percent of contupd, then a straight rise from 0 at j to shpparam3
    ''' percent of depth at m = (100 - shpparam2) percent of contupd, and 0 after m. When m is not
    ''' past j, it is moved to j + 1 so the line has two distinct x values. With contupd and
    ''' contleftd 100, shpparam1 20, shpparam2 30 and shpparam3 50, j is 20, m is 70, and i = 45
    ''' gives 25.
    ''' </summary>
    Private Function triang(ByVal i As Integer) As Single
        Dim j As Integer = contupd * shpparam1 / 100
        Dim m As Integer
        If i <= j Then
            triang = 0
        Else
            m = contupd * (1 - shpparam2 / 100)
            If j >= m Then
                m = j + 1
            End If
            If i > m Or i > contupd Then
                triang = 0
            Else
                triang = directline(j, 0, m, (contleftd * shpparam3) / 100, i)
            End If
        End If
    End Function
    Private Function triang1(ByVal i As Integer) As Single
        Dim j As Integer = contupd * shpparam1 / 100
        Dim m As Integer
        If i <= j Then
            triang1 = 0
        Else
            m = contupd * (1 - shpparam2 / 100)
            If j >= m Then
                m = j + 1
            End If
            If i > m Or i > contupd Then
                triang1 = 0
            Else
                triang1 = directline(j, 0, m, (contleftd * shpparam3) / 100, i)
            End If
        End If
    End Function


    ''' <summary>
    ''' After folding to the nearer end, an elliptic arc of diameter m = contupd + 2j is subtracted
    ''' from half the depth. j, from shpparam1, widens the arc, and k, from shpparam2, shifts the
    ''' sample n along it; both are offsets from 50. Math.Round rounds halves to even. With contupd
    ''' and contleftd 100, shpparam1 60 and shpparam2 50, j is 10, k is 0 and m is 120, and i = 0
    ''' gives n = 10 and about 50 - 27.6 = 22.4.
    ''' </summary>
    Private Function Camomile(ByVal i As Integer) As Single
        If i > midlx Then
            i = contupd - i
        End If
        Dim j, m, k, n As Integer
        j = Math.Round((shpparam1 - 50) * contupd / 100)
        k = Math.Round((shpparam2 - 50) / 100 * contupd)
        m = contupd + 2 * j
        n = (i * 2) + j + k
        ' Samples outside the arc window, or in a window of width 0, get the full half-depth.
        If n > m Or n < 0 Or m = 0 Then
            Camomile = contleftd / 2
        Else
            Camomile = contleftd / 2 - ellipse(m, contleftd / 2, n)
        End If
    End Function
    Private Function Camomile1(ByVal i As Integer) As Single
        If i > midlx Then
            i = contupd - i
        End If
        Dim j, m, k, n As Integer
        j = Math.Round((shpparam1 - 50) * contupd / 100)
        k = Math.Round((shpparam2 - 50) / 100 * contupd)
        m = contupd + 2 * j
        n = (i * 2) + j + k
        If n > m Or n < 0 Or m = 0 Then
            Camomile1 = contleftd / 2
        Else
            Camomile1 = contleftd / 2 - ellipse(m, contleftd / 2, n)
        End If
    End Function

    ''' <summary>
    ''' The same folded arc as Camomile, with fixed offsets: k = contupd / 10 widens the diameter to
    ''' contupd + 2k, and m = -contupd / 25 shifts the sample. With contupd 100, the diameter is 120
    ''' and n = 2i + 6.
    ''' </summary>
    Private Function Heart(ByVal i As Integer) As Single
        If i > midlx Then
            i = contupd - i
        End If
        Dim k, m, j As Integer
        k = Math.Round(contupd / 10)
        m = Math.Round(-contupd / 25)
        j = contupd + 2 * k

        Dim n As Integer
        n = i * 2 + k + m
        Heart = contleftd / 2 - ellipse(j, contleftd / 2, n, 0)
    End Function
    ''' <summary>
    ''' Uses an arc 1.5 times deeper up to 16 percent of contupd, then a second half-ellipse of
    ''' diameter 1.2 * contupd whose height b is derived from pr, the first arc's value at that
    ''' boundary. At i = 0.16 * contupd, the second arc is sampled at 0.34 * contupd, where ef is
    ''' about 0.433 and sqrt(1 - ef squared) is about 0.901, close to sqrt(1 - 0.1875). The second
    ''' arc therefore starts at about pr, and the two pieces meet.
    ''' </summary>
    Private Function Heart1(ByVal i As Integer) As Single
        If i > midlx Then
            i = contupd - i
        End If
        Dim k, m As Integer
        Dim j As Double
        k = Math.Round(10 * contupd / 100)
        m = -Math.Round(contupd / 25)
        j = contupd + 2 * k
        If i <= contupd * 0.16 Then 'specific process beginning of heart
            Dim n As Double
            n = i * 2 + k + m
            Heart1 = 1.5 * contleftd / 2 - ellipse(j, contleftd / 2, n, 0)
        Else
            Dim hz As Double = contupd * 0.16
            Dim pr As Double = 1.5 * contleftd / 2 - ellipse(j, contleftd / 2, hz * 2 + k + m, 0)
            j = 1.2 * contupd
            Dim Eccentr As Double = 0.1875
            Dim b As Double = pr / Math.Sqrt(1 - Eccentr)
            Heart1 = ellipse(j, b, contupd / 2 - i, 0)
        End If
    End Function
    ''' <summary>
    ''' Concave counterparts of the Giperbugol profiles: krivizna 1 makes the curve start flat at 0
    ''' and steepen toward (100 - shpparam1) percent of depth at i = contupd. The 12 and 24 forms
    ''' use contupd - i.
    ''' </summary>
    Private Function giperbinvugol11(ByVal i As Integer) As Single
        giperbinvugol11 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), i, 1)
    End Function
    Private Function giperbinvugol12(ByVal i As Integer) As Single
        giperbinvugol12 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), contupd - i, 1)
    End Function
    Private Function giperbinvugol23(ByVal i As Integer) As Single
        giperbinvugol23 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), i, 1)
    End Function
    Private Function giperbinvugol24(ByVal i As Integer) As Single
        giperbinvugol24 = ellipse(2 * contupd, (contleftd * (100 - shpparam1) / 100), contupd - i, 1)
    End Function

    ''' <summary>
    ''' A straight line through (x1, y1) and (x2, y2), evaluated at i without clamping, so an i
    ''' outside the two x values extrapolates. A flat or vertical pair returns y1, which also avoids
    ''' dividing by zero. Both remaining branches give the same line; for example, directline(0, 10,
    ''' 20, 0, 5) = 10 + 5 * (0 - 10) / 20 = 7.5.
    ''' </summary>
    Private Function directline(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal i As Single) As Single
        If y1 = y2 Or x1 = x2 Then
            directline = y1
        ElseIf x1 > x2 Then

            directline = y2 + (i - x2) * (y1 - y2) / (x1 - x2)
        Else
            directline = y1 + (i - x1) * (y2 - y1) / (x2 - x1)
        End If


    End Function

    ''' <summary>
    ''' A half-ellipse profile over 0..diam; an i past diam / 2 is folded back, so the curve is
    ''' symmetric. With krivizna 0, the result is height * sqrt(1 - ef squared) with ef = (diam -
    ''' 2i) / diam: about 0 at the ends and height in the middle. Otherwise ef = 2i / diam and the
    ''' result is height * (1 - sqrt(1 - ef squared)), rising slowly from 0. With diam 100, height
    ''' 10 and i = 25, ef is 0.5 and the two forms give 8.66 and 1.34.
    ''' </summary>
    Private Function ellipse(ByVal diam As Single, ByVal height As Single, ByVal i As Single, Optional ByVal krivizna As Short = 0) As Single
        If i > diam / 2 Then
            i = diam - i
        End If

        Dim Xangle, ef As Double
        Dim fi As Double
        If krivizna = 0 Then
            ef = (diam - 2 * i) / diam
        Else
            ef = 2 * i / diam
        End If
        ' A negative i with krivizna 0 gives an ef above 1; clamping keeps the square root real
        ' and the result about 0.
        If ef > 1 Then
            ef = 1
        End If

        Xangle = Math.Sqrt(-ef * ef + 1)
        ' When ef is 1, Xangle is 0 and -ef / Xangle cannot be formed. The fixed Math.Atan(100000)
        ' puts fi just under pi, so Sin returns about 1e-5 rather than exactly 0.
        If Xangle = 0 Then
            fi = Math.Atan(100000) + 2 * Math.Atan(1)
        Else
            fi = Math.Atan(-ef / Xangle) + 2 * Math.Atan(1)
        End If
        If krivizna = 0 Then
            ellipse = height * Math.Sin(fi)
        Else
            ellipse = height * (1 - Math.Sin(fi))
        End If
    End Function

    ''' <summary>
    ''' Four straight pieces. The value runs from half depth at i = 0 to shpparam1 percent of depth
    ''' at a = shpparam2 percent of midlx, down to 0 at midlx, back up to shpparam1 percent at
    ''' contupd - a, and to half depth at contupd. compas1 is identical, and compas02 differs only
    ''' in reaching the full depth contleftd at both ends.
    ''' </summary>
    Private Function compas(ByVal i As Integer) As Single
        If i <= (midlx * shpparam2 / 100) Then
            compas = directline(0, contleftd / 2, midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        ElseIf i >= contupd - midlx * shpparam2 / 100 Then
            compas = directline(contupd - midlx * shpparam2 / 100, (contleftd * shpparam1 / 100), contupd, contleftd / 2, i)
        ElseIf i > midlx * shpparam2 / 100 And i <= midlx Then
            compas = directline(midlx * shpparam2 / 100, contleftd * shpparam1 / 100, midlx, 0, i)
        ElseIf i > midlx And i < contupd - midlx * shpparam2 / 100 Then
            compas = directline(midlx, 0, contupd - midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        End If
    End Function
    Private Function compas1(ByVal i As Integer) As Single
        If i <= (midlx * shpparam2 / 100) Then
            compas1 = directline(0, contleftd / 2, midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        ElseIf i >= contupd - midlx * shpparam2 / 100 Then
            compas1 = directline(contupd - midlx * shpparam2 / 100, (contleftd * shpparam1 / 100), contupd, contleftd / 2, i)
        ElseIf i > midlx * shpparam2 / 100 And i <= midlx Then
            compas1 = directline(midlx * shpparam2 / 100, contleftd * shpparam1 / 100, midlx, 0, i)
        ElseIf i > midlx And i < contupd - midlx * shpparam2 / 100 Then
            compas1 = directline(midlx, 0, contupd - midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        End If

    End Function
    Private Function compas02(ByVal i As Integer) As Single
        If i <= (midlx * shpparam2 / 100) Then
            compas02 = directline(0, contleftd, midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        ElseIf i >= contupd - midlx * shpparam2 / 100 Then
            compas02 = directline(contupd - midlx * shpparam2 / 100, (contleftd * shpparam1 / 100), contupd, contleftd, i)
        ElseIf i > midlx * shpparam2 / 100 And i <= midlx Then
            compas02 = directline(midlx * shpparam2 / 100, contleftd * shpparam1 / 100, midlx, 0, i)
        ElseIf i > midlx And i < contupd - midlx * shpparam2 / 100 Then
            compas02 = directline(midlx, 0, contupd - midlx * shpparam2 / 100, contleftd * shpparam1 / 100, i)
        End If
    End Function
    ''' <summary>
    ''' A tent from 0 at both ends up to contleftd minus shpparam3 percent at midlx.
    ''' </summary>
    Private Function compas12(ByVal i As Integer) As Single
        If i <= midlx Then
            compas12 = directline(0, 0, midlx, contleftd - (contleftd * shpparam3) / 100, i)
        Else
            compas12 = directline(midlx, contleftd - (contleftd * shpparam3) / 100, contupd, 0, i)

        End If
    End Function

    Private Function nullf() As Single
        nullf = 0
    End Function

    ''' <summary>
    ''' A sine wave around A = shpparam1 percent of depth, swinging between 0 and 2A and capped at
    ''' contleftd. shpparam2 sets the number of half-periods across contupd as 0.075 * shpparam2 +
    ''' 0.25. With contleftd 100, shpparam1 25 and shpparam2 10, there is one half-period: 25 at i =
    ''' 0, 50 in the middle, and 25 at the end.
    ''' </summary>
    Private Function sif(ByVal i As Integer) As Single
        Dim j, m, n As Double
        m = 0.075 * shpparam2 + 0.25
        n = PI / contupd * m
        j = (contleftd * shpparam1 / 100 + contleftd * shpparam1 / 100 * Math.Sin((n) * i))
        If j > contleftd Then
            j = contleftd
        End If
        sif = j
    End Function

    ''' <summary>
    ''' The same wave as sif, shifted in phase by shpparam3 percent of pi.
    ''' </summary>
    Private Function sif1(ByVal i As Integer) As Single
        Dim j, m, k As Double
        Dim n As Double
        m = 0.075 * shpparam2 + 0.25
        k = PI / contupd * m
        n = PI * shpparam3 / 100
        j = (contleftd * shpparam1 / 100 + contleftd * shpparam1 / 100 * Math.Sin((k) * i + n))
        If j > contleftd Then
            j = contleftd
        End If
        sif1 = j
    End Function

    ''' <summary>
    ''' A triangle wave: i * j wraps modulo contupd, is folded to at most contupd / 2, rises
    ''' linearly to half depth, and is scaled by shpparam1 / 50. With contupd and contleftd 100,
    ''' shpparam1 50 and shpparam2 10, j is 1, and i = 70 folds to 30, giving 30. siff1 also shifts
    ''' by shpparam3 percent of contupd.
    ''' </summary>
    Private Function siff(ByVal i As Integer) As Single
        Dim j, m As Double
        j = 0.075 * shpparam2 + 0.25
        m = (i * j) Mod contupd
        If m > (contupd / 2) Then
            m = contupd - m
        End If
        siff = directline(0, 0, contupd / 2, contleftd / 2, m) * (shpparam1) / 50
    End Function
    Private Function siff1(ByVal i As Integer) As Single
        Dim j, m, v As Double
        j = 0.075 * shpparam2 + 0.25
        v = contupd * shpparam3 / 100
        m = (i * j + v) Mod contupd
        If m > (contupd / 2) Then
            m = contupd - m
        End If
        siff1 = directline(0, 0, contupd / 2, contleftd / 2, m) * (shpparam1) / 50
    End Function
    ''' <summary>
    ''' A straight line from 0 at i = 0 to shpparam1 percent of depth at contupd; perspectiv1 uses
    ''' shpparam2.
    ''' </summary>
    Private Function perspectiv(ByVal i As Integer) As Single
        perspectiv = directline(0, 0, contupd, ((shpparam1 * contleftd) / 100), i)
    End Function
    Private Function perspectiv1(ByVal i As Integer) As Single
        perspectiv1 = directline(0, 0, contupd, ((shpparam2 * contleftd) / 100), i)
    End Function
    ''' <summary>
    ''' A half-ellipse of diameter j = 2 * contupd * s, where s = 1 + 0.05 * shpparam1, sampled at
    ''' contupd - i. At i = 0, ef equals m = (s - 1) / s, so the height k = contleftd / sqrt(1 - m
    ''' squared) makes i = 0 give exactly contleftd. With shpparam1 20, s is 2, m is 0.5 and k is
    ''' about 1.155 * contleftd. pet1 samples at i instead.
    ''' </summary>
    Private Function pet(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = 2 * contupd * (1 + 0.05 * shpparam1)
        m = 0.05 * shpparam1 / (1 + 0.05 * shpparam1)
        k = contleftd / Math.Sqrt(1 - m * m)
        pet = ellipse(j, k, contupd - i)
    End Function
    Private Function pet1(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = 2 * contupd * (1 + 0.05 * shpparam1)
        m = 0.05 * shpparam1 / (1 + 0.05 * shpparam1)
        k = contleftd / Math.Sqrt(1 - m * m)
        pet1 = ellipse(j, k, i)
    End Function
    ''' <summary>
    ''' shpparam1 is an angle in degrees, and rast = contupd * cos(angle) splits the samples. Past
    ''' rast, the value follows the concave ellipse over 2 * contupd. Up to rast, it is a straight
    ''' line from contleftd at i = 0 to the ellipse value at rast; shpparam1 60 puts rast at contupd
    ''' / 2. The first test returns 0 at i = 0 for angles of 90 or more, where the line would
    ''' otherwise start at contleftd.
    ''' </summary>
    Private Function directs(ByVal i As Integer) As Single
        If (shpparam1 >= 90 And i = 0) Then
            directs = 0
        Else
            Dim rast, radang As Double
            radang = shpparam1 * (PI / 180)
            rast = contupd * Math.Cos(radang)
            If i > rast Then
                directs = ellipse(2 * contupd, contleftd, i, 1)
            Else
                directs = directline(0, contleftd, rast, ellipse(2 * contupd, contleftd, rast, 1), i)
            End If
        End If

    End Function
    ''' <summary>
    ''' Within the first shpparam2 percent of samples, takes the larger of two lines. One falls from
    ''' contleftd to 0 at that boundary; the other falls from shpparam3 percent of depth at i = 0 to
    ''' 0 at contupd. After the boundary, only the second line is used. ik and dr are Integers, so
    ''' both lines are rounded before comparison.
    ''' </summary>
    Private Function directs1(ByVal i As Integer) As Single
        Dim ik, dr As Integer
        If i < (contupd * shpparam2) / 100 Then
            ik = directline(0, contleftd, contupd * shpparam2 / 100, 0, i)
            dr = directline(contupd, 0, 0, contleftd * shpparam3 / 100, i)
            directs1 = IIf(ik > dr, ik, dr)
        Else
            directs1 = directline(contupd, 0, 0, contleftd * shpparam3 / 100, i)

        End If

    End Function

    ''' <summary>
    ''' Full depth minus a convex half-ellipse of height shpparam2 percent, so the value dips in the
    ''' middle and is about contleftd at the ends.
    ''' </summary>
    Private Function oval2(ByVal i As Integer) As Single
        oval2 = contleftd - ellipse(contupd, (contleftd * shpparam2) / 100, i, 0)
    End Function
    ''' <summary>
    ''' A convex bump of height shpparam1 percent, confined to a centred window obs = shpparam3
    ''' percent of contupd wide, and 0 outside it. With contupd 100 and shpparam3 40, the bump lies
    ''' on 30 &lt; i &lt; 70.
    ''' </summary>
    Private Function oval21(ByVal i As Integer) As Single
        Dim k, obs As Double
        obs = contupd * shpparam3 / 100
        k = (contupd - obs) / 2
        If i <= k Or i >= contupd - k Then
            oval21 = 0
        Else
            oval21 = ellipse(obs, (contleftd * shpparam1) / 100, i - k)
        End If

    End Function
    ''' <summary>
    ''' A convex half-ellipse spanning all samples, peaking at shpparam3 percent of depth in the
    ''' middle.
    ''' </summary>
    Private Function oval222(ByVal i As Integer) As Single
        oval222 = ellipse(contupd, (contleftd * shpparam3) / 100, i)
    End Function

    ''' <summary>
    ''' A V shape: shpparam3 percent of depth at both ends and 0 at contupd / 2.
    ''' </summary>
    Private Function triangl222(ByVal i As Integer) As Single
        If i < contupd / 2 Then
            triangl222 = directline(0, shpparam3 * contleftd / 100, contupd / 2, 0, i)
        Else
            triangl222 = directline(contupd / 2, 0, contupd, shpparam3 * contleftd / 100, i)
        End If
    End Function

    ''' <summary>
    ''' Zero up to j = shpparam3 percent of contupd, then a convex quarter-ellipse of diameter 2 *
    ''' (contupd - j) rising to shpparam2 percent of depth at contupd.
    ''' </summary>
    Private Function Oval33(ByVal i As Integer) As Single
        Dim j As Integer
        j = contupd * shpparam3 / 100
        If i <= j Then
            Oval33 = 0
        Else
            Oval33 = ellipse(2 * (contupd - j), ((contleftd * shpparam2) / 100), i - j, 0)
        End If
    End Function
    ''' <summary>
    ''' Zero up to m = shpparam3 percent of contupd, then a straight rise to shpparam2 percent of
    ''' depth at contupd. j and m are rounded Integers, and m = contupd makes the whole profile 0.
    ''' </summary>
    Private Function dirlinesmejn(ByVal i As Integer) As Single
        Dim j, m As Integer
        j = contleftd * shpparam2 / 100
        m = contupd * shpparam3 / 100
        If i <= m Then
            dirlinesmejn = 0
        Else
            dirlinesmejn = directline(m, 0, contupd, j, i)
        End If
    End Function
    ''' <summary>
    ''' Mirror of dirlinesmejn: falls from shpparam2 percent of depth at i = 0 to 0 at m, then stays
    ''' 0. An m of 0 makes the whole profile 0.
    ''' </summary>
    Private Function dirlinesmejn1(ByVal i As Integer) As Single
        Dim j, m As Integer
        j = contleftd * shpparam2 / 100
        m = contupd * shpparam3 / 100
        If i >= m Then
            dirlinesmejn1 = 0
        Else
            dirlinesmejn1 = directline(0, j, m, 0, i)
        End If
    End Function
    ''' <summary>
    ''' A straight line from shpparam2 percent of depth at i = 0 to shpparam3 percent at contupd,
    ''' with both depths rounded to Integers. Equal depths give a flat line through directline's y1
    ''' case.
    ''' </summary>
    Private Function dirlineoppozit(ByVal i As Integer) As Single
        Dim j, m As Integer
        j = contleftd * shpparam2 / 100
        m = contleftd * shpparam3 / 100
        dirlineoppozit = directline(0, j, contupd, m, i)
    End Function
    ''' <summary>
    ''' k minus the middle part of a widened half-ellipse, as in Oval but without a base offset. The
    ''' value is 0 in the middle and rises toward the ends, and shpparam1 100 returns 0.
    ''' </summary>
    Private Function Ovala1(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = 2 * contupd * shpparam1 / 100
        m = contupd + j
        k = contleftd * shpparam2 / 100
        If shpparam1 = 100 Then
            Ovala1 = 0
        Else
            Ovala1 = k - ellipse(m, k, i + j / 2, 0)
        End If
    End Function
    ''' <summary>
    ''' The widened half-ellipse itself, peaking at shpparam2 percent of depth in the middle, with
    ''' shpparam3 setting the widening. shpparam3 100 returns k everywhere.
    ''' </summary>
    Private Function Ovala2(ByVal i As Integer) As Single
        Dim j, m, k As Double
        j = 2 * contupd * shpparam3 / 100
        m = contupd + j
        k = contleftd * shpparam2 / 100
        If shpparam3 = 100 Then
            Ovala2 = k
        Else
            Ovala2 = ellipse(m, k, i + j / 2, 0)
        End If
    End Function

    ''' <summary>
    ''' j, half of shpparam1 percent of contupd, is the width of each end band. The left band curves
    ''' from contleftd at i = 0 down to k = shpparam2 percent of depth at i = j. The right band
    ''' falls from k to about 0 at contupd, and the middle holds k. arrow1 mirrors this, rising from
    ''' 0 to k on the left and from k to contleftd on the right.
    ''' </summary>
    Private Function arrow(ByVal i As Integer) As Single
        Dim j As Single = contupd * shpparam1 / 200
        Dim k, m As Single
        k = (contleftd * shpparam2) / 100
        m = contleftd - k
        If i < j Then
            arrow = contleftd - ellipse(2 * j, m, i)
        ElseIf i > contupd - j Then
            arrow = ellipse(2 * j, k, contupd - i)
        Else
            arrow = k
        End If
    End Function
    Private Function arrow1(ByVal i As Integer) As Single
        Dim j As Single = contupd * shpparam1 / 200
        Dim k, m As Single
        k = (contleftd * shpparam2) / 100
        m = contleftd - k
        If i < j Then
            arrow1 = ellipse(2 * j, k, i)
        ElseIf i > contupd - j Then
            arrow1 = k + m - ellipse(2 * j, m, (-i + contupd))
        Else
            arrow1 = k
        End If
    End Function
    ''' <summary>
    ''' The larger of two lines. For m, a shpparam1 of 50 or more gives a fall from contleftd at i =
    ''' 0 to 0 at (shpparam1 - 50) * 2 percent of contupd; below 50, it gives a rise to contleftd
    ''' over the last (50 - shpparam1) * 2 percent. n is a slope across all samples with end depth
    ''' |shpparam2 - 50| * 2 percent, falling when shpparam2 is at least 50. With contupd and
    ''' contleftd 100, shpparam1 75 and shpparam2 50, m falls from 100 to 0 over 50 samples and n is
    ''' 0.
    ''' </summary>
    Private Function Inclin11(ByVal i As Integer) As Single
        Dim k, m As Double
        If shpparam1 >= 50 Then
            k = (shpparam1 - 50) * contupd * 2 / 100
            If i >= k Then
                m = 0
            Else
                m = directline(0, contleftd, k, 0, i)
            End If
        Else
            k = contupd - (50 - shpparam1) * contupd * 2 / 100
            If i <= k Then
                m = 0
            Else
                m = directline(k, 0, contupd, contleftd, i)
            End If
        End If
        Dim n As Double
        If shpparam2 >= 50 Then
            n = directline(contupd, 0, 0, contleftd * (shpparam2 - 50) / 50, i)
        Else
            n = directline(0, 0, contupd, contleftd * (50 - shpparam2) / 50, i)
        End If
        Inclin11 = IIf(m > n, m, n)

    End Function
    ''' <summary>
    ''' Mirror of Inclin11: for the same shpparam1 and shpparam2, both m and n run the other way
    ''' along the samples.
    ''' </summary>
    Private Function Inclin12(ByVal i As Integer) As Single
        Dim k, m As Double
        If shpparam1 >= 50 Then
            k = contupd - (shpparam1 - 50) * contupd * 2 / 100
            If i >= k Then
                m = directline(k, 0, contupd, contleftd, i)
            Else
                m = 0
            End If
        Else
            k = (50 - shpparam1) * contupd * 2 / 100
            If i <= k Then
                m = directline(0, contleftd, k, 0, i)
            Else
                m = 0
            End If
        End If
        Dim n As Double
        If shpparam2 >= 50 Then
            n = directline(contupd, contleftd * (shpparam2 - 50) / 50, 0, 0, i)
        Else
            n = directline(contupd, 0, 0, contleftd * (50 - shpparam2) / 50, i)
        End If
        Inclin12 = IIf(m > n, m, n)
    End Function

    ''' <summary>
    ''' Copies the sample count and depth from isets and derives contupd, contleftd and midlx;
    ''' contup 101 and contleft 99 give 100, 100 and 50. The arrays are reallocated filled with
    ''' zeros, so borderinst must run again before borderinstal1 or resul reads them.
    ''' </summary>
    Public Sub init()
        contup = isets.contup
        contleft = isets.contleft
        dcontup = 2 * contup
        contleftd = isets.contleft + 1
        contupd = isets.contup - 1
        midlx = contupd / 2
        ReDim border1(0 To 4, 0 To contup)
        ReDim border3(0 To 4, 0 To contup)

    End Sub
    ''' <summary>
    ''' Runs init so the size fields and arrays exist; the depths stay 0 until borderinst is called.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        init()
    End Sub
    ''' <summary>
    ''' An arctangent step. The argument starts at yayump1 = -5 * contup / (shpparam1 + 1), so a
    ''' larger shpparam1 gives a gentler step, and the + 1 keeps shpparam1 = 0 from dividing by
    ''' zero. yupelltop is negative, which makes the left half start at 0. With contleft 100
    ''' (vspomogvekt 50) and shpparam3 40, the value is 0 at i = 0 and 20 at i = 0.4 * contupd,
    ''' where the argument has reached the negative of its start.
    ''' </summary>
    Private Function arcctgshape(ByVal i As Integer) As Single
        Dim vspomogvekt As Double
        Dim Yupper As Double
        Dim concenteric As Double
        Dim upperellipseAvertex1 As Double
        Dim upperellipseAvertex2 As Double
        Dim upperellipseAvertex3 As Double
        Dim derivativearctg As Double
        Dim pi2 As Double = 2.5
        Dim yupelltop As Double
        Dim yayump1 As Double
        Dim tangent As Double
        Dim tangshp1 As Double
        Dim tangshp2 As Double
        Dim height As Double
        Dim width As Double
        height = shpparam1 + 1
        width = shpparam2
        concenteric = contup / 2
        vspomogvekt = contleft / 2
        yayump1 = ((-(concenteric * 10)) / height)
        upperellipseAvertex3 = Math.Atan(yayump1)
        yupelltop = vspomogvekt / (2 * upperellipseAvertex3)

        ' The argument grows by pi2 * derivativearctg = 5 * |yayump1| / contupd per sample, so it
        ' crosses 0 at i = 0.2 * contupd.
        derivativearctg = Math.Abs(2 * yayump1) / contupd
        tangshp1 = yayump1 + pi2 * midlx * derivativearctg

        Dim diffabs As Double

        Yupper = Math.Atan(tangshp1)
        tangshp1 = (vspomogvekt * (width)) / 200
        upperellipseAvertex1 = (vspomogvekt * shpparam3) / 200
        tangent = (Yupper * yupelltop * (width) / 100)
        tangshp2 = (Yupper * yupelltop * shpparam3) / 100
        ' diffabs is the right half's raw value at midlx, computed with shpparam2, minus the left
        ' half's value there, computed with shpparam3. Subtracting it in the right branch makes
        ' the two halves give about the same value where they meet; negative results there are
        ' clamped to 0.
        diffabs = tangshp1 - tangent - upperellipseAvertex1 + tangshp2

        If i < midlx Then

            yayump1 = yayump1 + pi2 * i * derivativearctg
            Yupper = Math.Atan(yayump1)
            tangshp2 = Yupper * yupelltop * shpparam3 / 100
            arcctgshape = upperellipseAvertex1 - tangshp2

        Else
            yayump1 = yayump1 + pi2 * ((contup) - i) * derivativearctg
            Yupper = Math.Atan(yayump1)
            tangent = Yupper * yupelltop * (width) / 100
            upperellipseAvertex2 = tangshp1 - tangent - diffabs
            arcctgshape = IIf(upperellipseAvertex2 >= 0, upperellipseAvertex2, 0)

        End If
    End Function

    ''' <summary>
    ''' Computes exactly the same values as arcctgshape; func1 uses it for shape 34, so both edges
    ''' get this profile.
    ''' </summary>
    Private Function arcctgshape1(ByVal i As Integer) As Single
        Dim vspomogvekt As Double
        Dim Yupper As Double
        Dim concenteric As Double
        Dim upperellipseAvertex1 As Double
        Dim upperellipseAvertex2 As Double
        Dim upperellipseAvertex3 As Double
        Dim derivativearctg As Double
        Dim pi2 As Double = 2.5
        Dim yupelltop As Double
        Dim yayump1 As Double
        Dim tangent As Double
        Dim tangshp1 As Double
        Dim tangshp2 As Double
        Dim height As Double
        Dim width As Double
        height = shpparam1 + 1
        width = shpparam2
        concenteric = contup / 2
        vspomogvekt = contleft / 2
        yayump1 = ((-(concenteric * 10)) / height)
        upperellipseAvertex3 = Math.Atan(yayump1)
        yupelltop = vspomogvekt / (2 * upperellipseAvertex3)

        derivativearctg = Math.Abs(2 * yayump1) / contupd
        tangshp1 = yayump1 + pi2 * midlx * derivativearctg

        Dim diffabs As Double

        Yupper = Math.Atan(tangshp1)
        tangshp1 = (vspomogvekt * (width)) / 200
        upperellipseAvertex1 = (vspomogvekt * shpparam3) / 200
        tangent = (Yupper * yupelltop * (width) / 100)
        tangshp2 = (Yupper * yupelltop * shpparam3) / 100
        diffabs = tangshp1 - tangent - upperellipseAvertex1 + tangshp2

        If i < midlx Then

            yayump1 = yayump1 + pi2 * i * derivativearctg
            Yupper = Math.Atan(yayump1)
            tangshp2 = Yupper * yupelltop * shpparam3 / 100
            arcctgshape1 = upperellipseAvertex1 - tangshp2

        Else
            yayump1 = yayump1 + pi2 * ((contup) - i) * derivativearctg
            Yupper = Math.Atan(yayump1)
            tangent = Yupper * yupelltop * (width) / 100
            upperellipseAvertex2 = tangshp1 - tangent - diffabs
            arcctgshape1 = IIf(upperellipseAvertex2 >= 0, upperellipseAvertex2, 0)

        End If
    End Function
End Class
