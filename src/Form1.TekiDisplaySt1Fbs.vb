' Composites one instance, chosen by index, onto a bitmap from about twenty sprite draws placed by
' offsets from the shared per-index arrays ch_Teki1_1_Px and ch_Teki1_1_Py. Every draw is mirrored
' about the vertical axis Px + 15, and ch_Teki1_1_Rt1_2, Rt1_3 and Rt1_4 push the paired parts
' outward. ch_Teki1_1_BkfCnt1_1 sizes two filler images, and ch_Teki1_1_Rt1_10 tilts two lower
' assemblies. Later draws paint over earlier ones, so the order of the calls sets the layering.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ti1_1 indexes the per-instance arrays, so it must be a valid index into each of them. The
    ''' parts are drawn on CanvasWork in painter's order.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St1_Fbs_No1(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)
        Dim Gr As Graphics = Graphics.FromImage(CanvasWork)
        ' The two side copies sit 25 + 0.4*Rt1_2 either side of Px - 10. With Rt1_2 = 10 they land
        ' at Px - 39 and Px + 19. CInt rounds the fractional x.
        Gr.DrawImage(PicSt1_Fbs1_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 + 31 + 27 - 30 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 50, 60)
        Gr.DrawImage(PicSt1_Fbs1_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 + 31 + 27 - 30 + 3 * ch_Teki1_1_Rt1_3(ti1_1), 50, 60)
        ' The centre copy is drawn after the two side copies, so it overlaps them.
        Gr.DrawImage(PicSt1_Fbs1_1.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 15 + 31 - 10 + ch_Teki1_1_Rt1_3(ti1_1), 50, 60)
        Gr.DrawImage(PicSt1_Fbs1_0.Image, ch_Teki1_1_Px(ti1_1) - 35, ch_Teki1_1_Py(ti1_1) - 15, 100, 60)
        ' This bar's height is 12*BkfCnt1_1, and its bottom edge is fixed at Py - 84, so it grows
        ' upward as the count rises. It is drawn before Fbs1_2 so that Fbs1_2 lies on top.
        Gr.DrawImage(PicSt1_Fbs1_2_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 3, ch_Teki1_1_Py(ti1_1) - 15 - 84 + 15 - 12 * ch_Teki1_1_BkfCnt1_1(ti1_1), 36, 12 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Gr.DrawImage(PicSt1_Fbs1_2.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 15 - 84, 50, 120)
        Gr.DrawImage(PicSt1_Fbs1_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53, 50, 120)
        Gr.DrawImage(PicSt1_Fbs1_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53, 50, 120)
        ' The width 9.6*B and x offset 50 - 4.8*B keep this filler centred on the 100-wide Fbs1_3
        ' drawn next. Its bottom stays at Py - 84. With B = 5 it is 48 by 120, starting 26 px into
        ' the part.
        Gr.DrawImage(PicSt1_Fbs1_3_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2 + 48 - 4.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 51 - 24 * ch_Teki1_1_BkfCnt1_1(ti1_1), CInt(9.6 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 24 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Gr.DrawImage(PicSt1_Fbs1_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67, 100, 200)
        Gr.DrawImage(PicSt1_Fbs1_3_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2 + 48 - 4.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 51 - 24 * ch_Teki1_1_BkfCnt1_1(ti1_1), CInt(9.6 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 24 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Gr.DrawImage(PicSt1_Fbs1_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67, 100, 200)
        ' Fbs1_6 and Fbs1_7 are different images, but their centres sit equally far from Px + 15.
        Gr.DrawImage(PicSt1_Fbs1_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 79), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 - 115, 90, 196)
        Gr.DrawImage(PicSt1_Fbs1_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 79), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 - 115, 90, 196)
        ' Fbs1_5 starts 50 px into the 150-wide Fbs1_4 and is 50 wide, so the two share the centre
        ' line base + 75.
        Gr.DrawImage(PicSt1_Fbs1_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 50), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 173, 50, 200)
        Gr.DrawImage(PicSt1_Fbs1_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 50), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 173, 50, 200)
        Gr.DrawImage(PicSt1_Fbs1_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95, 150, 200)

        Dim GrL As Graphics
        Dim MxL As New System.Drawing.Drawing2D.Matrix()
        ' The pivot is (base + 75, Py + 84), which is the centre of the 70x60 Fbs1_8 drawn below,
        ' so that part spins about its own centre by 1.5*Rt1_10 degrees. For example, Rt1_10 = 10
        ' turns it 15 degrees.
        MxL.RotateAt(CSng(1.5 * ch_Teki1_1_Rt1_10(ti1_1)), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 35), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 30))
        ' A separate Graphics object keeps the rotation off Gr, which still draws unrotated at the
        ' right-hand Fbs1_4.
        GrL = Graphics.FromImage(CanvasWork)
        GrL.Transform = MxL
        GrL.DrawImage(PicSt1_Fbs1_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24, 70, 60)
        ' The flame jitters only while Py lies between 80 and B720 - 100. Rnd.Next(12) lifts it 0
        ' to 11 px. Outside that band it is drawn steady.
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= B720 - 100 Then
            ' The flame is centred on the same pivot x, so it swings together with Fbs1_8.
            GrL.DrawImage(PicSt1_Fbs1_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 9), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 40 - Rnd.Next(12), 52, 80)
        Else
            GrL.DrawImage(PicSt1_Fbs1_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(ti1_1) - 2.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 9), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 40, 52, 80)
        End If
        GrL.Dispose()
        MxL.Dispose()

        ' This part is drawn after the left rotated group and before the right one, which sets how
        ' they overlap.
        Gr.DrawImage(PicSt1_Fbs1_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95, 150, 200)

        Dim GrR As Graphics
        Dim MxR As New System.Drawing.Drawing2D.Matrix()
        ' The negated angle makes the right group tilt as a mirror of the left one.
        MxR.RotateAt(CSng(-1.5 * ch_Teki1_1_Rt1_10(ti1_1)), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 35), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 30))
        GrR = Graphics.FromImage(CanvasWork)
        GrR.Transform = MxR
        GrR.DrawImage(PicSt1_Fbs1_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24, 70, 60)
        ' Each side calls Rnd.Next on its own, so the two flames jitter independently.
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= B720 - 100 Then
            GrR.DrawImage(PicSt1_Fbs1_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 9), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 40 - Rnd.Next(12), 52, 80)
        Else
            GrR.DrawImage(PicSt1_Fbs1_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(ti1_1) + 2.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 40 + 9), ch_Teki1_1_Py(ti1_1) - 15 - 53 - 67 + 95 + 24 + 40, 52, 80)
        End If
        GrR.Dispose()
        MxR.Dispose()
        ' Gr is disposed last because it is still used between the two rotated groups.
        Gr.Dispose()
    End Sub
End Class
