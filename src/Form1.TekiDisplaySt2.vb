' Draws stage two's enemies onto the work bitmap passed in, handling slots 0 to 56 one at a time,
' and does nothing unless m_Back_No is 2. For each slot whose Active flag is 1 and whose BonBon
' count is 0, it first calls one or two Teki1_1_Kaihei helpers for that slot. It then layers
' sprites at fixed offsets from the slot's Px and Py, spreading side parts by the counters Rt1_2,
' Rt1_3 and Rt1_4, turning parts by Mr1_1 or Rt1_10, and sizing exhaust flames by BkfCnt1_1. The
' slot number alone picks the layout (groups such as 0-2, 3-7, 16-27 and 41-48), slot 56 is handed
' to DisplayTeki_0_56_St2_Fbs_No2, and slots 49 to 55 match no group, so nothing is drawn for them
' here. A slot whose BonBon count is above 0 goes to Ptn_ch_Teki1_1_BonBon_Cnt instead, and within
' every layout later DrawImage calls paint over earlier ones, so call order is stacking order.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints straight into CanvasWork through Graphics objects made with Graphics.FromImage, so
    ''' nothing is returned. The Active array is read for all 57 slots, and the other ch_Teki1_1_
    ''' arrays are read only for the slots that reach a layout.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St2(ByVal CanvasWork As Bitmap)

        ' Slot number of the enemy being handled; it indexes every per-enemy array and is what the
        ' range tests below use to choose a layout.
        Dim Teki_No As Integer

        ' Every layout below belongs to background number 2; for any other value the method
        ' returns before touching the canvas, so neither the Kaihei helpers nor the BonBon step
        ' run.
        If m_Back_No <> 2 Then
            Exit Sub
        End If

        '描画するもの全てのループ================================================
        For Teki_No = 0 To 56

            '敵１が生きている場合
            If ch_Teki1_1_Active(Teki_No) = 1 Then

                '撃墜カウントが0の間のみの描画
                If ch_Teki1_1_BonBon(Teki_No) = 0 Then

                    'マッピング情報「口１」
                    If Teki_No >= 0 And Teki_No <= 2 Then

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm0_1.RotateAt(-90 + ch_Teki1_1_Mr1_1(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) + 15)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The rotation is -90 + Mr1_1 degrees about (Px + 15, Py + 15), which is
                        ' the centre of the 50 x 60 body at (Px - 10, Py - 15), so the body turns
                        ' in place; with Mr1_1 = 0 the whole group is turned -90 degrees. Every
                        ' later DrawImage on g0_1 in this block goes through the same matrix, so
                        ' the lower piece, cap, flame and barrel stay fixed to the body as it
                        ' turns.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60) 'ポイント角度

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Only while Py is between 80 and B720 - 100 inclusive does this image
                            ' shift up by Rnd.Next(12) pixels each frame, which makes it flicker.
                            ' Outside that band the steady copy below is used. With Py = 200 the
                            ' steady top is 200 - 15 + 49 = 234.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49 - Rnd.Next(12), 30, 72) 'ポイント角度
                        Else
                            ' Outside the flicker band the 30 x 72 piece is steady and centred
                            ' horizontally on Px + 15, the same vertical line as the body.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49, 30, 72) 'ポイント角度
                        End If

                        ' The 92 x 32 cap starts at Px - 31, so its centre is Px - 31 + 46 = Px +
                        ' 15; it spans Py - 23 to Py + 9. The flame drawn next always takes the
                        ' full 34 x 42 source (6 * 7 rows) and squeezes it into a destination 6 *
                        ' BkfCnt1_1 pixels tall whose lower edge stays at Py - 43, so it grows
                        ' upward. BkfCnt1_1 = 3 gives rows Py - 61 to Py - 43, and 7 shows the
                        ' source at its own height. The 36 x 36 barrel is drawn after it at Py -
                        ' 48, so the barrel's top 5 rows cover the flame's base, and both are
                        ' centred on Px + 15.
                        g0_1.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(Teki_No) - 31, ch_Teki1_1_Py(Teki_No) - 15 - 8, 92, 32) 'ポイント角度

                        'バックファイヤー1_3'バックファイヤー（一段目）一塊
                        g0_1.DrawImage(PicSt2_Hou0_3_Bkf00.Image, _
                                       New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 - 33 + 5 - 6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), New Size(34, 6 * ch_Teki1_1_BkfCnt1_1(Teki_No))), _
                                       New Rectangle(New Point(0, 0), New Size(34, 6 * 7)), GraphicsUnit.Pixel)

                        '画像をキャンバスに描画 「砲身」
                        g0_1.DrawImage(PicSt2_Hou0_3.Image, ch_Teki1_1_Px(Teki_No) - 3, ch_Teki1_1_Py(Teki_No) - 15 - 33, 36, 36) 'ポイント角度

                        ' The Graphics and the Matrix are released once nothing more is drawn for
                        ' this slot; fresh ones are made for every slot on every call, so these
                        ' calls are what return their GDI+ resources.
                        g0_1.Dispose() : gm0_1.Dispose()
                    End If

                    'マッピング情報「口２」
                    If Teki_No >= 3 And Teki_No <= 7 Then

                        ' The helper runs before any drawing, so any change it makes to this
                        ' slot's arrays is already in effect for the positions and angles read
                        ' below.
                        Teki1_1_Kaihei2_8(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm0_1.RotateAt(0 + ch_Teki1_1_Mr1_1(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) + 15)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Unlike slots 0 to 2 the body turns by Mr1_1 alone, about the same centre
                        ' (Px + 15, Py + 15). g0_1 keeps this transform for the cap, flame and
                        ' barrel drawn further down, after the two halves.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm1_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm1_1.RotateAt(130 - 13 * ch_Teki1_1_Rt1_2(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 8, ch_Teki1_1_Py(Teki_No) - 15 + 49)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g1_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left half turns by 130 - 13 * Rt1_2 degrees about (Px + 8, Py + 34),
                        ' near the top middle of its 15-pixel strip. g1_1 is a separate Graphics,
                        ' so this angle is not combined with the body's Mr1_1 turn. Rt1_2 = 10
                        ' gives 0 degrees, and Rt1_2 = 0 gives 130.
                        g1_1.Transform = gm1_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Only the 15 x 72 source block starting at x 0 is copied, into a 15 x
                            ' 72 rectangle at (Px, Py + 34 - Rnd.Next(12)); GraphicsUnit.Pixel
                            ' makes the source rectangle count image pixels.
                            g1_1.DrawImage(PicSt2_Hou0_1.Image, _
                                           New Rectangle(New Point(ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49 - Rnd.Next(12)), New Size(15, 72)), _
                                           New Rectangle(New Point(0, 0), New Size(15, 72)), GraphicsUnit.Pixel)
                        Else
                            ' Same left strip without the random lift, used when Py lies outside
                            ' 80 to B720 - 100.
                            g1_1.DrawImage(PicSt2_Hou0_1.Image, _
                                           New Rectangle(New Point(ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49), New Size(15, 72)), _
                                           New Rectangle(New Point(0, 0), New Size(15, 72)), GraphicsUnit.Pixel)
                        End If

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm2_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm2_1.RotateAt(-130 + 13 * ch_Teki1_1_Rt1_2(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 15 + 8, ch_Teki1_1_Py(Teki_No) - 15 + 49)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g2_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right half mirrors the left. Its angle -130 + 13 * Rt1_2 is the
                        ' exact negative of the left one for every Rt1_2, and its pivot (Px + 23,
                        ' Py + 34) is 15 pixels further right, so the halves open and close
                        ' symmetrically about Px + 15.
                        g2_1.Transform = gm2_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Copies the source block starting at x 15, the strip beside the left
                            ' half's, into a 15-pixel rectangle starting at Px + 15, so the halves
                            ' butt together when both angles are 0.
                            g2_1.DrawImage(PicSt2_Hou0_1.Image, _
                                           New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) - 15 + 49 - Rnd.Next(12)), New Size(15, 72)), _
                                           New Rectangle(New Point(15, 0), New Size(15, 72)), GraphicsUnit.Pixel)
                        Else
                            ' Steady form of the right half for Py outside the flicker band.
                            g2_1.DrawImage(PicSt2_Hou0_1.Image, _
                                           New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) - 15 + 49), New Size(15, 72)), _
                                           New Rectangle(New Point(15, 0), New Size(15, 72)), GraphicsUnit.Pixel)
                        End If

                        '画像をキャンバスに描画 「本体の砲身」
                        g0_1.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(Teki_No) - 31, ch_Teki1_1_Py(Teki_No) - 15 - 8, 92, 32)

                        'バックファイヤー1_3'バックファイヤー（一段目）一塊
                        g0_1.DrawImage(PicSt2_Hou0_3_Bkf00.Image, _
                                       New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 - 33 + 5 - 6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), New Size(34, 6 * ch_Teki1_1_BkfCnt1_1(Teki_No))), _
                                       New Rectangle(New Point(0, 0), New Size(34, 6 * 7)), GraphicsUnit.Pixel)

                        '画像をキャンバスに描画 「本体の砲身」
                        g0_1.DrawImage(PicSt2_Hou0_3.Image, ch_Teki1_1_Px(Teki_No) - 3, ch_Teki1_1_Py(Teki_No) - 15 - 33, 36, 36)

                        ' The cap, flame and barrel just above go through g0_1 after the halves,
                        ' so they sit on top of them and turn with the body. That is why g0_1
                        ' stays alive past the creation of g1_1 and g2_1, and why all six objects
                        ' are freed only here.
                        g0_1.Dispose() : g1_1.Dispose() : g2_1.Dispose() : gm0_1.Dispose() : gm1_1.Dispose() : gm2_1.Dispose()
                    End If

                    'マッピング情報「口３」
                    If Teki_No >= 8 And Teki_No <= 10 Then

                        ' Two helpers run here instead of one, and both finish before any drawing,
                        ' so their changes to this slot's counters show in this frame.
                        Teki1_1_Kaihei2_8(Teki_No)
                        ' Called second, so it sees whatever Teki1_1_Kaihei2_8 has just changed
                        ' for this slot.
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm0_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 + 25, ch_Teki1_1_Py(Teki_No) - 15 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The body turns by 1.5 degrees per unit of Rt1_10 about (Px - 10 + 25, Py
                        ' - 15 + 30) = (Px + 15, Py + 15), its own centre. Rt1_10 = 4 gives 6
                        ' degrees, and a negative count turns it the other way.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The 32 x 56 piece at Px - 1 is centred on Px + 15, hangs from Py +
                            ' 33 and turns with the body because it goes through g0_1.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48 - Rnd.Next(12), 32, 56)
                        Else
                            ' Steady form outside the flicker band.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48, 32, 56)
                        End If

                        'バックファイヤー1_4'バックファイヤー（一段目）三塊'左
                        Dim gg_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Side parts from here on use new Graphics objects with no transform, so
                        ' they stay upright while the body turns. The left flame is 18 wide at the
                        ' barrel's x + 16, which centres it in the 50-wide barrel, and it grows
                        ' upward 12 pixels per BkfCnt1_1 from a fixed lower edge at Py - 30. CInt
                        ' rounds the fractional x to the nearest whole number, halves to even.
                        gg_4.DrawImage(PicSt2_HouDai0_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 16), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 18, 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_5 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left barrel sits 25 pixels left of the body and moves a further 0.4
                        ' pixel left per unit of Rt1_2, so Rt1_2 = 10 puts its x at Px - 39. It
                        ' covers Py - 46 to Py + 14, hiding the bottom 16 rows of the flame drawn
                        ' just before it.
                        gg_5.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        'バックファイヤー1_4'バックファイヤー（一段目）三塊'右
                        Dim gg_6 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right flame mirrors the left: it sits at the barrel's x + 16, with
                        ' the same height rule and the same lower edge.
                        gg_6.DrawImage(PicSt2_HouDai0_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 16), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 18, 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right barrel at Px + 15 + 0.4 * Rt1_2 mirrors the left one about Px
                        ' + 15; Rt1_2 = 10 puts its x at Px + 19.
                        gg_7.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        '画像をキャンバスに描画 「羽」
                        Dim gg_8 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 60 x 50 wing at Py - 4 moves outward by both 0.4 * Rt1_2 and
                        ' 2.7 * Rt1_3, so it spreads faster than the barrels. Its centre is Px -
                        ' 15 minus those terms.
                        gg_8.DrawImage(PicSt2_HouDai0_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 2.7 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 42, 60, 50)

                        '画像をキャンバスに描画 「羽」
                        Dim gg_9 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right wing uses a different image and the mirrored x, with its
                        ' centre at Px + 45 plus the same terms, so the pair stays symmetric about
                        ' Px + 15. With Rt1_2 = 0 and Rt1_3 = 10 the centres are 57 pixels either
                        ' side of that line.
                        gg_9.DrawImage(PicSt2_HouDai0_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 2.7 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 42, 60, 50)

                        ' Releases the rotating Graphics and its matrix plus the six upright
                        ' Graphics made for the side parts.
                        g0_1.Dispose() : gm0_1.Dispose() : gg_4.Dispose() : gg_5.Dispose() : gg_6.Dispose() : gg_7.Dispose() : gg_8.Dispose() : gg_9.Dispose()
                    End If

                    'マッピング情報「口４」
                    If Teki_No >= 11 And Teki_No <= 14 Then

                        ' Same helper pair, in the same order, as slots 8 to 10.
                        Teki1_1_Kaihei2_8(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        '一番背面
                        Dim g8_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Layers are laid back to front with plain Graphics, starting with the two
                        ' rearmost 40 x 60 pieces at Py + 31. This left one is centred on Px - 5 -
                        ' 0.3 * Rt1_2.
                        g8_1.DrawImage(PicSt2_HouDai1_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 46, 40, 60)

                        '一番背面
                        Dim g8_2 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right rear piece is centred on Px + 35 + 0.3 * Rt1_2, 20 pixels on
                        ' the other side of Px + 15 from the left one.
                        g8_2.DrawImage(PicSt2_HouDai1_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 46, 40, 60)

                        '二番目背面
                        Dim g7_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Tall 50 x 112 pieces from Py - 91 go over the rear ones; this left one
                        ' is centred on Px - 10 - 0.4 * Rt1_2, like the side barrels of slots 8 to
                        ' 10.
                        g7_1.DrawImage(PicSt2_HouDai1_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 76, 50, 112)

                        '二番目背面
                        Dim g7_2 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right tall piece is centred on Px + 40 + 0.4 * Rt1_2.
                        g7_2.DrawImage(PicSt2_HouDai1_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 76, 50, 112)

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm0_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 + 25, ch_Teki1_1_Py(Teki_No) - 15 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The body turns as in slots 8 to 10, by 1.5 * Rt1_10 degrees about (Px +
                        ' 15, Py + 15). The four side pieces drawn later through g0_1 share this
                        ' matrix, so unlike the layers above they swing with the body about its
                        ' centre.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Centred lower piece as in slots 8 to 10, lifted by Rnd.Next(12)
                            ' inside the flicker band.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48 - Rnd.Next(12), 32, 56)
                        Else
                            ' Steady form outside the band.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48, 32, 56)
                        End If

                        '画像をキャンバスに描画 四番目背面
                        g0_1.DrawImage(PicSt2_HouDai1_4.Image, _
                                       CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.1 * ch_Teki1_1_Rt1_3(Teki_No)), _
                                       ch_Teki1_1_Py(Teki_No) - 15 - 10, _
                                       80, 50)

                        '画像をキャンバスに描画 五番目背面
                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The 80 x 50 piece drawn just before sits at Px - 65 - 1.1 * Rt1_3
                            ' from Py - 25, centred on Px - 25 - 1.1 * Rt1_3. This 18 x 56 piece
                            ' at its x + 31 is centred under it and starts at Py + 3.
                            g0_1.DrawImage(PicSt2_HouDai1_5.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.1 * ch_Teki1_1_Rt1_3(Teki_No) + 31), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 10 + 28 - Rnd.Next(12), _
                                           18, 56)
                        Else
                            ' Steady form of the same narrow piece.
                            g0_1.DrawImage(PicSt2_HouDai1_5.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.1 * ch_Teki1_1_Rt1_3(Teki_No) + 31), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 10 + 28, _
                                           18, 56)
                        End If

                        '画像をキャンバスに描画 六番目背面
                        g0_1.DrawImage(PicSt2_HouDai1_4.Image, _
                                       CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.1 * ch_Teki1_1_Rt1_3(Teki_No)), _
                                       ch_Teki1_1_Py(Teki_No) - 15 - 10, _
                                       80, 50)

                        '画像をキャンバスに描画 七番目背面
                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' In the right-hand pair, the 80 x 50 piece at Px + 15 + 1.1 * Rt1_3
                            ' is centred 40 pixels right of Px + 15, mirroring the left one, and
                            ' this narrow piece is again centred beneath it. With Rt1_3 = 10 the
                            ' two centres sit 51 pixels either side of Px + 15.
                            g0_1.DrawImage(PicSt2_HouDai1_5.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.1 * ch_Teki1_1_Rt1_3(Teki_No) + 31), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 10 + 28 - Rnd.Next(12), _
                                           18, 56)
                        Else
                            ' Steady form.
                            g0_1.DrawImage(PicSt2_HouDai1_5.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.1 * ch_Teki1_1_Rt1_3(Teki_No) + 31), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 10 + 28, _
                                           18, 56)
                        End If

                        ' Frees the four upright rear-layer Graphics and the rotating Graphics
                        ' with its matrix.
                        g8_1.Dispose() : g8_2.Dispose() : g7_1.Dispose() : g7_2.Dispose() : g0_1.Dispose() : gm0_1.Dispose()
                    End If

                    'マッピング情報「口５」
                    If Teki_No = 15 Then

                        ' Slot 15 alone uses this larger layout, with the same helper pair as
                        ' slots 8 to 14.
                        Teki1_1_Kaihei2_8(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm0_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 + 25, ch_Teki1_1_Py(Teki_No) - 15 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Same body pivot and angle rule as slots 8 to 14. Only the body and its
                        ' lower piece go through this transform; the rest of this layout is drawn
                        ' with other Graphics objects.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Lower piece centred on Px + 15 with the random lift.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48 - Rnd.Next(12), 32, 56)
                        Else
                            ' Steady form.
                            g0_1.DrawImage(PicSt2_HouDai0_1.Image, ch_Teki1_1_Px(Teki_No) - 1, ch_Teki1_1_Py(Teki_No) - 15 + 48, 32, 56)
                        End If

                        'バックファイヤー1_4'バックファイヤー（一段目）三塊'左
                        Dim gg_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The side flames and barrels below repeat the formulas of slots 8 to 10
                        ' as separate copies, so editing one layout does not change the other.
                        gg_4.DrawImage(PicSt2_HouDai0_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 16), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 18, 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_5 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Left barrel at Px - 35 - 0.4 * Rt1_2, drawn over its flame.
                        gg_5.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        'バックファイヤー1_4'バックファイヤー（一段目）三塊'右
                        Dim gg_6 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right flame, mirrored about Px + 15.
                        gg_6.DrawImage(PicSt2_HouDai0_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 16), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 18, 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right barrel at Px + 15 + 0.4 * Rt1_2.
                        gg_7.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        '画像をキャンバスに描画
                        Dim gg_9 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 60 x 120 piece starts at Py - 93 and spreads by 0.4 * Rt1_2
                        ' plus 3.3 * Rt1_3; its centre is Px - 15 minus those terms.
                        gg_9.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47, 60, 120)

                        '画像をキャンバスに描画
                        Dim gg_10 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right copy of the same image is centred on Px + 45 plus the same
                        ' terms, so the pair is symmetric about Px + 15.
                        gg_10.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47, 60, 120)

                        '画像をキャンバスに描画
                        Dim gg_11 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The outer 60 x 240 pieces start 29 pixels lower, at Py - 64, and add 4.6
                        ' * Rt1_4 to the spread, so each counter pushes the next layer further
                        ' out. With Rt1_2 = 0, Rt1_3 = 10 and Rt1_4 = 10 this one is centred 109
                        ' pixels left of Px + 15.
                        gg_11.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29, 60, 240)

                        '画像をキャンバスに描画
                        Dim gg_12 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right outer piece, the mirror of the left.
                        gg_12.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29, 60, 240)

                        '画像をキャンバスに描画
                        Dim gg_13 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The outermost left 160 x 80 piece sits at Px - 183 minus the three
                        ' spread terms, from Py - 25. Its centre x, Px - 103 minus those terms, is
                        ' the pivot used by the rotating group just below.
                        gg_13.DrawImage(PicSt2_Sfs0_4.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No) - 38), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39, 160, 80)

                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm7_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No) - 38 + 40 + 40, ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The pivot is (Px - 103 minus the spread terms, Py + 37), the centre of
                        ' the 80 x 60 piece drawn next at that x - 40 and Py + 7, and it turns by
                        ' 1.5 * Rt1_10 degrees.
                        g7_1.Transform = gm7_1 '回転・移動情報をセット

                        '画像をキャンバスに描画
                        g7_1.DrawImage(PicSt2_Sfs0_6.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No) - 38 + 40), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32, 80, 60)

                        '画像をキャンバスに描画
                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The 46 x 78 piece at x + 17 is centred on the pivot's x and starts
                            ' at Py + 42 before the random lift; it turns with the piece above
                            ' because both go through g7_1.
                            g7_1.DrawImage(PicSt2_Sfs0_7.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No) - 38 + 40 + 17), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 35 - Rnd.Next(12), 46, 78)
                        Else
                            ' Steady form.
                            g7_1.DrawImage(PicSt2_Sfs0_7.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.3 * ch_Teki1_1_Rt1_3(Teki_No) - 4.6 * ch_Teki1_1_Rt1_4(Teki_No) - 38 + 40 + 17), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 35, 46, 78)
                        End If

                        '画像をキャンバスに描画
                        Dim gg_16 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right outermost piece uses a different image and sits at Px + 53
                        ' plus the spread terms, so its centre lies 118 pixels right of Px + 15,
                        ' as the left one lies 118 left. It is drawn after the left rotating
                        ' group.
                        gg_16.DrawImage(PicSt2_Sfs0_5.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No) + 38), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39, 160, 80)

                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm8_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm8_1.RotateAt((-1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No) + 38 + 40 + 40, ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g8_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right group pivots on (Px + 133 plus the spread terms, Py + 37) and
                        ' turns by -1.5 * Rt1_10, the negative of the left angle, so the two sides
                        ' swing as mirror images.
                        g8_1.Transform = gm8_1 '回転・移動情報をセット

                        '画像をキャンバスに描画
                        g8_1.DrawImage(PicSt2_Sfs0_6.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No) + 38 + 40), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32, 80, 60)

                        '画像をキャンバスに描画
                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Right lower piece, centred on the pivot x, with the same lift rule.
                            g8_1.DrawImage(PicSt2_Sfs0_7.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No) + 38 + 40 + 17), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 35 - Rnd.Next(12), 46, 78)
                        Else
                            ' Steady form.
                            g8_1.DrawImage(PicSt2_Sfs0_7.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.3 * ch_Teki1_1_Rt1_3(Teki_No) + 4.6 * ch_Teki1_1_Rt1_4(Teki_No) + 38 + 40 + 17), ch_Teki1_1_Py(Teki_No) - 15 - 31 - 47 + 29 + 39 + 32 + 35, 46, 78)
                        End If

                        ' Frees the thirteen Graphics and three matrices made for slot 15.
                        g0_1.Dispose() : gm0_1.Dispose() : gg_4.Dispose() : gg_5.Dispose() : gg_6.Dispose() : gg_7.Dispose() : gg_9.Dispose() : gg_10.Dispose() : gg_11.Dispose() : gg_12.Dispose() : gg_13.Dispose() : g7_1.Dispose() : gm7_1.Dispose() : gg_16.Dispose() : g8_1.Dispose() : gm8_1.Dispose()
                    End If

                    'マッピング情報「口５」
                    If Teki_No >= 16 And Teki_No <= 27 Then

                        ' Slots 16 to 27 use a different first helper from the other layouts,
                        ' followed by Teki1_1_Kaihei9_10.
                        Teki1_1_Kaihei2_5_Huch0_0(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        '画像をキャンバスに描画 「本体」
                        Dim gg_2 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The 180 x 240 base at (Px - 75, Py - 105) is centred on (Px + 15, Py +
                        ' 15), the point the turret turns about, and it is drawn first so every
                        ' other part covers it.
                        gg_2.DrawImage(PicSt2_Huch_0_0.Image, ch_Teki1_1_Px(Teki_No) - 75, ch_Teki1_1_Py(Teki_No) - 105, 180, 240)

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm0_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) + 15)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The turret rotates 1.5 * Rt1_10 degrees about its own centre (Px + 15,
                        ' Py + 15), as in slots 8 to 15, while the base under it stays upright.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「砲台」
                        g0_1.DrawImage(PicSt2_Huch_0_3.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60) 'ポイント角度

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The 34 x 56 lower piece at Px - 2 is centred on Px + 15 from Py + 27
                            ' and is lifted by Rnd.Next(12) in the flicker band.
                            g0_1.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 + 42 - Rnd.Next(12), 34, 56) 'ポイント角度
                        Else
                            ' Steady form.
                            g0_1.DrawImage(PicSt2_Huch_0_4.Image, ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 + 42, 34, 56) 'ポイント角度
                        End If

                        '画像をキャンバスに描画 「本体の一つ目の翼」
                        Dim gg_3 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The wings are full-size 180 x 240 overlays at the base position, shifted
                        ' sideways by 8 pixels per unit of Rt1_2, so Rt1_2 = 3 moves this one 24
                        ' pixels left. They are drawn after the turret, so they cover it where
                        ' they overlap.
                        gg_3.DrawImage(PicSt2_Huch_0_1.Image, ch_Teki1_1_Px(Teki_No) - 75 - 8 * ch_Teki1_1_Rt1_2(Teki_No), ch_Teki1_1_Py(Teki_No) - 105, 180, 240)

                        '画像をキャンバスに描画 「本体の二つ目の翼」
                        Dim gg_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The second wing moves right by the same 8 * Rt1_2.
                        gg_4.DrawImage(PicSt2_Huch_0_2.Image, ch_Teki1_1_Px(Teki_No) - 75 + 8 * ch_Teki1_1_Rt1_2(Teki_No), ch_Teki1_1_Py(Teki_No) - 105, 180, 240)

                        ' Frees the four Graphics and one matrix made for this slot.
                        gg_2.Dispose() : g0_1.Dispose() : gm0_1.Dispose() : gg_3.Dispose() : gg_4.Dispose()
                    End If

                    'マッピング情報「口10」
                    If Teki_No >= 28 And Teki_No <= 30 Then

                        ' Slots 28 to 30 call Teki1_1_Kaihei2_5 with Teki1_1_Kaihei9_10, and no
                        ' part of this layout is rotated.
                        Teki1_1_Kaihei2_5(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim g6_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Body at (Px - 10, Py - 15), drawn upright on its own Graphics.
                        g6_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        ' Flames in this layout grow in width as well as height: 3 * BkfCnt1_1
                        ' wide and 12 * BkfCnt1_1 tall.
                        Dim gg_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The x is the left barrel's centre (Px - 10 - 0.4 * Rt1_2) minus 1.5 *
                        ' BkfCnt1_1, so the flame stays centred as it widens, and its lower edge
                        ' stays at Py - 30. With BkfCnt1_1 = 4 it is 12 x 48, starting 6 pixels
                        ' left of that centre.
                        gg_4.DrawImage(PicSt2_Hou1_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 10 + 15 - 1.5 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 3 * ch_Teki1_1_BkfCnt1_1(Teki_No), 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_5 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left barrel sits 25 pixels left of the body plus 0.4 * Rt1_2 and
                        ' covers the flame's bottom 16 rows.
                        gg_5.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        'バックファイヤー「口10」
                        Dim gg_6 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right flame, centred on Px + 40 + 0.4 * Rt1_2, the right barrel's
                        ' centre.
                        gg_6.DrawImage(PicSt2_Hou1_0_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 10 + 15 - 1.5 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31 + 16 - 12 * ch_Teki1_1_BkfCnt1_1(Teki_No), 3 * ch_Teki1_1_BkfCnt1_1(Teki_No), 12 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right barrel, the mirror of the left about Px + 15.
                        gg_7.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 31, 50, 60)

                        '画像をキャンバスに描画
                        Dim gg_10 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The 30 x 76 piece at (Px, Py + 35) is centred on Px + 15 and gets no
                        ' random lift in this layout.
                        gg_10.DrawImage(PicSt2_Hou1_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 50, 30, 76)

                        '画像をキャンバスに描画
                        Dim gg_11 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The 158 x 28 bar at Px - 64 is centred on Px - 64 + 79 = Px + 15 and
                        ' spans Py - 36 to Py - 8. It is drawn last, so it lies over both barrels
                        ' where they overlap.
                        gg_11.DrawImage(PicSt2_Hou1_2.Image, ch_Teki1_1_Px(Teki_No) - 64, ch_Teki1_1_Py(Teki_No) - 15 - 21, 158, 28)

                        ' Frees the seven upright Graphics of this layout.
                        g6_1.Dispose() : gg_4.Dispose() : gg_5.Dispose() : gg_6.Dispose() : gg_7.Dispose() : gg_10.Dispose() : gg_11.Dispose()
                    End If

                    'マッピング情報「口11」
                    If Teki_No >= 31 And Teki_No <= 33 Then

                        ' Slots 31 to 33 call only Teki1_1_Kaihei2_4, and their drawing matches
                        ' slots 0 to 2 except for the starting angle.
                        Teki1_1_Kaihei2_4(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm0_1.RotateAt(180 + ch_Teki1_1_Mr1_1(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) + 15)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The base angle is 180 + Mr1_1 rather than -90 + Mr1_1, about the body
                        ' centre (Px + 15, Py + 15); with Mr1_1 = 0 the group is drawn upside
                        ' down.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Lower piece with the random lift, turning with the body.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49 - Rnd.Next(12), 30, 72)
                        Else
                            ' Steady form.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49, 30, 72)
                        End If

                        '画像をキャンバスに描画
                        g0_1.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(Teki_No) - 31, ch_Teki1_1_Py(Teki_No) - 15 - 8, 92, 32)

                        'バックファイヤー1_3'バックファイヤー（一段目）一塊
                        g0_1.DrawImage(PicSt2_Hou0_3_Bkf00.Image, _
                                       New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 - 33 + 5 - 6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), New Size(34, 6 * ch_Teki1_1_BkfCnt1_1(Teki_No))), _
                                       New Rectangle(New Point(0, 0), New Size(34, 6 * 7)), GraphicsUnit.Pixel)

                        '画像をキャンバスに描画
                        g0_1.DrawImage(PicSt2_Hou0_3.Image, ch_Teki1_1_Px(Teki_No) - 3, ch_Teki1_1_Py(Teki_No) - 15 - 33, 36, 36)

                        ' The cap, flame and barrel just above follow the slot 0 to 2 rules
                        ' exactly, with the flame's lower edge at Py - 43; only one Graphics and
                        ' one matrix need freeing.
                        g0_1.Dispose() : gm0_1.Dispose()
                    End If

                    'マッピング情報「口14」
                    If Teki_No >= 34 And Teki_No <= 36 Then

                        ' Slots 34 to 36 repeat slots 31 to 33 line for line, including the helper
                        ' and the 180 + Mr1_1 angle, so the two groups differ only by slot number.
                        Teki1_1_Kaihei2_4(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定mr1_1
                        gm0_1.RotateAt(180 + ch_Teki1_1_Mr1_1(Teki_No), New Point(ch_Teki1_1_Px(Teki_No) + 15, ch_Teki1_1_Py(Teki_No) + 15)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g0_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Same pivot and angle as slots 31 to 33.
                        g0_1.Transform = gm0_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体」
                        g0_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Lower piece with the random lift.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49 - Rnd.Next(12), 30, 72)
                        Else
                            ' Steady form.
                            g0_1.DrawImage(PicSt2_Hou0_1.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 + 49, 30, 72)
                        End If

                        '画像をキャンバスに描画
                        g0_1.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(Teki_No) - 31, ch_Teki1_1_Py(Teki_No) - 15 - 8, 92, 32)

                        'バックファイヤー1_3'バックファイヤー（一段目）一塊
                        g0_1.DrawImage(PicSt2_Hou0_3_Bkf00.Image, _
                                       New Rectangle(New Point(ch_Teki1_1_Px(Teki_No) - 2, ch_Teki1_1_Py(Teki_No) - 15 - 33 + 5 - 6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), New Size(34, 6 * ch_Teki1_1_BkfCnt1_1(Teki_No))), _
                                       New Rectangle(New Point(0, 0), New Size(34, 6 * 7)), GraphicsUnit.Pixel)

                        '画像をキャンバスに描画
                        g0_1.DrawImage(PicSt2_Hou0_3.Image, ch_Teki1_1_Px(Teki_No) - 3, ch_Teki1_1_Py(Teki_No) - 15 - 33, 36, 36)

                        ' Frees this layout's Graphics and matrix.
                        g0_1.Dispose() : gm0_1.Dispose()
                    End If

                    'マッピング情報「口15」
                    If Teki_No >= 37 And Teki_No <= 40 Then

                        ' Slots 37 to 40 call Teki1_1_Kaihei2_5 and Teki1_1_Kaihei9_10; apart from
                        ' two rotating lower groups, every part is upright.
                        Teki1_1_Kaihei2_5(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim gg_9 As Graphics = Graphics.FromImage(CanvasWork)
                        ' A 100 x 90 backing at (Px - 35, Py - 70), centred on Px + 15 and drawn
                        ' first.
                        gg_9.DrawImage(PicSt2_Sfs1_2.Image, ch_Teki1_1_Px(Teki_No) - 35, ch_Teki1_1_Py(Teki_No) - 15 - 55, 100, 90)

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim gg_10 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 50 x 60 piece at Py + 1 is centred on Px - 10 - 0.3 * Rt1_2.
                        gg_10.DrawImage(PicSt2_Sfs1_1.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 16, 50, 60)

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim gg_11 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right counterpart is centred on Px + 40 + 0.3 * Rt1_2.
                        gg_11.DrawImage(PicSt2_Sfs1_1.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 16, 50, 60)

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The body at (Px - 10, Py - 15) goes over the three pieces above.
                        gg_7.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)

                        '画像をキャンバスに描画 「Mazzleごと２」
                        Dim gm4_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The centre flame is 30 wide at Px, so it is centred on Px + 15. It grows
                        ' up 9 pixels per BkfCnt1_1 from a lower edge at Py - 108, 10 pixels below
                        ' the top of the 50 x 120 barrel drawn next at Py - 118. gm4_1 is a
                        ' Graphics, not a Matrix.
                        gm4_1.DrawImage(PicSt2_Sfs1_3_Bkf00.Image, ch_Teki1_1_Px(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 - 103 + 10 - 9 * ch_Teki1_1_BkfCnt1_1(Teki_No), 30, 9 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「砲身」
                        Dim gg_8 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The centre barrel covers the flame's base.
                        gg_8.DrawImage(PicSt2_Sfs1_3.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15 - 103, 50, 120)

                        'バックファイヤー 左
                        Dim gg_14 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left side flame is CInt(5.2 * BkfCnt1_1) wide and starts 2.6 *
                        ' BkfCnt1_1 left of Px - 35 - 1.5 * Rt1_2, the centre of the side barrel
                        ' drawn next, so it widens about that centre. It is 20 * BkfCnt1_1 tall
                        ' above a lower edge at Py - 129; BkfCnt1_1 = 5 gives 26 x 100.
                        gg_14.DrawImage(PicSt2_Sfs1_4_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 35 - 50 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 24 + 26 - 2.6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 24 - 20 * ch_Teki1_1_BkfCnt1_1(Teki_No), CInt(5.2 * ch_Teki1_1_BkfCnt1_1(Teki_No)), 20 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 左
                        Dim gg_15 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 100 x 172 side barrel sits at Px - 85 - 1.5 * Rt1_2 from Py -
                        ' 153, so the flame's base is 24 pixels inside its top.
                        gg_15.DrawImage(PicSt2_Sfs1_4.Image, CInt(ch_Teki1_1_Px(Teki_No) - 35 - 50 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83, 100, 172)

                        'バックファイヤー 右
                        Dim gg_16 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right flame, centred on Px + 65 + 1.5 * Rt1_2.
                        gg_16.DrawImage(PicSt2_Sfs1_4_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 35 + 50 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 24 + 26 - 2.6 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 24 - 20 * ch_Teki1_1_BkfCnt1_1(Teki_No), CInt(5.2 * ch_Teki1_1_BkfCnt1_1(Teki_No)), 20 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 右
                        Dim gg_17 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right side barrel at Px + 15 + 1.5 * Rt1_2 mirrors the left one
                        ' about Px + 15.
                        gg_17.DrawImage(PicSt2_Sfs1_4.Image, CInt(ch_Teki1_1_Px(Teki_No) - 35 + 50 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83, 100, 172)

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim gg_12 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The tall left 80 x 300 piece starts at Py - 90 and spreads by 1.5 *
                        ' Rt1_2 plus 5.7 * Rt1_3. Its centre, Px - 25 minus those terms, is the x
                        ' the rotating group below turns about.
                        gg_12.DrawImage(PicSt2_Sfs1_5.Image, CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) - 5.7 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63, 80, 300)

                        '回転・移動情報生成用
                        Dim gn0_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        ' With Option Strict Off, the Double coordinates built from 1.5 and 5.7
                        ' are converted to Integer implicitly for New Point, rounding to the
                        ' nearest whole pixel. The pivot is the centre of the 50 x 60 piece drawn
                        ' next: x is the tall piece's x plus 40, and y is Py + 11.
                        gn0_1.RotateAt((1.5 * ch_Teki1_1_Rt1_10(Teki_No)), _
                                       New Point(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) - 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 25, _
                                                 ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 30)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim gb_2 As Graphics = Graphics.FromImage(CanvasWork)

                        ' gb_2 carries this rotation, so both pieces drawn through it turn about
                        ' that pivot.
                        gb_2.Transform = gn0_1 '回転・移動情報をセット

                        ' Placed at the tall piece's x + 15 and Py - 19, so its centre is exactly
                        ' the pivot.
                        gb_2.DrawImage(PicSt2_Sfs1_6.Image, _
                                       CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) - 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15), _
                                       ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71, _
                                       50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The lower 30 x 76 piece at x + 25 is centred on the same pivot x and
                            ' starts at Py + 19 before the random lift.
                            gb_2.DrawImage(PicSt2_Sfs1_7.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) - 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 38 - Rnd.Next(12), _
                                           30, 76)
                        Else
                            ' Steady form.
                            gb_2.DrawImage(PicSt2_Sfs1_7.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) - 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 38, _
                                           30, 76)
                        End If

                        '画像をキャンバスに描画 「本体ボルテックス」
                        Dim gg_13 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right tall piece at Px + 15 plus the spread terms is centred 40
                        ' pixels right of Px + 15, as the left is 40 left. It is drawn after the
                        ' left rotating group and before the right one.
                        gg_13.DrawImage(PicSt2_Sfs1_5.Image, CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 5.7 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63, 80, 300)

                        '回転移動

                        'キャンバスからグラフィックオブジェクト生成
                        Dim gb_4 As Graphics = Graphics.FromImage(CanvasWork)

                        '回転・移動情報生成用
                        Dim gn1_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        ' The right pivot mirrors the left (the tall piece's x plus 40, Py + 11),
                        ' and the angle -1.5 * Rt1_10 is the negative of the left side's. gb_4
                        ' exists before this matrix does, which is harmless because its Transform
                        ' is set just below, before any drawing.
                        gn1_1.RotateAt((-1.5 * ch_Teki1_1_Rt1_10(Teki_No)), _
                                       New Point(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 25, _
                                                 ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 30)) 'ポイント角度

                        gb_4.Transform = gn1_1 '回転・移動情報をセット

                        ' Piece centred on the right pivot.
                        gb_4.DrawImage(PicSt2_Sfs1_6.Image, _
                                       CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15), _
                                       ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71, _
                                       50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Lower piece centred on the right pivot x, with the random lift.
                            gb_4.DrawImage(PicSt2_Sfs1_7.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 38 - Rnd.Next(12), _
                                           30, 76)
                        Else
                            ' Steady form.
                            gb_4.DrawImage(PicSt2_Sfs1_7.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 5.7 * ch_Teki1_1_Rt1_3(Teki_No) + 15 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 55 - 83 + 63 + 71 + 38, _
                                           30, 76)
                        End If

                        ' Frees the fourteen Graphics (gm4_1 among them) and two matrices of this
                        ' layout.
                        gg_9.Dispose() : gg_10.Dispose() : gg_11.Dispose() : gg_7.Dispose() : gm4_1.Dispose() : gg_8.Dispose() : gg_14.Dispose() : gg_15.Dispose() : gg_16.Dispose() : gg_17.Dispose() : gg_12.Dispose() : gn0_1.Dispose() : gb_2.Dispose() : gg_13.Dispose() : gb_4.Dispose() : gn1_1.Dispose()
                    End If

                    'マッピング情報「口16」
                    If Teki_No >= 41 And Teki_No <= 48 Then

                        ' Slots 41 to 48 have the most layers; the helper pair runs first, as in
                        ' slots 8 to 15.
                        Teki1_1_Kaihei2_8(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_4 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_4.RotateAt((-0.8 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Teki_No) + 72, ch_Teki1_1_Py(Teki_No) - 15 + 24 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 72 x 108 piece at Px - 57 - 0.7 * Rt1_2 and Py + 34 turns -0.8
                        ' * Rt1_10 degrees about (Px + 15 - 0.7 * Rt1_2, Py + 34), its own
                        ' top-right corner.
                        g7_4.Transform = gm7_4 '回転・移動情報をセット

                        '画像をキャンバスに描画 左
                        g7_4.DrawImage(PicSt2_Sfs2_2.Image, CInt(ch_Teki1_1_Px(Teki_No) - 21 - 36 - 0.7 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 24 + 25, 72, 108)

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_5 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_5.RotateAt((-0.8 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Teki_No) + 72, ch_Teki1_1_Py(Teki_No) - 15 + 24 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_5 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right piece at Px + 15 + 0.7 * Rt1_2 also turns by -0.8 * Rt1_10,
                        ' the same sign as the left, about its own top-right corner at x + 72.
                        ' With Rt1_2 = 0 the two pieces meet at Px + 15.
                        g7_5.Transform = gm7_5 '回転・移動情報をセット

                        '画像をキャンバスに描画 右
                        g7_5.DrawImage(PicSt2_Sfs2_3.Image, CInt(ch_Teki1_1_Px(Teki_No) - 21 + 36 + 0.7 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 24 + 25, 72, 108)

                        '画像をキャンバスに描画 メイン砲身左

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_6 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_6.RotateAt((-0.7 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(Teki_No) + 25, ch_Teki1_1_Py(Teki_No) - 15 + 24)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_6 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 50 x 60 piece at (Px - 35 - 0.2 * Rt1_2, Py + 9) turns -0.7 *
                        ' Rt1_10 about its top centre (x + 25, Py + 9).
                        g7_6.Transform = gm7_6 '回転・移動情報をセット

                        '画像をキャンバスに描画 左
                        g7_6.DrawImage(PicSt2_Sfs1_1.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 24, 50, 60)

                        '画像をキャンバスに描画 メイン砲身右

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_7 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_7.RotateAt((-0.7 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(Teki_No) + 25, ch_Teki1_1_Py(Teki_No) - 15 + 24)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right piece turns by the same -0.7 * Rt1_10 about its own top
                        ' centre, at Px + 40 + 0.2 * Rt1_2.
                        g7_7.Transform = gm7_7 '回転・移動情報をセット

                        '画像をキャンバスに描画 右
                        g7_7.DrawImage(PicSt2_Sfs1_1.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 + 24, 50, 60)

                        '画像をキャンバスに描画 「本体の砲身」
                        Dim gg_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The upright body at (Px - 10, Py - 15) goes over the four turned pieces
                        ' above.
                        gg_1.DrawImage(PicSt2_Hou0_0.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15, 50, 60)
                        Dim gg_2 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Left upper barrel at Px - 35 - 0.4 * Rt1_2, from Py - 47.
                        gg_2.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32, 50, 60)
                        Dim gg_3 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right upper barrel at Px + 15 + 0.4 * Rt1_2, the mirror about Px + 15.
                        gg_3.DrawImage(PicSt2_Hou0_0.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32, 50, 60)

                        '画像をキャンバスに描画 羽？左
                        Dim gg_4 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 50 x 120 piece starts at Py - 81 and spreads by 0.4 * Rt1_2
                        ' plus 3.1 * Rt1_3; its centre is Px - 10 minus those terms.
                        gg_4.DrawImage(PicSt2_Sfs2_4.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34, 50, 120)

                        '画像をキャンバスに描画 羽？右
                        Dim gg_5 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right copy, centred on Px + 40 plus the same terms.
                        gg_5.DrawImage(PicSt2_Sfs2_4.Image, CInt(ch_Teki1_1_Px(Teki_No) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34, 50, 120)

                        '画像をキャンバスに描画
                        Dim gg_6 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 74 x 156 piece starts at Py - 76 and adds 2.3 * Rt1_4 to the
                        ' spread. Its x, Px - 85 minus the three terms, puts its centre 63 pixels
                        ' left of Px + 15 when all counters are 0.
                        gg_6.DrawImage(PicSt2_Sfs2_9.Image, CInt(ch_Teki1_1_Px(Teki_No) - 22 - 37 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No) - 2.3 * ch_Teki1_1_Rt1_4(Teki_No) - 26), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32, 74, 156)

                        '画像をキャンバスに描画
                        Dim gg_7 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Right counterpart, centred 63 pixels right of Px + 15 at zero spread.
                        gg_7.DrawImage(PicSt2_Sfs2_10.Image, CInt(ch_Teki1_1_Px(Teki_No) - 22 + 37 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No) + 2.3 * ch_Teki1_1_Rt1_4(Teki_No) + 26), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32, 74, 156)

                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_1 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_1.RotateAt((-1.3 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No) - 2.3 * ch_Teki1_1_Rt1_4(Teki_No) - 26 - 32 + 30, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32 + 98)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_1 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 60 x 180 piece from Py + 22 turns -1.3 * Rt1_10 about its top
                        ' centre; at zero spread its x is Px - 103, so the pivot is at Px - 73.
                        g7_1.Transform = gm7_1 '回転・移動情報をセット

                        '画像をキャンバスに描画 左
                        g7_1.DrawImage(PicSt2_Sfs2_11.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No) - 2.3 * ch_Teki1_1_Rt1_4(Teki_No) - 26 - 32), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32 + 98, 60, 180)

                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_2 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_2.RotateAt((-1.3 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No) + 2.3 * ch_Teki1_1_Rt1_4(Teki_No) + 26 + 32 + 30, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32 + 98)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_2 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right piece turns by the same -1.3 * Rt1_10 about its top centre, at
                        ' Px + 73 plus the spread terms.
                        g7_2.Transform = gm7_2 '回転・移動情報をセット

                        '画像をキャンバスに描画 右
                        g7_2.DrawImage(PicSt2_Sfs2_11.Image, CInt(ch_Teki1_1_Px(Teki_No) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No) + 2.3 * ch_Teki1_1_Rt1_4(Teki_No) + 26 + 32), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 32 + 98, 60, 180)

                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_3 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_3.RotateAt((1.3 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 85 - 100 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No) - 2.3 * ch_Teki1_1_Rt1_4(Teki_No) + 200, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 40)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_3 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The left 200 x 80 piece from Py - 108 turns 1.3 * Rt1_10 about the
                        ' middle of its right edge (x + 200, Py - 68), which is Px + 15 at zero
                        ' spread.
                        g7_3.Transform = gm7_3 '回転・移動情報をセット

                        '画像をキャンバスに描画 左
                        g7_3.DrawImage(PicSt2_Sfs2_5.Image, CInt(ch_Teki1_1_Px(Teki_No) - 85 - 100 - 0.4 * ch_Teki1_1_Rt1_2(Teki_No) - 3.1 * ch_Teki1_1_Rt1_3(Teki_No) - 2.3 * ch_Teki1_1_Rt1_4(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27, 200, 80)

                        '回転・移動情報生成用
                        Dim gm7_12 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_12.RotateAt((1.3 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 85 + 100 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No) + 2.3 * ch_Teki1_1_Rt1_4(Teki_No), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 + 40)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_12 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The right 200 x 80 piece turns 1.3 * Rt1_10 about the middle of its left
                        ' edge, Px + 15 plus the spread terms, so at zero spread both pieces hinge
                        ' on the same point.
                        g7_12.Transform = gm7_12 '回転・移動情報をセット

                        '画像をキャンバスに描画 右
                        g7_12.DrawImage(PicSt2_Sfs2_6.Image, CInt(ch_Teki1_1_Px(Teki_No) - 85 + 100 + 0.4 * ch_Teki1_1_Rt1_2(Teki_No) + 3.1 * ch_Teki1_1_Rt1_3(Teki_No) + 2.3 * ch_Teki1_1_Rt1_4(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27, 200, 80)

                        '回転・移動情報生成用
                        Dim gm7_13 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_13.RotateAt((-0.7 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 10 + 25, ch_Teki1_1_Py(Teki_No) - 15 - 47 + 22)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_13 As Graphics = Graphics.FromImage(CanvasWork)
                        g7_13.Transform = gm7_13 '回転・移動情報をセット

                        '画像をキャンバスに描画 「本体の砲身」
                        g7_13.DrawImage(PicSt2_Sfs2_7_Bkf00.Image, ch_Teki1_1_Px(Teki_No) + 3, ch_Teki1_1_Py(Teki_No) - 15 - 47 + 8 - 9 * ch_Teki1_1_BkfCnt1_1(Teki_No), 24, 9 * ch_Teki1_1_BkfCnt1_1(Teki_No))

                        '画像をキャンバスに描画 「本体の砲身」
                        g7_13.DrawImage(PicSt2_Sfs2_7.Image, ch_Teki1_1_Px(Teki_No) - 10, ch_Teki1_1_Py(Teki_No) - 15 - 47, 50, 60)

                        '画像をキャンバスに描画 「砲塔の先、左」
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_8 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_8.RotateAt((1.6 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 80, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_8 As Graphics = Graphics.FromImage(CanvasWork)
                        ' The pivot is the centre of the 160 x 324 Sfs2_8 (its x plus 80, top plus
                        ' 162). The flame drawn first is 9.8 pixels per count wide, placed at that
                        ' x plus 80 - 4.9 * count, so it stays centred. Its height is
                        ' 19 per count, above a lower edge fixed 41
                        ' pixels below Sfs2_8's top.
                        g7_8.Transform = gm7_8 '回転・移動情報をセット

                        '画像をキャンバスに描画
                        g7_8.DrawImage(PicSt2_Sfs2_8_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 31 + 49 - 4.9 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 41 - 19 * ch_Teki1_1_BkfCnt1_1(Teki_No), CInt(9.8 * ch_Teki1_1_BkfCnt1_1(Teki_No)), 19 * ch_Teki1_1_BkfCnt1_1(Teki_No))
                        ' The 160 x 324 piece covers its flame's base and shares the 1.6 * Rt1_10
                        ' turn; at zero spread its top-left corner is (Px - 145, Py - 229).
                        g7_8.DrawImage(PicSt2_Sfs2_8.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121, 160, 324)

                        '画像をキャンバスに描画 「砲身横から生えるもの」
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_9 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm7_9.RotateAt((-1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 80, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_9 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Uses the same pivot as the piece above but turns by -1.5 * Rt1_10, so
                        ' with Rt1_10 = 10 the two differ by 31 degrees.
                        g7_9.Transform = gm7_9 '回転・移動情報をセット

                        ' The 50 x 60 piece at the big piece's x + 55 and top + 137 is centred on
                        ' the shared pivot x, with the pivot 25 pixels below its top.
                        g7_9.DrawImage(PicSt2_Sfs2_12.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' The 30 x 54 piece at x + 65 is also centred on the pivot x and
                            ' starts at top + 164 before the random lift.
                            g7_9.DrawImage(PicSt2_Sfs2_13.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 27 - Rnd.Next(12), _
                                           30, 54)
                        Else
                            ' Steady form.
                            g7_9.DrawImage(PicSt2_Sfs2_13.Image, _
                                           CInt(ch_Teki1_1_Px(Teki_No) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55 + 10), _
                                           ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 27, _
                                           30, 54)
                        End If

                        '画像をキャンバスに描画 「砲塔の先、右」
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_10 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定
                        gm7_10.RotateAt((1.6 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 80, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_10 As Graphics = Graphics.FromImage(CanvasWork)
                        ' On the right side, the pivot is (Px + 95 + 1.5 * Rt1_2, Py - 67), and
                        ' the angle is the same 1.6 * Rt1_10 as on the left, not its negative.
                        g7_10.Transform = gm7_10 '回転・移動情報をセット

                        '画像をキャンバスに描画
                        g7_10.DrawImage(PicSt2_Sfs2_8_Bkf00.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 31 + 49 - 4.9 * ch_Teki1_1_BkfCnt1_1(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 41 - 19 * ch_Teki1_1_BkfCnt1_1(Teki_No), CInt(9.8 * ch_Teki1_1_BkfCnt1_1(Teki_No)), 19 * ch_Teki1_1_BkfCnt1_1(Teki_No))
                        ' The right 160 x 324 piece at Px + 15 + 1.5 * Rt1_2 is centred 80 pixels
                        ' right of Px + 15, as the left one is 80 left.
                        g7_10.DrawImage(PicSt2_Sfs2_8.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No)), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121, 160, 324)

                        '画像をキャンバスに描画 「砲身横から生えるもの」
                        '回転移動

                        'グラフィックオブジェクトの作成

                        '回転・移動情報生成用
                        Dim gm7_11 As Drawing2D.Matrix = New Drawing2D.Matrix

                        '回転・移動情報設定  1.5度ずつ振る
                        gm7_11.RotateAt((-1.5 * ch_Teki1_1_Rt1_10(Teki_No)), New Point(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 80, ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 25)) 'ポイント角度

                        'キャンバスからグラフィックオブジェクト生成
                        Dim g7_11 As Graphics = Graphics.FromImage(CanvasWork)
                        ' Same pivot as the right big piece, turned by -1.5 * Rt1_10.
                        g7_11.Transform = gm7_11 '回転・移動情報をセット

                        ' Centred on the right pivot x.
                        g7_11.DrawImage(PicSt2_Sfs2_12.Image, CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55), ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137, 50, 60)

                        '画像をキャンバスに描画 「一部一部解読必要、下にとび出すため誤動作する可能性有り」
                        If ch_Teki1_1_Py(Teki_No) >= 80 And ch_Teki1_1_Py(Teki_No) <= B720 - 100 Then
                            ' Lower piece centred on the right pivot x, with the random lift.
                            g7_11.DrawImage(PicSt2_Sfs2_13.Image, _
                                            CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55 + 10), _
                                            ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 27 - Rnd.Next(12), _
                                            30, 54)
                        Else
                            ' Steady form.
                            g7_11.DrawImage(PicSt2_Sfs2_13.Image, _
                                            CInt(ch_Teki1_1_Px(Teki_No) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Teki_No) + 55 + 10), _
                                            ch_Teki1_1_Py(Teki_No) - 15 - 32 - 34 - 27 - 121 + 137 + 27, _
                                            30, 54)
                        End If

                        ' This layout makes twenty Graphics and thirteen matrices, and every one
                        ' is freed in these four lines, starting with the turned side pairs.
                        g7_4.Dispose() : gm7_4.Dispose() : g7_5.Dispose() : gm7_5.Dispose() : g7_6.Dispose() : gm7_6.Dispose() : g7_7.Dispose() : gm7_7.Dispose()
                        ' The seven upright Graphics for the body, barrels and side pieces.
                        gg_1.Dispose() : gg_2.Dispose() : gg_3.Dispose() : gg_4.Dispose() : gg_5.Dispose() : gg_6.Dispose() : gg_7.Dispose()
                        g7_1.Dispose() : gm7_1.Dispose() : g7_2.Dispose() : gm7_2.Dispose() : g7_3.Dispose() : gm7_3.Dispose() : g7_12.Dispose() : gm7_12.Dispose() : g7_13.Dispose() : gm7_13.Dispose()
                        g7_8.Dispose() : gm7_8.Dispose() : g7_9.Dispose() : gm7_9.Dispose() : g7_10.Dispose() : gm7_10.Dispose() : g7_11.Dispose() : gm7_11.Dispose()
                    End If

                    'マッピング情報「口56」
                    If Teki_No = 56 Then
                        ' Slot 56 runs the same helper pair as slots 41 to 48, then hands drawing
                        ' to a separate routine.
                        Teki1_1_Kaihei2_8(Teki_No)
                        Teki1_1_Kaihei9_10(Teki_No)

                        ' All drawing for slot 56 is done by DisplayTeki_0_56_St2_Fbs_No2, which
                        ' receives the canvas and the slot number; it runs only while slot 56 is
                        ' active with a BonBon count of 0.
                        DisplayTeki_0_56_St2_Fbs_No2(CanvasWork, Teki_No)
                    End If

                End If

                'ボンボン中（カウント１以上）
                If ch_Teki1_1_BonBon(Teki_No) > 0 Then

                    ' Runs instead of drawing once the slot's BonBon count is above 0, and a count
                    ' below 0 gets neither. This test reads BonBon again after the drawing block,
                    ' so if a call above sets it during this pass, the slot is both drawn and
                    ' passed here in the same frame.
                    Ptn_ch_Teki1_1_BonBon_Cnt(Teki_No)

                End If

            End If

        Next Teki_No

    End Sub

End Class
