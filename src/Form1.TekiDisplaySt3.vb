' Draws the stage-3 enemies held in slots 0 to 56 onto a frame bitmap, but only while background
' number 3 is active. Each active slot is matched by its index range to one enemy design, built
' from layered images placed around the slot's Px/Py anchor. The Rt1_* values push paired parts
' apart or turn them, and BkfCnt1_1 sets how long the exhaust strips are. Parts that turn get
' their own Graphics with a rotation about a pivot, while fixed parts share one untransformed
' Graphics, and the order of the draw calls decides which part covers which. Kaihei helpers run
' for a slot before its parts are drawn, slot 56 is handed to a separate drawing method, and a
' slot with a nonzero BonBon value skips drawing and goes to the BonBon counter instead.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws onto CanvasWork in place and returns nothing. Slots are painted in index order, so
    ''' where two enemies overlap the higher index covers the lower. Within one enemy, parts drawn
    ''' later cover parts drawn earlier. Most designs treat (Px-10, Py-15) as the top left of a
    ''' 50x60 body box, which puts the design's centre at (Px+15, Py+15).
    ''' </summary>
    Private Sub DisplayTeki_0_56_St3(CanvasWork As Bitmap)

        ' Leaves before any Graphics is created, so there is nothing to release. On any other
        ' background no slot is drawn, no Kaihei helper runs and no BonBon counter is advanced.
        If m_Back_No <> 3 Then Exit Sub
        ' g_Base never gets a transform. Every fixed part goes through it, and it is released once
        ' after the loop. Rotated parts cannot use it, because a Transform set on it would also
        ' apply to every later draw call.
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        '敵
        For I As Integer = 0 To 56 Step 1

            ' Only a value of exactly 1 counts as active. Any other value jumps to the end label,
            ' which skips both drawing and the BonBon counter for that slot.
            If ch_Teki1_1_Active(I) <> 1 Then
                GoTo Teki_0_St3Next
            End If

            'オプション用板
            If ch_Teki1_1_BonBon(I) <> 0 Then
                ' Any nonzero BonBon skips every design block below. At the label the counter is
                ' called only for a positive value, so a negative BonBon leaves the slot neither
                ' drawn nor counted.
                GoTo Teki_0_St3BonBon
            End If

            'フッチオン 0_0 + 0_1＋ O２ O０
            If I >= 0 And I <= 4 Then

                '開閉
                Teki1_1_Kaihei2_5_Huch0_0(I)
                ' Both helpers are called with the slot index before any part of the slot is
                ' drawn, so every draw below reads the slot's arrays as they stand after the
                ' helpers return.
                Teki1_1_Kaihei9_10(I)

                'ベース0_0
                '****************★★★★★★★★★★★★開閉
                g_Base.DrawImage(PicSt3_Huch_0_0.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163, 222, 356)

                'タワー先端左右に稼働
                '****************★★★★★★★★★★★★タワー稼働
                Dim matrix_L As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot (Px+15, Py+15) is the centre of the 50x60 tower box drawn below. The
                ' angle is in degrees, and a positive angle turns clockwise on screen. For
                ' example, Rt1_10 = 10 gives 15 degrees.
                matrix_L.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15))
                ' A second Graphics on the same bitmap, so the rotation reaches only the tower and
                ' its flame and leaves g_Base untouched.
                Dim g_L As Graphics = Graphics.FromImage(CanvasWork)
                g_L.Transform = matrix_L 'Matrix
                ' The Transform setter takes a copy of the matrix, so the matrix can be released
                ' before drawing without undoing the rotation.
                matrix_L.Dispose()
                ' The tower fills Px-10..Px+40 and Py-15..Py+45, and the rotation turns it about
                ' its own centre.
                g_L.DrawImage(PicSt3_Huch_0_3.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15 - 0, 50, 60)

                'ファイヤーパック
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    'ミサイル同調ON
                    g_L.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(I) - 3, ch_Teki1_1_Py(I) - 15 + 34 - Rnd.Next(12), 36, 44)
                Else
                    ' Between Py 80 and B720-100 the flame is lifted by Rnd.Next(12) pixels each
                    ' frame to make it shake; outside that band it stays still. Every flame in
                    ' this method uses the same band and the same shake.
                    g_L.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(I) - 3, ch_Teki1_1_Py(I) - 15 + 34, 36, 44)
                End If
                ' The flame was drawn on the same rotated Graphics, so it swings with the tower.
                ' Releasing g_L here ends that rotation for everything drawn after it.
                g_L.Dispose()

                'Stレイヤー２の後ろ
                '****************★★★★★★★★★★★★フットパック
                g_Base.DrawImage(PicSt3_Huch_0_1.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163 - 5 * ch_Teki1_1_Rt1_2(I), 222, 178)

                'Stレイヤー１の前
                g_Base.DrawImage(PicSt3_Huch_0_2.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163 + 0 + 178 + 5 * 1 * ch_Teki1_1_Rt1_2(I), 222, 178)

            End If
            '***************************************************

            'フッチオン５体格闘 0_0 + 0_1＋ O２ O０
            If I >= 5 And I <= 9 Then

                '開閉
                Teki1_1_Kaihei2_5_Huch0_0(I)
                ' Same helper pair and the same layer stack as slots 0 to 4. Only the sign of the
                ' tower's rotation below differs.
                Teki1_1_Kaihei9_10(I)

                'ベース0_0
                '****************★★★★★★★★★★★★開閉
                g_Base.DrawImage(PicSt3_Huch_0_0.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163, 222, 356)

                'タワー先端左右に稼働
                '****************★★★★★★★★★★★★タワー稼働
                Dim matrix_L As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The minus sign turns the tower the other way. For the same Rt1_10, slots 5 to 9
                ' mirror slots 0 to 4: with Rt1_10 = 10 it is -15 degrees here against +15 there.
                matrix_L.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15))
                Dim g_L As Graphics = Graphics.FromImage(CanvasWork)
                g_L.Transform = matrix_L 'Matrix
                matrix_L.Dispose()
                ' Same 50x60 box as in slots 0 to 4, centred on the pivot, so the tower turns
                ' about its middle.
                g_L.DrawImage(PicSt3_Huch_0_3.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15 - 0, 50, 60)

                'ファイヤーパック
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    'ミサイル同調ON
                    g_L.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(I) - 3, ch_Teki1_1_Py(I) - 15 + 34 - Rnd.Next(12), 36, 44)
                Else
                    ' The flame's top sits at Py+19 (Py-15+34). At 36 px wide from Px-3 it is
                    ' centred on Px+15, the same vertical line as the tower, so it stays aligned
                    ' while the transform turns both together.
                    g_L.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(I) - 3, ch_Teki1_1_Py(I) - 15 + 34, 36, 44)
                End If
                ' Ends the rotation before the footpack halves are drawn through the untransformed
                ' g_Base.
                g_L.Dispose()

                'Stレイヤー２の後ろ
                '****************★★★★★★★★★★★★フットパック
                g_Base.DrawImage(PicSt3_Huch_0_1.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163 - 5 * ch_Teki1_1_Rt1_2(I), 222, 178)

                'Stレイヤー１の前
                g_Base.DrawImage(PicSt3_Huch_0_2.Image, ch_Teki1_1_Px(I) - 96, ch_Teki1_1_Py(I) - 163 + 0 + 178 + 5 * 1 * ch_Teki1_1_Rt1_2(I), 222, 178)

            End If

            'フッチオン１０体格闘　標準
            '****************★★★★★★★★★★★★★★★★★★
            If I >= 10 And I <= 19 Then

                '開閉
                Teki1_1_Kaihei2_6(I)

                ' Slots 10 to 12 skip Kaihei9_10 and get the muzzle image at 115 instead of the
                ' raised base pieces at 152.
                If I >= 13 And I <= 19 Then
                    Teki1_1_Kaihei9_10(I)
                End If

                'チェーンキャノン
                '****************★★★★★★★★★★★★★★★★★★
                If I >= 10 And I <= 12 Then
                    ' The muzzle strip's bottom edge stays at Py-3 while its height is
                    ' 8*BkfCnt1_1, so it grows upward. A count of 3 gives 24 px from Py-27 to
                    ' Py-3. It is drawn before the body so the body covers its base.
                    g_Base.DrawImage(PicSt3_Hou0_0_Bkf00.Image, ch_Teki1_1_Px(I) - 3, ch_Teki1_1_Py(I) - 15 + 12 - 8 * ch_Teki1_1_BkfCnt1_1(I), 36, 8 * ch_Teki1_1_BkfCnt1_1(I))
                Else

                End If
                'マシン本体ベース
                g_Base.DrawImage(PicSt3_Huch_0_3.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15 - 0, 50, 60)

                'チェーンキャノン　オプション
                '************************
                Dim matrixChL As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The angle is 50-5*Rt1_2 degrees: 50 at Rt1_2 = 0 and 0 at Rt1_2 = 10. The pivot
                ' (Px+5, Py+31) is the top centre of the left barrel half, which is drawn 20 px
                ' wide from Px-5 with its top at Py+31, so the barrel swings from its top.
                matrixChL.RotateAt(50 - 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) - 5 + 10, ch_Teki1_1_Py(I) - 15 + 46))
                Dim gChL As Graphics = Graphics.FromImage(CanvasWork)
                gChL.Transform = matrixChL 'Matrix
                matrixChL.Dispose()
                ' The shake offset is applied to the destination rectangle inside the rotated
                ' space, so the barrel jitters along its own turned axis while the pivot stays
                ' put.
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    'ミサイル同調ON
                    gChL.DrawImage(PicSt3_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 15 + 46 - Rnd.Next(12)), New Size(20, 76)), New Rectangle(New Point(0, 0), New Size(20, 76)), GraphicsUnit.Pixel)
                Else
                    ' The source rectangle takes columns 0..19 of the barrel image at the same
                    ' 20x76 size, so this half is copied at 1:1 scale.
                    gChL.DrawImage(PicSt3_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 15 + 46), New Size(20, 76)), New Rectangle(New Point(0, 0), New Size(20, 76)), GraphicsUnit.Pixel)
                End If
                gChL.Dispose()

                'チェーンキャノン　オプション
                '************************
                Dim matrixChR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This is the mirror of the left half: the opposite sign and a pivot at Px+25, the
                ' top centre of the right half. At Rt1_2 = 10 both angles are 0 and the halves sit
                ' side by side from Px-5 to Px+35, which rebuilds the whole 40-px barrel image.
                matrixChR.RotateAt(-50 + 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) - 5 + 20 + 10, ch_Teki1_1_Py(I) - 15 + 46))
                Dim gChR As Graphics = Graphics.FromImage(CanvasWork)
                gChR.Transform = matrixChR 'Matrix
                matrixChR.Dispose()
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    'ミサイル同調ON
                    gChR.DrawImage(PicSt3_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20, ch_Teki1_1_Py(I) - 15 + 46 - Rnd.Next(12)), New Size(20, 76)), New Rectangle(New Point(20, 0), New Size(20, 76)), GraphicsUnit.Pixel)
                Else
                    ' Source columns 20..39 give the right half of the same image.
                    gChR.DrawImage(PicSt3_Hou0_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20, ch_Teki1_1_Py(I) - 15 + 46), New Size(20, 76)), New Rectangle(New Point(20, 0), New Size(20, 76)), GraphicsUnit.Pixel)
                End If
                gChR.Dispose()


                'チェーンキャノンベース
                g_Base.DrawImage(PicSt3_Hou0_2.Image, ch_Teki1_1_Px(I) - 38, ch_Teki1_1_Py(I) - 15 + 19, 106, 36)

                ' The same range test as the Kaihei9_10 call above, so only slots 13 to 19 get the
                ' raised exhaust and cap.
                If I >= 13 And I <= 19 Then
                    'チェーンキャノンベース　オプション　ch_Teki1_1_Status
                    g_Base.DrawImage(PicSt3_Hou0_3_Bkf00.Image, ch_Teki1_1_Px(I) - 9, ch_Teki1_1_Py(I) - 15 - 28 + 14 - 9 * ch_Teki1_1_BkfCnt1_1(I), 48, 9 * ch_Teki1_1_BkfCnt1_1(I))
                    ' The 60x34 cap sits at Py-43. The exhaust drawn just before it ends at Py-29,
                    ' near the cap's lower edge, and grows up by 9 px per BkfCnt1_1.
                    g_Base.DrawImage(PicSt3_Hou0_3.Image, ch_Teki1_1_Px(I) - 15, ch_Teki1_1_Py(I) - 15 - 28, 60, 34)
                Else

                End If

            End If

            'フッチオン4　オクトパス + 0_1 + 0_4
            '****************★★★★★★★★★★★★★★★★★★★★★★★★
            If I >= 20 And I <= 24 Then

                '開閉
                Teki1_1_Kaihei2_6(I)
                ' After both helpers, three copies of the body image are drawn. The centre copy
                ' sits in the usual box, and the two arm copies are raised 31 px and slide out by
                ' 1.1*Rt1_2 each way. CInt rounds halves to even, so Px = 100 with Rt1_2 = 5 puts
                ' the left arm at CInt(59.5) = 60.
                Teki1_1_Kaihei9_10(I)

                'ミサイル左　本体　基本部分
                g_Base.DrawImage(PicSt3_Huch_0_3.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15 - 0, 50, 60)
                'ミサイル左本体　ベース　アーム
                g_Base.DrawImage(PicSt3_Huch_0_3.Image, CInt(ch_Teki1_1_Px(I) - 10 - 25 - 1.1 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 31, 50, 60)
                'ミサイル右本体　ベース　アーム
                g_Base.DrawImage(PicSt3_Huch_0_3.Image, CInt(ch_Teki1_1_Px(I) - 10 + 25 + 1.1 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 31, 50, 60)
                '頂点ベース
                g_Base.DrawImage(PicSt3_Hou2_3.Image, ch_Teki1_1_Px(I) + 12, ch_Teki1_1_Py(I) - 15 - 32, 6, 38)

                'ミサイル左　本体　追加部分　10_0
                '****************★★★★★★★★★★★★
                Dim matrix_PicHou1_0 As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot (Px+5, Py+21) is the top centre of the left launcher half, a 20x100
                ' slice copied at 1:1. The angle follows the same 50-5*Rt1_2 rule as the chain
                ' cannon barrels, so the halves close as Rt1_2 rises to 10.
                matrix_PicHou1_0.RotateAt(50 - 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) - 5 + 10, ch_Teki1_1_Py(I) - 15 + 36))
                Dim g_PicHou1_0 As Graphics = Graphics.FromImage(CanvasWork)
                g_PicHou1_0.Transform = matrix_PicHou1_0 'Matrix
                matrix_PicHou1_0.Dispose()
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    ' Source columns 0..19 of PicSt3_Hou2_1 form the left half. The shake moves it
                    ' along the turned axis.
                    g_PicHou1_0.DrawImage(PicSt3_Hou2_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 15 + 36 - Rnd.Next(12)), New Size(20, 100)), New Rectangle(New Point(0, 0), New Size(20, 100)), GraphicsUnit.Pixel)
                Else
                    g_PicHou1_0.DrawImage(PicSt3_Hou2_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5, ch_Teki1_1_Py(I) - 15 + 36), New Size(20, 100)), New Rectangle(New Point(0, 0), New Size(20, 100)), GraphicsUnit.Pixel)
                End If
                g_PicHou1_0.Dispose()

                'ミサイル右本体　追加部分　10_0
                '****************★★★★★★★★★★★★★★★★★★
                Dim matrix_PicHou1_0_R As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This mirrors the left half with the pivot at Px+25 and the opposite angle. At
                ' Rt1_2 = 10 the two halves join into one 40-px image from Px-5 to Px+35.
                matrix_PicHou1_0_R.RotateAt(-50 + 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) - 5 + 20 + 10, ch_Teki1_1_Py(I) - 15 + 36))
                Dim g_PicHou1_0_R As Graphics = Graphics.FromImage(CanvasWork)
                g_PicHou1_0_R.Transform = matrix_PicHou1_0_R 'Matrix
                matrix_PicHou1_0_R.Dispose()
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then

                    ' Source columns 20..39 form the right half.
                    g_PicHou1_0_R.DrawImage(PicSt3_Hou2_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20, ch_Teki1_1_Py(I) - 15 + 36 - Rnd.Next(12)), New Size(20, 100)), New Rectangle(New Point(20, 0), New Size(20, 100)), GraphicsUnit.Pixel)
                Else

                    g_PicHou1_0_R.DrawImage(PicSt3_Hou2_1.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) - 5 + 20, ch_Teki1_1_Py(I) - 15 + 36), New Size(20, 100)), New Rectangle(New Point(20, 0), New Size(20, 100)), GraphicsUnit.Pixel)
                End If
                ' Everything after this in the block is drawn unrotated. The two launcher exhausts
                ' are 3.6*BkfCnt1_1 wide and centred on Px-18 and Px+48, 33 px either side of the
                ' launcher's centre at Px+15. Each grows up by 13 px per count from Py-94. They
                ' are drawn before the launcher, so the launcher covers their bases.
                g_PicHou1_0_R.Dispose()

                'ミサイル進行方向　ベース　その下の部分プレート部
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_Hou2_2.Image, ch_Teki1_1_Px(I) - 71, ch_Teki1_1_Py(I) - 15 - 12, 172, 62)

                'ミサイル発射台そのもの左
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★★★

                g_Base.DrawImage(PicSt3_Hou2_4_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 43 + 58 - 33 - 1.8 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 89 + 10 - 13 * ch_Teki1_1_BkfCnt1_1(I), CInt(3.6 * ch_Teki1_1_BkfCnt1_1(I)), 13 * ch_Teki1_1_BkfCnt1_1(I))
                'ミサイル発射台そのもの右
                g_Base.DrawImage(PicSt3_Hou2_4_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 43 + 58 + 33 - 1.8 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 89 + 10 - 13 * ch_Teki1_1_BkfCnt1_1(I), CInt(3.6 * ch_Teki1_1_BkfCnt1_1(I)), 13 * ch_Teki1_1_BkfCnt1_1(I))
                'ミサイル発射台
                g_Base.DrawImage(PicSt3_Hou2_4.Image, ch_Teki1_1_Px(I) - 43, ch_Teki1_1_Py(I) - 15 - 89, 116, 68)

            End If

            '****************★★★★★★★★★★★★★★★★★★
            'Battleship 自走式発射台
            If I >= 25 And I <= 27 Then

                '開閉
                Teki1_1_Kaihei2_6(I)
                ' The rear exhaust drawn next has its bottom edge fixed at Py-26 and a height of
                ' 10*BkfCnt1_1. A count of 2 gives 20 px, from Py-46 to Py-26.
                Teki1_1_Kaihei9_10(I)

                '自走式発射台　後ろ部分　ch_Teki1_1_BkfCnt1_1
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_HouDai0_0_Bkf00.Image, ch_Teki1_1_Px(I) - 2, ch_Teki1_1_Py(I) - 37 + 11 - 10 * ch_Teki1_1_BkfCnt1_1(I), 34, 10 * ch_Teki1_1_BkfCnt1_1(I))

                '自走式発射台　後ろ部分　フロント
                '****************★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_HouDai0_0.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 37, 50, 104)

                '自走式発射台　キャタピラ回転
                '****************★★★★★★★★★★★★★★★★★★★★★★
                Dim matrix_HouDai0_1 As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the centre of the 50x60 crawler box, and the angle uses the same
                ' 1.5*Rt1_10 as the slot 0 to 4 tower, so for the same Rt1_10 they turn the same
                ' way.
                matrix_HouDai0_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15))
                Dim g_HouDai0_1 As Graphics = Graphics.FromImage(CanvasWork)
                g_HouDai0_1.Transform = matrix_HouDai0_1 'Matrix
                matrix_HouDai0_1.Dispose()
                '自走式発射台後部キャタピラup 0_1
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1_Bkf00.Image, ch_Teki1_1_Px(I) - 4, ch_Teki1_1_Py(I) - 15 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(I), 38, 8 * ch_Teki1_1_BkfCnt1_1(I))
                ' The crawler body comes after its exhaust strip on the same rotated Graphics. The
                ' strip follows the crawler's turn, and the body covers the strip's lower end.
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15, 50, 60)

                'モリモリキャラの追加

                '****************★★★★★★★★★★★★★★★★
                'ノーマルのとき
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 120 And ch_Teki1_1_Py(I) <= B720 + 100 Then
                    ' Inside the outer band (Py 120 to B720+100) the flame is drawn whole on the
                    ' crawler's rotation. Outside it, the two 12-px halves fan out on their own
                    ' rotations instead. The shake band is checked separately. A Py below 120
                    ' takes the split branch and can still shake, while a Py above B720+100 never
                    ' shakes.
                    If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                        g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41 - Rnd.Next(12), 24, 70)
                    Else
                        g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41, 24, 70)
                    End If
                Else
                g_HouDai0_1.Dispose()

                    ' This is the split-flame branch. The left 12-px half turns by 50-5*Rt1_2
                    ' about (Px+9, Py+26), which is its top centre.
                    Dim matrixChL As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    matrixChL.RotateAt(50 - 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) + 3 + 6, ch_Teki1_1_Py(I) - 15 + 41))
                    Dim gChL As Graphics = Graphics.FromImage(CanvasWork)
                    gChL.Transform = matrixChL 'Matrix
                    matrixChL.Dispose()
                    ' This repeats the shake band inside the split branch, so a split flame can
                    ' still shake when Py is between 80 and B720-100.
                    If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                        'ミサイル同調ON
                        gChL.DrawImage(PicSt3_HouDai0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41 - Rnd.Next(12)), New Size(12, 70)), New Rectangle(New Point(0, 0), New Size(12, 70)), GraphicsUnit.Pixel)
                    Else
                        ' Source columns 0..11 of the 24-px flame image, copied at the same 12x70
                        ' size.
                        gChL.DrawImage(PicSt3_HouDai0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41), New Size(12, 70)), New Rectangle(New Point(0, 0), New Size(12, 70)), GraphicsUnit.Pixel)
                    End If
                    gChL.Dispose()

                    Dim matrixChR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The right half pivots at Px+21, its own top centre, with the opposite angle.
                    ' At Rt1_2 = 10 both angles are 0 and the halves rebuild the 24-px flame from
                    ' Px+3 to Px+27, with no crawler rotation applied.
                    matrixChR.RotateAt(-50 + 5 * ch_Teki1_1_Rt1_2(I), New Point(ch_Teki1_1_Px(I) + 3 + 12 + 6, ch_Teki1_1_Py(I) - 15 + 41))
                    Dim gChR As Graphics = Graphics.FromImage(CanvasWork)
                    gChR.Transform = matrixChR 'Matrix
                    matrixChR.Dispose()
                    If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                        'ミサイル同調ON
                        gChR.DrawImage(PicSt3_HouDai0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 3 + 12, ch_Teki1_1_Py(I) - 15 + 41 - Rnd.Next(12)), New Size(12, 70)), New Rectangle(New Point(12, 0), New Size(12, 70)), GraphicsUnit.Pixel)
                    Else
                        ' Source columns 12..23 give the right half.
                        gChR.DrawImage(PicSt3_HouDai0_2.Image, New Rectangle(New Point(ch_Teki1_1_Px(I) + 3 + 12, ch_Teki1_1_Py(I) - 15 + 41), New Size(12, 70)), New Rectangle(New Point(12, 0), New Size(12, 70)), GraphicsUnit.Pixel)
                    End If
                    gChR.Dispose()
                End If
                '****************★★★★★★★★★★★★★★★★
            End If

            '****************★★★★★★★★★★★★★★★★★★
            'Battleship 自走式発射台  Type2
            If I >= 28 And I <= 30 Then

                '開閉
                Teki1_1_Kaihei2_6(I)
                Teki1_1_Kaihei9_10(I)

                '自走式発射台　後ろ部分　フロント
                '****************★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_HouDai0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 37, 50, 104)
                ' The two 50-px rear units sit at Px-35 and Px+15, each pushed out by 0.2*Rt1_2.
                ' At Rt1_2 = 0 they touch at Px+15, and at Rt1_2 = 10 a 4-px gap opens between
                ' them.
                g_Base.DrawImage(PicSt3_HouDai0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 37, 50, 104)

                '中央　縦になる
                g_Base.DrawImage(PicSt3_HouDai0_3.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 65, 80, 160)
                'モリモリキャラの追加
                '****************★★★★★★★★★★★★★★★★
                Dim matrixE As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the centre of the 30x40 part drawn from Px-40-1.4*Rt1_2 at Py-5,
                ' which gives (Px-25-1.4*Rt1_2, Py+15). With Option Strict Off, the Double x is
                ' narrowed to Integer when the Point is built, and halves round to even.
                matrixE.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(I) + 25 + 15, ch_Teki1_1_Py(I) - 5 + 20))
                'Xア
                Dim gEha As Graphics = Graphics.FromImage(CanvasWork)
                gEha.Transform = matrixE 'Matrix
                matrixE.Dispose()
                ' The centre panels drawn just before and after this part each move out by
                ' 1.4*Rt1_2 and touch at Px+15 when it is 0. With Rt1_2 = 10 they part by 14 px
                ' each.
                gEha.DrawImage(PicSt3_HouDai0_6.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5), ch_Teki1_1_Py(I) - 5, 30, 40)
                '大砲　オート展開
                'Xア右
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    ' The 16-px flame starts 7 px in from the part's left edge, so it is centred
                    ' on the same x as the pivot. Its top is 26 px below the part's top.
                    gEha.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5 + 7), ch_Teki1_1_Py(I) - 5 + 26 - Rnd.Next(12), 16, 40)
                Else
                    gEha.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5 + 7), ch_Teki1_1_Py(I) - 5 + 26, 16, 40)
                End If
                ' Releasing gEha ends the left part's rotation before the right centre panel is
                ' drawn through g_Base.
                gEha.Dispose()

                '中央　縦になる　右
                g_Base.DrawImage(PicSt3_HouDai0_4.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 65, 80, 160)

                '****************★★★★★★★★★★★★★★★★
                Dim matrixE_R As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This mirrors the left part: the pivot is at (Px+55+1.4*Rt1_2, Py+15), the centre
                ' of the right 30x40 part, and the angle has the opposite sign.
                matrixE_R.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(I) + 25 + 15, ch_Teki1_1_Py(I) - 5 + 20))
                'Xア
                Dim gEha_R As Graphics = Graphics.FromImage(CanvasWork)
                gEha_R.Transform = matrixE_R 'Matrix
                matrixE_R.Dispose()
                ' Same layout as the left part, shifted to the right panel.
                gEha_R.DrawImage(PicSt3_HouDai0_6.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5), ch_Teki1_1_Py(I) - 5, 30, 40)
                'Xア右
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    gEha_R.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5 + 7), ch_Teki1_1_Py(I) - 5 + 26 - Rnd.Next(12), 16, 40)
                Else
                    gEha_R.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(I) + 30 + 0 - 5 + 7), ch_Teki1_1_Py(I) - 5 + 26, 16, 40)
                End If
                gEha_R.Dispose()

                '自走式発射台　キャタピラ回転
                '左右****************★★★★★★★★★★★★★★★★★★★★★★
                Dim matrix_HouDai0_1 As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The crawler is drawn after both panels and their parts, so it covers them. Its
                ' pivot and angle match the slot 25 to 27 crawler.
                matrix_HouDai0_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15))
                Dim g_HouDai0_1 As Graphics = Graphics.FromImage(CanvasWork)
                g_HouDai0_1.Transform = matrix_HouDai0_1 'Matrix
                matrix_HouDai0_1.Dispose()
                'ノーマルのとき
                '自走式発射台後部キャタピラup 0_1
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1_Bkf00.Image, ch_Teki1_1_Px(I) - 4, ch_Teki1_1_Py(I) - 15 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(I), 38, 8 * ch_Teki1_1_BkfCnt1_1(I))
                ' The exhaust comes first and the crawler body second, both on the crawler's
                ' rotation.
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15, 50, 60)
                'モリモリキャラの追加
                '****************★★★★★★★★★★★★★★★★
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    ' Unlike slots 25 to 27, this flame is always drawn whole on the crawler's
                    ' rotation, with no outer band and no split halves.
                    g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41 - Rnd.Next(12), 24, 70)
                Else
                    g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41, 24, 70)
                End If
                ' Releases the crawler's Graphics once its flame is drawn.
                g_HouDai0_1.Dispose()
            End If
            '********************************************************************************************

            '****************★★★★★★★★★★★★★★★★★★
            'Battleship 自走式発射台  Type3
            If I >= 31 And I <= 35 Then

                '開閉
                Teki1_1_Kaihei2_6(I)
                Teki1_1_Kaihei9_10(I)

                '自走式発射台　後ろ部分　フロント
                '****************★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_HouDai0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 37, 50, 104)
                ' The same rear pair as slots 28 to 30, before a wide side plate that is drawn 54
                ' px below the body box.
                g_Base.DrawImage(PicSt3_HouDai0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 37, 50, 104)

                '横のプレート
                g_Base.DrawImage(PicSt3_HouDai0_5.Image, ch_Teki1_1_Px(I) - 65, ch_Teki1_1_Py(I) - 15 + 54, 160, 80)

                '中央　縦になる
                g_Base.DrawImage(PicSt3_HouDai0_3.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 65 - 50, 80, 160)
                '****************★★★★★★★★★★★★★★★★
                Dim matrixE As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' Type 3 raises the centre panels by 50 px and spreads them by 2.2*Rt1_2 instead
                ' of 1.4. The pivot is the centre of the 30x40 part at (Px-25-2.2*Rt1_2, Py-35).
                ' For example, Rt1_2 = 5 puts it at Px-36.
                matrixE.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 15, ch_Teki1_1_Py(I) - 65 - 50 + 60 + 20))
                Dim gEha As Graphics = Graphics.FromImage(CanvasWork)
                gEha.Transform = matrixE 'Matrix
                matrixE.Dispose()
                ' The part's top is Py-55 and it is 40 px tall, so the pivot's y of Py-35 is its
                ' vertical centre.
                gEha.DrawImage(PicSt3_HouDai0_6.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(I) + 25), ch_Teki1_1_Py(I) - 65 - 50 + 60, 30, 40)
                '大砲　オート展開
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    ' The flame is centred like the one in slots 28 to 30, 26 px below the raised
                    ' part's top, at Py-29.
                    gEha.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 7), ch_Teki1_1_Py(I) - 65 - 50 + 60 + 26 - Rnd.Next(12), 16, 40)
                Else
                    gEha.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 7), ch_Teki1_1_Py(I) - 65 - 50 + 60 + 26, 16, 40)
                End If
                ' Ends the left part's rotation before the right panel is drawn through g_Base.
                gEha.Dispose()

                '中央　縦になる　右
                g_Base.DrawImage(PicSt3_HouDai0_4.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 65 - 50, 80, 160)

                '****************★★★★★★★★★★★★★★★★
                Dim matrixE_R As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This mirrors the left part about Px+15, with the pivot at Px+55+2.2*Rt1_2 and
                ' the opposite angle.
                matrixE_R.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 15, ch_Teki1_1_Py(I) - 65 - 50 + 60 + 20))
                Dim gEha_R As Graphics = Graphics.FromImage(CanvasWork)
                gEha_R.Transform = matrixE_R 'Matrix
                matrixE_R.Dispose()
                ' Same offsets as the left part, measured from the right panel.
                gEha_R.DrawImage(PicSt3_HouDai0_6.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(I) + 25), ch_Teki1_1_Py(I) - 65 - 50 + 60, 30, 40)
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    gEha_R.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 7), ch_Teki1_1_Py(I) - 65 - 50 + 60 + 26 - Rnd.Next(12), 16, 40)
                Else
                    gEha_R.DrawImage(PicSt3_HouDai0_7.Image, CInt(ch_Teki1_1_Px(I) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(I) + 25 + 7), ch_Teki1_1_Py(I) - 65 - 50 + 60 + 26, 16, 40)
                End If
                ' Releases the right part's rotation before the crawler stack is drawn.
                gEha_R.Dispose()

                '自走式発射台　キャタピラ回転
                '****************★★★★★★★★★★★★★★★★★★★★★★
                Dim matrix_HouDai0_1 As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The crawler stack repeats slots 28 to 30 exactly and is drawn last, so it covers
                ' the raised panels.
                matrix_HouDai0_1.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) + 15))
                Dim g_HouDai0_1 As Graphics = Graphics.FromImage(CanvasWork)
                g_HouDai0_1.Transform = matrix_HouDai0_1 'Matrix
                matrix_HouDai0_1.Dispose()
                '自走式発射台後部キャタピラup 0_1
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1_Bkf00.Image, ch_Teki1_1_Px(I) - 4, ch_Teki1_1_Py(I) - 15 + 9 - 8 * ch_Teki1_1_BkfCnt1_1(I), 38, 8 * ch_Teki1_1_BkfCnt1_1(I))
                ' The crawler body is drawn over its own exhaust, on the shared rotation.
                g_HouDai0_1.DrawImage(PicSt3_HouDai0_1.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15, 50, 60)
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41 - Rnd.Next(12), 24, 70)
                Else
                    g_HouDai0_1.DrawImage(PicSt3_HouDai0_2.Image, ch_Teki1_1_Px(I) + 3, ch_Teki1_1_Py(I) - 15 + 41, 24, 70)
                End If
                ' Releases the crawler's rotation, the last one for this design.
                g_HouDai0_1.Dispose()
            End If
            '********************************************************************************************

            '****************★★★★★★★★★★★★★★★★★★
            'Fighterシリーズ　逆MS体型

            'Robo0_0
            If I >= 36 And I <= 40 Then

                '開閉
                Teki1_1_Kaihei2_8(I)
                ' This robot design starts with the legs, so the body and every part drawn after
                ' cover their upper ends.
                Teki1_1_Kaihei9_10(I)

                Dim matrixLeg As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the left leg's top right corner: the 52-px leg spans
                ' Px-37-0.6*Rt1_2 to Px+15-0.6*Rt1_2. Both legs turn by -0.8*Rt1_10, the same
                ' sign, so they swing the same way instead of mirroring.
                matrixLeg.RotateAt(-0.8 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 11 - 26 - 0.6 * ch_Teki1_1_Rt1_2(I) + 26 + 26, ch_Teki1_1_Py(I) - 15 + 32 + 29))
                Dim gLeg As Graphics = Graphics.FromImage(CanvasWork)
                gLeg.Transform = matrixLeg 'Matrix
                matrixLeg.Dispose()
                ''マシン本体　脚
                gLeg.DrawImage(PicSt3_Robo0_2.Image, CInt(ch_Teki1_1_Px(I) - 11 - 26 - 0.6 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 32 + 29, 26 + 26, 37 + 37)
                ' Ends the left leg's transform before the right leg gets its own.
                gLeg.Dispose()

                Dim matrixLegR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right leg pivots at its top left corner, Px+15+0.6*Rt1_2, so at Rt1_2 = 0
                ' both legs hinge at Px+15.
                matrixLegR.RotateAt(-0.8 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 11 + 26 + 0.6 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 15 + 32 + 29))
                Dim gLegR As Graphics = Graphics.FromImage(CanvasWork)
                gLegR.Transform = matrixLegR 'Matrix
                matrixLegR.Dispose()
                ''マシン本体　脚
                gLegR.DrawImage(PicSt3_Robo0_3.Image, CInt(ch_Teki1_1_Px(I) - 11 + 26 + 0.6 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 32 + 29, 26 + 26, 37 + 37)
                gLegR.Dispose()


                'マシン　脚　上下
                Dim matrixUE As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the top centre of the 40-px thigh drawn from Px-30-0.3*Rt1_2, at
                ' Py+17.
                matrixUE.RotateAt(-0.6 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 10 - 20 - 0.3 * ch_Teki1_1_Rt1_2(I) + 20, ch_Teki1_1_Py(I) - 15 + 32))
                Dim gUE As Graphics = Graphics.FromImage(CanvasWork)
                gUE.Transform = matrixUE 'Matrix
                matrixUE.Dispose()
                ''マシン本体　脚
                gUE.DrawImage(PicSt3_Robo0_1.Image, CInt(ch_Teki1_1_Px(I) - 10 - 20 - 0.3 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 32, 20 + 20, 25 + 25)
                gUE.Dispose()

                Dim matrixUE_R As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right thigh pivots at its top centre, Px+30+0.3*Rt1_2. It turns by
                ' -0.6*Rt1_10, the same as the left thigh.
                matrixUE_R.RotateAt(-0.6 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 10 + 20 + 0.3 * ch_Teki1_1_Rt1_2(I) + 20, ch_Teki1_1_Py(I) - 15 + 32))
                Dim gUE_R As Graphics = Graphics.FromImage(CanvasWork)
                gUE_R.Transform = matrixUE_R 'Matrix
                matrixUE_R.Dispose()
                ''マシン本体　脚
                gUE_R.DrawImage(PicSt3_Robo0_1.Image, CInt(ch_Teki1_1_Px(I) - 10 + 20 + 0.3 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 32, 20 + 20, 25 + 25)
                gUE_R.Dispose()


                ' The body is drawn over the legs and thighs, centred on (Px+15, Py+15).
                g_Base.DrawImage(PicSt3_Robo0_0.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15, 50, 60)

                ' The two 60-px shoulders touch at Px+15 when Rt1_2 is 0 and part by 0.5*Rt1_2
                ' each.
                g_Base.DrawImage(PicSt3_Robo0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.5 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 19, 60, 60)
                g_Base.DrawImage(PicSt3_Robo0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.5 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 19, 60, 60)

                ' Robo0_9 and Robo0_10 sit symmetrically about Px+15, with 2.2*Rt1_3 added to the
                ' Rt1_2 spread. For example, Rt1_2 = 4 and Rt1_3 = 5 move the left one from Px-98
                ' to Px-111.
                g_Base.DrawImage(PicSt3_Robo0_9.Image, CInt(ch_Teki1_1_Px(I) - 22 - 37 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 39), ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20, 74, 156)
                g_Base.DrawImage(PicSt3_Robo0_10.Image, CInt(ch_Teki1_1_Px(I) - 22 + 37 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 39), ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20, 74, 156)


                '回転エフェクト
                Dim matrixGouLeft As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the top centre of the 64-px effect piece: the piece's x plus 32, at
                ' Py+36. It turns by -1.1*Rt1_10.
                matrixGouLeft.RotateAt(-1.1 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 17 - 32 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 39 - 17 + 32, ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20 + 95))
                Dim gGouLeft As Graphics = Graphics.FromImage(CanvasWork)
                gGouLeft.Transform = matrixGouLeft 'Matrix
                matrixGouLeft.Dispose()
                gGouLeft.DrawImage(PicSt3_Robo0_11.Image, CInt(ch_Teki1_1_Px(I) - 17 - 32 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 39 - 17), ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20 + 95, 64, 180)
                gGouLeft.Dispose()
                '回転エフェクト
                Dim matrixGouRight As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right effect's centre lies as far right of Px+15 as the left one lies left
                ' of it. The rotation sign is the same as on the left.
                matrixGouRight.RotateAt(-1.1 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 17 + 32 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 39 + 17 + 32, ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20 + 95))
                Dim gGouRight As Graphics = Graphics.FromImage(CanvasWork)
                gGouRight.Transform = matrixGouRight 'Matrix
                matrixGouRight.Dispose()
                gGouRight.DrawImage(PicSt3_Robo0_11.Image, CInt(ch_Teki1_1_Px(I) - 17 + 32 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 39 + 17), ch_Teki1_1_Py(I) - 15 - 19 - 45 + 20 + 95, 64, 180)
                gGouRight.Dispose()

                '腕左右  Robo0_5  Robo0_6
                Dim matrixUdeLeft As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The 200-px left arm pivots at the middle of its right end,
                ' (Px+15-0.5*Rt1_2-2.2*Rt1_3, Py-44), so it swings about its inner end.
                matrixUdeLeft.RotateAt(1.1 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 85 - 100 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) + 200, ch_Teki1_1_Py(I) - 15 - 19 - 45 + 35))
                Dim gUdeLeft As Graphics = Graphics.FromImage(CanvasWork)
                gUdeLeft.Transform = matrixUdeLeft 'Matrix
                matrixUdeLeft.Dispose()
                gUdeLeft.DrawImage(PicSt3_Robo0_5.Image, CInt(ch_Teki1_1_Px(I) - 85 - 100 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I)), ch_Teki1_1_Py(I) - 15 - 19 - 45, 50 + 50 + 50 + 50, 25 + 25 + 20)
                gUdeLeft.Dispose()

                '腕左右  Robo0_5  Robo0_6
                Dim matrixUdeRight As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right arm pivots at the middle of its left end. With both spreads at 0, the
                ' two arm hinges meet at Px+15. Both arms use +1.1*Rt1_10.
                matrixUdeRight.RotateAt(1.1 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 85 + 100 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I), ch_Teki1_1_Py(I) - 15 - 19 - 45 + 35))
                Dim gUdeRight As Graphics = Graphics.FromImage(CanvasWork)
                gUdeRight.Transform = matrixUdeRight 'Matrix
                matrixUdeRight.Dispose()
                gUdeRight.DrawImage(PicSt3_Robo0_6.Image, CInt(ch_Teki1_1_Px(I) - 85 + 100 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I)), ch_Teki1_1_Py(I) - 15 - 19 - 45, 50 + 50 + 50 + 50, 25 + 25 + 20)
                gUdeRight.Dispose()

                '頭側面
                Dim matrixAzama As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The head's pivot is on the centre line Px+15 and at Py-23, which is 23 px below
                ' the top of the 44x60 head drawn at Py-46.
                matrixAzama.RotateAt(-0.6 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) - 15 - 31 + 23))
                Dim gAzama As Graphics = Graphics.FromImage(CanvasWork)
                gAzama.Transform = matrixAzama 'Matrix
                matrixAzama.Dispose()
                '自走式発射台　チェーンキャノン先端バレル部分　 0_0
                '****************★★★★★★★★★★★★★
                gAzama.DrawImage(PicSt3_Robo0_7_Bkf00.Image, ch_Teki1_1_Px(I), ch_Teki1_1_Py(I) - 15 - 31 + 10 - 8 * ch_Teki1_1_BkfCnt1_1(I), 30, 8 * ch_Teki1_1_BkfCnt1_1(I))
                ' The head is drawn over its 30-px exhaust strip, which ends at Py-36 and grows up
                ' by 8 px per BkfCnt1_1.
                gAzama.DrawImage(PicSt3_Robo0_7.Image, ch_Teki1_1_Px(I) - 7, ch_Teki1_1_Py(I) - 15 - 31, 44, 60)
                gAzama.Dispose()

                'センサー3D
                Dim matrixSens_Bullet As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the sensor's horizontal centre, 45 px in from its left edge, and 94
                ' px below its top. The beam exhaust drawn next is 5.4*BkfCnt1_1 wide, centred on
                ' that x. Its height is 19 times the count, growing upward from Py-84 minus 19.
                matrixSens_Bullet.RotateAt(1.2 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 45, ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 94))
                Dim g_Sens_Bullet As Graphics = Graphics.FromImage(CanvasWork)
                g_Sens_Bullet.Transform = matrixSens_Bullet 'Matrix
                matrixSens_Bullet.Dispose()
                'センサーピーム　0_0
                '****************★★★★★★★★★★★★★
                g_Sens_Bullet.DrawImage(PicSt3_Robo0_8_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 18 + 27 - ch_Teki1_1_BkfCnt1_1(I) * 2.7), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 35 - 19 * (ch_Teki1_1_BkfCnt1_1(I)), CInt(2.7 * 2 * (ch_Teki1_1_BkfCnt1_1(I))), 19 * (ch_Teki1_1_BkfCnt1_1(I)))
                ' The 90x200 sensor is drawn over its beam exhaust. Its top is Py-138, and it
                ' spans from Px-75 minus the spread to Px+15 minus the spread, where the spread is
                ' 0.5*Rt1_2+2.2*Rt1_3+0.7*Rt1_4.
                g_Sens_Bullet.DrawImage(PicSt3_Robo0_8.Image, CInt(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I)), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59, 30 + 30 + 30, 50 + 50 + 50 + 50)
                g_Sens_Bullet.Dispose()

                '脚　上下   タワー先端左右に稼働
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                Dim matrix_L As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This uses the same pivot as the sensor above but the opposite angle, so this
                ' part and the sensor turn against each other about one point.
                matrix_L.RotateAt(-1.2 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 45, ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 94))
                Dim g_L As Graphics = Graphics.FromImage(CanvasWork)
                g_L.Transform = matrix_L 'Matrix
                matrix_L.Dispose()

                ' The 50-px part is placed 20 px in from the sensor's left edge, which centres it
                ' on the pivot x. Its top at Py-66 is 22 px above the pivot.
                g_L.DrawImage(PicSt3_Robo0_12.Image, CInt(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 20), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72, 25 + 25, 30 + 30)

                'センサー３D
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    ' The 24-px flame is centred on the same x, 25 px below the part's top.
                    g_L.DrawImage(PicSt3_Robo0_13.Image, CInt(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 20 + 13), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72 + 25 - Rnd.Next(12), 12 + 12, 35 + 35)
                Else
                    g_L.DrawImage(PicSt3_Robo0_13.Image, CInt(ch_Teki1_1_Px(I) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(I) - 2.2 * ch_Teki1_1_Rt1_3(I) - 0.7 * ch_Teki1_1_Rt1_4(I) + 20 + 13), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72 + 25, 12 + 12, 35 + 35)
                End If
                ' Ends this counter-rotation before the right sensor is set up.
                g_L.Dispose()

                'センサー3D　右
                Dim matrixSens_BulletR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right sensor spans from Px+15 plus the spread, so the two sensors touch at
                ' Px+15 when all the Rt values are 0. It turns by +1.2, the same sign as the left
                ' sensor.
                matrixSens_BulletR.RotateAt(1.2 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 45, ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 94))
                Dim g_Sens_BulletR As Graphics = Graphics.FromImage(CanvasWork)
                g_Sens_BulletR.Transform = matrixSens_BulletR 'Matrix
                matrixSens_BulletR.Dispose()
                'センサーピーム　0_0
                g_Sens_BulletR.DrawImage(PicSt3_Robo0_8_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 18 + 27 - ch_Teki1_1_BkfCnt1_1(I) * 2.7), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 35 - 19 * (ch_Teki1_1_BkfCnt1_1(I)), CInt(2.7 * 2 * (ch_Teki1_1_BkfCnt1_1(I))), 19 * (ch_Teki1_1_BkfCnt1_1(I)))
                ' The right sensor is drawn over its exhaust, with the same sizes as on the left.
                g_Sens_BulletR.DrawImage(PicSt3_Robo0_8.Image, CInt(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I)), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59, 30 + 30 + 30, 50 + 50 + 50 + 50)
                g_Sens_BulletR.Dispose()

                '脚　上下   タワー先端左右に稼働
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                Dim matrix_R As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The right part turns by -1.2 about the right sensor's pivot, the same
                ' counter-rotation as on the left.
                matrix_R.RotateAt(-1.2 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 45, ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 94))
                Dim gR As Graphics = Graphics.FromImage(CanvasWork)
                gR.Transform = matrix_R 'Matrix
                matrix_R.Dispose()

                ' The part is centred on the right sensor's pivot x, as on the left.
                gR.DrawImage(PicSt3_Robo0_12.Image, CInt(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 20), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72, 25 + 25, 30 + 30)

                'センサー３D
                'ミサイル同調ON
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    gR.DrawImage(PicSt3_Robo0_13.Image, CInt(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 20 + 13), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72 + 25 - Rnd.Next(12), 12 + 12, 35 + 35)
                Else
                    gR.DrawImage(PicSt3_Robo0_13.Image, CInt(ch_Teki1_1_Px(I) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(I) + 2.2 * ch_Teki1_1_Rt1_3(I) + 0.7 * ch_Teki1_1_Rt1_4(I) + 20 + 13), ch_Teki1_1_Py(I) - 15 - 19 - 45 - 59 + 72 + 25, 12 + 12, 35 + 35)
                End If
                ' This is the last rotated Graphics of the robot design.
                gR.Dispose()

            End If
            '********************************************************************************************

            'フットパック上の三角左右＋フットパック上の正三角形左右
            'フットパック逆三角　左右
            '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
            If I >= 41 And I <= 45 Then

                '開閉
                Teki1_1_Kaihei2_8(I)
                ' After both helpers, slot 45 alone gets the rotated triangle pieces below. Slots
                ' 41 to 44 draw the same Sfs0_1 pair unrotated, at the same rectangles, a few
                ' steps further down.
                Teki1_1_Kaihei9_10(I)

                If I = 45 Then
                    '左 0_1
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★
                    Dim matrixLTris As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The 46-px left triangle is drawn from Px-31-0.4*Rt1_2, and the pivot is its
                    ' top right corner at Py+47.
                    matrixLTris.RotateAt(-0.9 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 8 - 23 - 0.4 * ch_Teki1_1_Rt1_2(I) + 26 + 20, ch_Teki1_1_Py(I) - 15 + 38 + 24))
                    Dim gLTris As Graphics = Graphics.FromImage(CanvasWork)
                    gLTris.Transform = matrixLTris 'Matrix
                    matrixLTris.Dispose()
                    'フットパック　カラダと同じ色のトライアングル　左右から　15なり組み合わせ
                    gLTris.DrawImage(PicSt3_Sfs2_15.Image, CInt(ch_Teki1_1_Px(I) - 8 - 23 - 0.4 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38 + 24, 23 + 23, 36 + 36)
                    gLTris.Dispose()

                    '右
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★
                    Dim matrixTris As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The right triangle pivots at its top left corner, Px+15+0.4*Rt1_2. Both turn
                    ' by -0.9*Rt1_10, the same direction.
                    matrixTris.RotateAt(-0.9 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 8 + 23 + 0.4 * ch_Teki1_1_Rt1_2(I), ch_Teki1_1_Py(I) - 15 + 38 + 24))
                    Dim gTris As Graphics = Graphics.FromImage(CanvasWork)
                    gTris.Transform = matrixTris 'Matrix
                    matrixTris.Dispose()
                    'フットパック　カラダと同じ色のトライアングル　左右から 16なり組み合わせ
                    gTris.DrawImage(PicSt3_Sfs2_16.Image, CInt(ch_Teki1_1_Px(I) - 8 + 23 + 0.4 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38 + 24, 23 + 23, 36 + 36)
                    gTris.Dispose()

                    '****************★★★★★★★★★★★★★★★★★★★★
                    Dim matrixTL As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The pivot is the top centre of the 40-px piece drawn from Px-25-0.2*Rt1_2.
                    matrixTL.RotateAt(-0.7 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 5 - 20 - 0.2 * ch_Teki1_1_Rt1_2(I) + 10 + 10, ch_Teki1_1_Py(I) - 15 + 38))
                    Dim gTL As Graphics = Graphics.FromImage(CanvasWork)
                    gTL.Transform = matrixTL 'Matrix
                    matrixTL.Dispose()
                    gTL.DrawImage(PicSt3_Sfs0_1.Image, CInt(ch_Teki1_1_Px(I) - 5 - 20 - 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38, 20 + 20, 24 + 24)
                    gTL.Dispose()

                    '****************★★★★★★★★★★★★★★★★★★★★
                    Dim matrixTR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The right piece pivots at its top centre, Px+35+0.2*Rt1_2. It turns by the
                    ' same -0.7*Rt1_10.
                    matrixTR.RotateAt(-0.7 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 5 + 20 + 0.2 * ch_Teki1_1_Rt1_2(I) + 10 + 10, ch_Teki1_1_Py(I) - 15 + 38))
                    Dim gTR As Graphics = Graphics.FromImage(CanvasWork)
                    gTR.Transform = matrixTR 'Matrix
                    matrixTR.Dispose()
                    gTR.DrawImage(PicSt3_Sfs0_1.Image, CInt(ch_Teki1_1_Px(I) - 5 + 20 + 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38, 20 + 20, 24 + 24)
                    gTR.Dispose()
                End If

                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                If I >= 41 And I <= 44 Then
                    'フットパック　逆三角　左右　分離後
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    g_Base.DrawImage(PicSt3_Sfs0_1.Image, CInt(ch_Teki1_1_Px(I) - 5 - 20 - 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38, 20 + 20, 24 + 24)
                    ' These are the same rectangles as the rotated pair used for slot 45, drawn
                    ' here without rotation.
                    g_Base.DrawImage(PicSt3_Sfs0_1.Image, CInt(ch_Teki1_1_Px(I) - 5 + 20 + 0.2 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 + 38, 20 + 20, 24 + 24)

                End If
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                If I >= 41 And I <= 44 Then
                    'チェーンキャノン　0_0
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    g_Base.DrawImage(PicSt3_Sfs0_0_Bkf00.Image, ch_Teki1_1_Px(I) + 5, ch_Teki1_1_Py(I) - 15 + 10 - 7 * ch_Teki1_1_BkfCnt1_1(I), 20, 7 * ch_Teki1_1_BkfCnt1_1(I))
                End If
                'チェーンキャノン　本体　前部
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                g_Base.DrawImage(PicSt3_Sfs0_0.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15, 50, 60)
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                'チェーンキャノン外左
                g_Base.DrawImage(PicSt3_Sfs0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(I) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(I) + 18), ch_Teki1_1_Py(I) - 15 - 14 + 11 - 9 * ch_Teki1_1_BkfCnt1_1(I), 14, 9 * ch_Teki1_1_BkfCnt1_1(I))
                ' The outer cannons are drawn for every slot from 41 to 45. Each 14-px exhaust
                ' starts 18 px in, so it is centred on its 50-px cannon, and its bottom is fixed
                ' at Py-18.
                g_Base.DrawImage(PicSt3_Sfs0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 14, 50, 60)
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                'チェーンキャノン外右
                g_Base.DrawImage(PicSt3_Sfs0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(I) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(I) + 18), ch_Teki1_1_Py(I) - 15 - 14 + 11 - 9 * ch_Teki1_1_BkfCnt1_1(I), 14, 9 * ch_Teki1_1_BkfCnt1_1(I))
                ' The right cannon mirrors the left about Px+15, 0.8*Rt1_2 further out.
                g_Base.DrawImage(PicSt3_Sfs0_0.Image, CInt(ch_Teki1_1_Px(I) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(I)), ch_Teki1_1_Py(I) - 15 - 14, 50, 60)

                'フットパック上の正三角形左右
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                If I = 45 Then
                    ' The 54-px pieces sit at Px-51 and Px+27 minus or plus the spread
                    ' 0.8*Rt1_2+3.1*Rt1_3. At a spread of 0 this leaves a 24-px gap centred on
                    ' Px+15.
                    g_Base.DrawImage(PicSt3_Sfs2_12.Image, CInt(ch_Teki1_1_Px(I) - 12 - 27 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 12), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44, 27 + 27, 48 + 48)
                    'フットパック外サイドの正三角形
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    g_Base.DrawImage(PicSt3_Sfs2_13.Image, CInt(ch_Teki1_1_Px(I) - 12 + 27 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 12), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44, 27 + 27, 48 + 48)
                    'フットパック外サイドの正三角形左
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    Dim matrixReng As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The pivot is the top centre of the 60x180 piece, at (Px-54 minus the spread,
                    ' Py+44).
                    matrixReng.RotateAt(0.9 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 12 - 27 + 30, ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44 + 66))
                    Dim gReng As Graphics = Graphics.FromImage(CanvasWork)
                    gReng.Transform = matrixReng 'Matrix
                    matrixReng.Dispose()
                    gReng.DrawImage(PicSt3_Sfs2_14.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 12 - 27), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44 + 66, 30 + 30, 90 + 90)
                    gReng.Dispose()
                    'フットパック外サイドの正三角形右
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    Dim matrixRRS As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The right piece's pivot is at Px+84 plus the spread. It uses the same +0.9
                    ' sign as the left piece.
                    matrixRRS.RotateAt(0.9 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 12 + 27 + 30, ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44 + 66))
                    Dim gRRS As Graphics = Graphics.FromImage(CanvasWork)
                    gRRS.Transform = matrixRRS 'Matrix
                    matrixRRS.Dispose()
                    gRRS.DrawImage(PicSt3_Sfs2_14.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 12 + 27), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 44 + 66, 30 + 30, 90 + 90)
                    gRRS.Dispose()

                End If
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                If I = 45 Then
                    '外四角スモークガス吹き部分 左右
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    'フットパック外部四角
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    '中央サイド
                    Dim matrixSMK As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The pivot (Px+15, Py-20) lies 23 px below the top of the 50x70 piece at
                    ' Py-43. The piece's 20-px exhaust ends at Py-31.
                    matrixSMK.RotateAt(-0.8 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) + 15, ch_Teki1_1_Py(I) - 15 - 28 + 23))
                    Dim gSMK As Graphics = Graphics.FromImage(CanvasWork)
                    gSMK.Transform = matrixSMK 'Matrix
                    matrixSMK.Dispose()
                    gSMK.DrawImage(PicSt3_Sfs0_0_Bkf00.Image, ch_Teki1_1_Px(I) + 5, ch_Teki1_1_Py(I) - 15 - 28 + 12 - 7 * ch_Teki1_1_BkfCnt1_1(I), 20, 7 * ch_Teki1_1_BkfCnt1_1(I))
                    gSMK.DrawImage(PicSt3_Sfs2_11.Image, ch_Teki1_1_Px(I) - 10, ch_Teki1_1_Py(I) - 15 - 28, 50, 70)
                    gSMK.Dispose()
                End If

                ' The exhaust is limited to slots 41 to 43, but the triangle under it is drawn for
                ' every slot from 41 to 45.
                If I >= 41 And I <= 43 Then
                    'フットパック上の三角左右　小　スモークガス吹き部分 左右
                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    g_Base.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) + 7 + 23 - 2.3 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 15 - 12 * ch_Teki1_1_BkfCnt1_1(I), CInt(4.6 * ch_Teki1_1_BkfCnt1_1(I)), 12 * ch_Teki1_1_BkfCnt1_1(I))
                End If
                ' The 60x120 triangle's left edge is Px-45-0.8*Rt1_2-3.1*Rt1_3. With Px = 200,
                ' Rt1_2 = 10 and Rt1_3 = 5, that is 131.5, which CInt rounds to the even number
                ' 132.
                g_Base.DrawImage(PicSt3_Sfs0_2.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37, 60, 120)

                '三角内部黒　スモークガス吹き部分
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                'フットパック上の三角左右内部黒　大　スモークガス吹き部分 左右
                Dim matrixUTris As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' The pivot is the centre of the 30x36 black piece at (triangle x+30, Py). This is
                ' also the triangle's horizontal centre, so the piece turns in place.
                matrixUTris.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 15, ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 18))
                Dim gUTris As Graphics = Graphics.FromImage(CanvasWork)
                gUTris.Transform = matrixUTris 'Matrix
                matrixUTris.Dispose()
                ' The flame drawn next is 28 px wide from x+16, so it is centred on the same x.
                gUTris.DrawImage(PicSt3_Sfs0_3.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) + 15), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48, 15 + 15, 18 + 18)
                'Xh回転
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    gUTris.DrawImage(PicSt3_Sfs0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 1), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 22 - Rnd.Next(12), 14 + 14, 19 + 19)
                Else
                    gUTris.DrawImage(PicSt3_Sfs0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 1), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 22, 14 + 14, 19 + 19)

                End If
                ' Ends the left black piece's rotation before the right triangle is drawn.
                gUTris.Dispose()

                If I >= 41 And I <= 43 Then
                    'フットパック上の三角左右内部黒　大　スモークガス吹き部分 左右
                    g_Base.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 7 + 23 - 2.3 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 15 - 12 * ch_Teki1_1_BkfCnt1_1(I), CInt(4.6 * ch_Teki1_1_BkfCnt1_1(I)), 12 * ch_Teki1_1_BkfCnt1_1(I))
                End If
                ' The right triangle starts at Px+15 plus the same spread, so the two triangles
                ' touch at Px+15 when the spread is 0.
                g_Base.DrawImage(PicSt3_Sfs0_2.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37, 60, 120)

                '三角内部黒　スモークガス吹き部分
                '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                'フットパック上の三角左右内部黒　大　スモークガス吹き部分 左右
                Dim matrixDTris As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                ' This mirrors the left piece with the opposite angle, about the right triangle's
                ' centre.
                matrixDTris.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 15, ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 18))
                Dim gDTris As Graphics = Graphics.FromImage(CanvasWork)
                gDTris.Transform = matrixDTris 'Matrix
                matrixDTris.Dispose()
                gDTris.DrawImage(PicSt3_Sfs0_3.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 15), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48, 15 + 15, 18 + 18)
                If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                    gDTris.DrawImage(PicSt3_Sfs0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 1), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 22 - Rnd.Next(12), 14 + 14, 19 + 19)
                Else
                    gDTris.DrawImage(PicSt3_Sfs0_4.Image, CInt(ch_Teki1_1_Px(I) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 15 + 1), ch_Teki1_1_Py(I) - 15 - 14 - 37 + 48 + 22, 14 + 14, 19 + 19)

                End If
                ' The right triangle is done. The next block is for slots 44 and 45 only.
                gDTris.Dispose()

                ' The wing sets are drawn only for slots 44 and 45. Their spread adds 3.2*Rt1_4 to
                ' the triangles' spread.
                If I = 44 Or I = 45 Then
                    'UエフT
                    '主翼大前後
                    g_Base.DrawImage(PicSt3_Sfs1_7.Image, CInt(ch_Teki1_1_Px(I) - 41 - 56 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 70), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 - 60, 56 + 56, 65 + 65) 'TW←
                    ' The 112-px wing pieces end at Px-55 and start at Px+85 when every Rt is 0,
                    ' symmetric about Px+15. Their top is Py-186.
                    g_Base.DrawImage(PicSt3_Sfs1_8.Image, CInt(ch_Teki1_1_Px(I) - 41 + 56 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 70), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 - 60, 56 + 56, 65 + 65) 'TW→

                    ' The exhaust is centred 50 px into the 100-px Sfs1_5 it sits under. Its
                    ' bottom is fixed at Py-111, and it grows up by 12 px per count.
                    g_Base.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) + 27 + 23 - 2.3 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 15 - 12 * ch_Teki1_1_BkfCnt1_1(I), CInt(4.6 * ch_Teki1_1_BkfCnt1_1(I)), 12 * ch_Teki1_1_BkfCnt1_1(I))
                    g_Base.DrawImage(PicSt3_Sfs1_5.Image, CInt(ch_Teki1_1_Px(I) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60, 50 + 50, 70 + 70)
                    g_Base.DrawImage(PicSt3_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(I) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 27 + 23 - 2.3 * ch_Teki1_1_BkfCnt1_1(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 15 - 12 * ch_Teki1_1_BkfCnt1_1(I), CInt(4.6 * ch_Teki1_1_BkfCnt1_1(I)), 12 * ch_Teki1_1_BkfCnt1_1(I))
                    g_Base.DrawImage(PicSt3_Sfs1_5.Image, CInt(ch_Teki1_1_Px(I) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60, 50 + 50, 70 + 70)

                    ' The 180-px wing adds 4.9*Rt1_5 to the spread, with its top at Py-75. With
                    ' only Rt1_5 = 10 set, its left edge moves from Px-165 to Px-214.
                    g_Base.DrawImage(PicSt3_Sfs1_6.Image, CInt(ch_Teki1_1_Px(I) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 4.9 * ch_Teki1_1_Rt1_5(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51, 90 + 90, 60 + 60)


                    'フットパック外サイドの正三角形左
                    '主翼小前後
                    Dim matrixUDSL As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' The pivot is the centre of the 50x60 piece drawn 65 px into the wing, at
                    ' (wing x+90, Py+5).
                    matrixUDSL.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 25, ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 30))
                    Dim gUDSL As Graphics = Graphics.FromImage(CanvasWork)
                    gUDSL.Transform = matrixUDSL 'Matrix
                    matrixUDSL.Dispose()
                    gUDSL.DrawImage(PicSt3_Sfs1_9.Image, CInt(ch_Teki1_1_Px(I) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 4.9 * ch_Teki1_1_Rt1_5(I) + 65), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50, 25 + 25, 30 + 30)

                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    'フットパック外サイドの正三角形左黒
                    'ミサイル同調ON
                    If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                        ' The 42-px flame is drawn from wing x+69, which centres it on the pivot
                        ' x. Its top is at Py+14.
                        gUDSL.DrawImage(PicSt3_Sfs1_10.Image, CInt(ch_Teki1_1_Px(I) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 4), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 39 - Rnd.Next(12), 21 + 21, 29 + 29)
                    Else
                        gUDSL.DrawImage(PicSt3_Sfs1_10.Image, CInt(ch_Teki1_1_Px(I) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(I) - 3.1 * ch_Teki1_1_Rt1_3(I) - 3.2 * ch_Teki1_1_Rt1_4(I) - 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 4), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 39, 21 + 21, 29 + 29)

                    End If
                    ' Ends the left wing piece's rotation before the right wing is drawn.
                    gUDSL.Dispose()

                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    'UエフT
                    '主翼大前後
                    g_Base.DrawImage(PicSt3_Sfs1_6.Image, CInt(ch_Teki1_1_Px(I) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 4.9 * ch_Teki1_1_Rt1_5(I)), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51, 90 + 90, 60 + 60)

                    'フットパック外サイドの正三角形右
                    '主翼小前後
                    Dim matrixUDSR As Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                    ' This mirrors the left piece about Px+15 with a +1.5 angle.
                    matrixUDSR.RotateAt(1.5 * ch_Teki1_1_Rt1_10(I), New Point(ch_Teki1_1_Px(I) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 25, ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 30))
                    Dim gUDSR As Graphics = Graphics.FromImage(CanvasWork)
                    gUDSR.Transform = matrixUDSR 'Matrix
                    matrixUDSR.Dispose()
                    gUDSR.DrawImage(PicSt3_Sfs1_9.Image, CInt(ch_Teki1_1_Px(I) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 4.9 * ch_Teki1_1_Rt1_5(I) + 65), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50, 25 + 25, 30 + 30)

                    '****************★★★★★★★★★★★★★★★★★★★★★★★★★★★★
                    'フットパック外サイドの正三角形右黒
                    'ミサイル同調ON
                    If ch_Teki1_1_Py(I) >= 80 And ch_Teki1_1_Py(I) <= B720 - 100 Then
                        ' The same flame placement as on the left, measured from the right wing.
                        gUDSR.DrawImage(PicSt3_Sfs1_10.Image, CInt(ch_Teki1_1_Px(I) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 4), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 39 - Rnd.Next(12), 21 + 21, 29 + 29)
                    Else
                        gUDSR.DrawImage(PicSt3_Sfs1_10.Image, CInt(ch_Teki1_1_Px(I) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(I) + 3.1 * ch_Teki1_1_Rt1_3(I) + 3.2 * ch_Teki1_1_Rt1_4(I) + 4.9 * ch_Teki1_1_Rt1_5(I) + 65 + 4), ch_Teki1_1_Py(I) - 15 - 14 - 37 - 60 + 51 + 50 + 39, 21 + 21, 29 + 29)
                    End If
                    ' This is the last transform for slots 41 to 45.
                    gUDSR.Dispose()
                End If

            End If

            '***************Battleship 自走式発射台メタルバーストバーが四角から出るタイプ
            If I = 56 Then

                '開閉
                Teki1_1_Kaihei2_8(I)
                Teki1_1_Kaihei9_10(I)

                ' The bitmap and slot index are passed rather than g_Base, and g_Base stays open
                ' during the call. Whatever that method draws lands over slots 0 to 55.
                DisplayTeki_0_56_St3_Fbs_No3(CanvasWork, I)

            End If

' Reached either by the jump for a nonzero BonBon or by falling through after drawing. In the
' fall-through case BonBon was 0 at the top check, and the test below reads the value again.
Teki_0_St3BonBon:
            ' Only a positive BonBon advances the slot's counter.
            If ch_Teki1_1_BonBon(I) > 0 Then Ptn_ch_Teki1_1_BonBon_Cnt(I)

' Inactive slots jump here, past both drawing and the BonBon counter. Slots 46 to 55 match no
' design range, so when active they draw nothing.
Teki_0_St3Next:
        Next I

        ' Released once after all 57 slots. The early exit returns before g_Base exists, so it
        ' never reaches this line.
        g_Base.Dispose()
    End Sub

End Class
