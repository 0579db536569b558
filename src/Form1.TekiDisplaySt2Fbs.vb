' Draws one multi-part sprite for entry ti1_1 onto a caller's bitmap. Every part is placed
' relative to Px/Py, and each left/right pair mirrors about the vertical line x = Px + 15. Rt1_2,
' Rt1_3, Rt1_4 and Rt1_5 push the side parts outward, Rt1_4 and Rt1_10 set the rotation angles,
' and BkfCnt1_1 sizes the _Bkf00 flame images. Parts are painted back to front, so call order sets
' layering. Rotated parts go through extra Graphics on the same bitmap, and all of them are
' disposed at the end.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Form1 Arrays"

#End Region
#Region "Const"
    Private Const ch_Teki1_1_C_V1_Val0_0_0_MAX As Int32 = 19

#End Region


    ''' <summary>
    ''' Reads only entry ti1_1 of the ch_Teki1_1_ arrays and writes none of them. Its only output is
    ''' pixels on CanvasWork, so anything meant to sit behind must be drawn before this call and
    ''' anything in front after it.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St2_Fbs_No2(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Int32)
        ' g0 handles every unrotated part and stays open to the end, so its draws interleave in
        ' paint order with those of the rotated contexts.
        Dim g0 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
        ' This is the first part drawn, so everything later covers it. It spans Px-10 to Px+40,
        ' centred on Px+15, the axis every mirrored pair below shares.
        g0.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 15, 50, 60)
        g0.DrawImage(PicSt2_Fbs0_1.Image, ch_Teki1_1_Px(ti1_1) - 20, ch_Teki1_1_Py(ti1_1) - 15 + (5 + 30), 70, 140)
        ' The top is Py-84-13*BkfCnt and the height is 13*BkfCnt, so the bottom stays at Py-84, 15
        ' px under the top of Fbs0_2, which is drawn next over it. With BkfCnt=3 it runs from
        ' Py-123 to Py-84, showing 24 px above Fbs0_2.
        g0.DrawImage(PicSt2_Fbs0_2_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 7, ch_Teki1_1_Py(ti1_1) - 15 - 84 + 14 + 1 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 44, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g0.DrawImage(PicSt2_Fbs0_2.Image, ch_Teki1_1_Px(ti1_1) - 15, ch_Teki1_1_Py(ti1_1) - 15 - 84, 60, 140)
        ' This copy sits 25+Rt1_2 px left of the first Hou0_0 and the next one the same distance
        ' right, so each step of Rt1_2 widens their gap by 2 px.
        g0.DrawImage(PicSt2_Hou0_0.Image, _
        ch_Teki1_1_Px(ti1_1) - 10 - 25 - (ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23, 50, 60)

        g0.DrawImage(PicSt2_Hou0_0.Image, _
        ch_Teki1_1_Px(ti1_1) - 10 + 25 + (ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23, 50, 60)

        ' This is the unrotated member of the left fan of three Fbs0_9 copies. All three share
        ' this rectangle, and the pivot adds 25, half the 50 width, so each copy turns about the
        ' midpoint of its top edge at Py+9.
        g0.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)

        Dim g1 As System.Drawing.Graphics
        Dim M1 As New System.Drawing.Drawing2D.Matrix
        ' With GDI+ y pointing down, a positive angle turns clockwise on screen, swinging the
        ' lower end of this copy left, away from the axis.
        M1.RotateAt(2 * ch_Teki1_1_Rt1_4(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91))
        ' Each rotated draw gets its own Graphics, so its Transform applies only to that draw. The
        ' following g0 draws start unrotated.
        g1 = System.Drawing.Graphics.FromImage(CanvasWork)
        g1.Transform = (M1)
        M1.Dispose()
        g1.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)


        Dim g2 As System.Drawing.Graphics
        Dim M2 As New System.Drawing.Drawing2D.Matrix
        ' This uses double the previous angle about the same pivot, so with Rt1_4 = 5 the left
        ' copies sit at 0, 10 and 20 degrees.
        M2.RotateAt(4 * ch_Teki1_1_Rt1_4(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91))
        g2 = System.Drawing.Graphics.FromImage(CanvasWork)
        g2.Transform = (M2)
        M2.Dispose()
        g2.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)



        ' This x is the left fan's x mirrored about Px+15, so both pivots lie 30+Rt1_2+3*Rt1_3 px
        ' from the axis.
        g0.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)


        Dim g3 As System.Drawing.Graphics
        Dim M3 As New System.Drawing.Drawing2D.Matrix
        ' The negated angles make the right fan open as the mirror image of the left.
        M3.RotateAt(-2 * ch_Teki1_1_Rt1_4(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91))
        g3 = System.Drawing.Graphics.FromImage(CanvasWork)
        g3.Transform = (M3)
        M3.Dispose()
        g3.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)


        Dim g4 As System.Drawing.Graphics
        Dim M4 As New System.Drawing.Drawing2D.Matrix
        M4.RotateAt(-4 * ch_Teki1_1_Rt1_4(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91))
        g4 = System.Drawing.Graphics.FromImage(CanvasWork)
        g4.Transform = (M4)
        M4.Dispose()
        g4.DrawImage(PicSt2_Fbs0_9.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 5, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 91, 50, 300)


        ' Fbs0_3 spans Py-82 to Py+38 and is painted after both fans, so it covers the top 29 px
        ' of each Fbs0_9, including the pivot points.
        g0.DrawImage(PicSt2_Fbs0_3.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 - 30 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44, 60, 120)

        g0.DrawImage(PicSt2_Fbs0_3.Image, _
        ch_Teki1_1_Px(ti1_1) - 15 + 30 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44, 60, 120)

        ' The Fbs0_4 pair sits further out than the Fbs0_3 pair by an extra 2*Rt1_4 per side; with
        ' all Rt terms at zero, the centres are Px-45 and Px+75.
        g0.DrawImage(PicSt2_Fbs0_4.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14, 120, 90)

        g0.DrawImage(PicSt2_Fbs0_4.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14, 120, 90)

        ' Width is 7.8*BkfCnt, with the left edge 3.9*BkfCnt left of x+60, so the flame widens
        ' evenly about the Fbs0_6 centre. Its bottom stays at Py-74, 51 px below Fbs0_6's top. For
        ' BkfCnt=2 the flame is 15.6 wide and 40 high, with its top at Py-114. The 7.1 and 3.9
        ' factors make these sums Double, which CSng narrows.
        g0.DrawImage(PicSt2_Fbs0_6_Bkf00.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 21 + 39 - 3.9 * ch_Teki1_1_BkfCnt1_1(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 51 - 20 * ch_Teki1_1_BkfCnt1_1(ti1_1), CSng(7.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 20 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g0.DrawImage(PicSt2_Fbs0_6.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57, 120, 200)

        'マニュピレーターを回転
        Dim g_1_5 As System.Drawing.Graphics
        Dim M5 As New System.Drawing.Drawing2D.Matrix
        ' The pivot is (x+60, Py-69), the centre of the 80x60 Fbs0_7 drawn next, so that part
        ' spins in place. New Point takes Integer, so the fractional 7.1*Rt1_5 sum is rounded to a
        ' whole pixel here, while the drawn x keeps its fraction.
        M5.RotateAt(1.5 * ch_Teki1_1_Rt1_10(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 40, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 30))
        g_1_5 = System.Drawing.Graphics.FromImage(CanvasWork)
        g_1_5.Transform = (M5)
        M5.Dispose()
        ' Fbs0_8 is drawn through the same rotated g_1_5, so it turns with Fbs0_7 about the same
        ' pivot. Starting at +38 with width 44 centres it on x+60.
        g_1_5.DrawImage(PicSt2_Fbs0_7.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26, 80, 60)

        ' The flicker applies only while Py is between 80 and B720 - 100 inclusive. Only then is
        ' Rnd.Next(12) called, lifting the flame 0 to 11 px, so each frame inside that band takes
        ' two values from Rnd.
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= B720 - 100 Then
            g_1_5.DrawImage(PicSt2_Fbs0_8.Image, _
            CSng(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 46 - Rnd.Next(12), 44, 74)
        Else
            ' Outside the band the flame sits at its full offset, the same place as an Rnd result
            ' of 0.
            g_1_5.DrawImage(PicSt2_Fbs0_8.Image, _
            CSng(ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 3 * ch_Teki1_1_Rt1_3(ti1_1) - 2 * ch_Teki1_1_Rt1_4(ti1_1) - 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 46, 44, 74)

        End If

        ' This begins the right-hand copy of the flame, body, arm and rotation, with every x term
        ' sign-flipped about Px+15.
        g0.DrawImage(PicSt2_Fbs0_6_Bkf00.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 21 + 39 - 3.9 * ch_Teki1_1_BkfCnt1_1(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 51 - 20 * ch_Teki1_1_BkfCnt1_1(ti1_1), CSng(7.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 20 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g0.DrawImage(PicSt2_Fbs0_6.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57, 120, 200)

        'マニュピレーターを回転
        Dim g_1_10 As System.Drawing.Graphics
        Dim M6 As New System.Drawing.Drawing2D.Matrix
        ' The negated angle makes the two Fbs0_7 parts turn in opposite directions for the same
        ' Rt1_10.
        M6.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(ti1_1), _
        New System.Drawing.Point(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 40, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 30))
        g_1_10 = System.Drawing.Graphics.FromImage(CanvasWork)
        g_1_10.Transform = (M6)
        M6.Dispose()
        g_1_10.DrawImage(PicSt2_Fbs0_7.Image, _
        CSng(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26, 80, 60)
        ' This is the same band test. Its own Rnd call lets the right flame jitter independently
        ' of the left.
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= B720 - 100 Then
            g_1_10.DrawImage(PicSt2_Fbs0_8.Image, _
            CSng(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 46 - Rnd.Next(12), 44, 74)
        Else
            g_1_10.DrawImage(PicSt2_Fbs0_8.Image, _
            CSng(ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1) + 2 * ch_Teki1_1_Rt1_4(ti1_1) + 7.1 * ch_Teki1_1_Rt1_5(ti1_1) + 20 + 18), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 57 + 26 + 46, 44, 74)

        End If

        ' The 30-wide flame at +45 is centred on the 120-wide Fbs0_5. Its height grows by
        ' 19 px per BkfCnt step, upward from a fixed bottom.
        g0.DrawImage(PicSt2_Fbs0_5_Bkf00.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 2 * ch_Teki1_1_Rt1_3(ti1_1) + 45, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 193 + 70 - 19 * ch_Teki1_1_BkfCnt1_1(ti1_1), 30, 19 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        ' Fbs0_5 spans Py-261 to Py-21 and is painted over the flame drawn just before it. With
        ' BkfCnt=4 that flame is 76 high and reaches Py-267, 6 px above Fbs0_5's top.
        g0.DrawImage(PicSt2_Fbs0_5.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 - 60 - ch_Teki1_1_Rt1_2(ti1_1) - 2 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 193, 120, 240)


        g0.DrawImage(PicSt2_Fbs0_5_Bkf00.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 2 * ch_Teki1_1_Rt1_3(ti1_1) + 45, ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 193 + 70 - 19 * ch_Teki1_1_BkfCnt1_1(ti1_1), 30, 19 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' This right copy mirrors the left pair about Px+15, as the other side parts do.
        g0.DrawImage(PicSt2_Fbs0_5.Image, _
        ch_Teki1_1_Px(ti1_1) - 45 + 60 + ch_Teki1_1_Rt1_2(ti1_1) + 2 * ch_Teki1_1_Rt1_3(ti1_1), ch_Teki1_1_Py(ti1_1) - 15 - 23 - 44 + 14 - 193, 120, 240)
        ' All seven Graphics are released together after the last draw, so g1 to g4, g_1_5 and
        ' g_1_10 stay open until here even though each serves only its own block.
        g0.Dispose()
        g1.Dispose()
        g2.Dispose()
        g3.Dispose()
        g4.Dispose()
        g_1_5.Dispose()
        g_1_10.Dispose()
    End Sub
End Class
