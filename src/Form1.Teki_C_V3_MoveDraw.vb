' Moves, hit-tests and draws a grid of enemy objects held in parallel two-dimensional arrays,
' indexed by group (first index) and slot (second index), and resets a second, similarly named set
' of arrays. The move routine advances each active slot along its heading. It parks and
' deactivates any slot that leaves an enlarged play area, and it raises the player's hit flag when
' a slot's position falls inside a box offset from the player. The draw routine reads the same
' position, heading and active arrays, picks a sprite by group index and by m_Back_No, and draws
' it rotated about the object's position onto the given bitmap. The init routine only writes the
' L-named arrays, which the move and draw routines here never read.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "フィールド"

    '1. 自機1（1）

    '2. 敵機1-1-V1-Val0-0-0

    '2.1. 敵機1-1-V1-Val0-0-0
    '2.2. Common
    '2.3. V3

    '2.4. L_V3

#End Region

#Region "メソッド"

    ''' <summary>
    ''' Walks groups 0–64 and slots 0–59, so every group moves and collides, even groups that the
    ''' draw routine never draws. dx and dy scale the cosine and sine of the heading dr (radians)
    ''' separately, so they act as per-axis speeds. For example, dx=dy=4 and dr=π/2 give x += 0 (to
    ''' rounding) and y += 4.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V3_Val0_0_0()

        Dim i1 As Integer


        For i1 = 0 To 64 '例；『65』　戦闘機の数(0～64)
            Dim i2 As Integer
            For i2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                'ザコ―キャラの移動()
                If ch_Teki1_1_C_V3_Val0_0_0_active(i1, i2) = 1 Then
                    ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) += ch_Teki1_1_C_V3_Val0_0_0_dx(i1, i2) * Math.Cos(ch_Teki1_1_C_V3_Val0_0_0_dr(i1, i2))
                    ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) += ch_Teki1_1_C_V3_Val0_0_0_dy(i1, i2) * Math.Sin(ch_Teki1_1_C_V3_Val0_0_0_dr(i1, i2))

                    ' Because the tests are joined with Or, one axis out of range is enough to
                    ' retire the slot. x is allowed from -130 to B640+2*WG+130, and y from -60 to
                    ' B720+60.
                    If ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) <= 0.0R - 130 _
                    Or ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) >= B640 + (WG) * 2 + 130 _
                    Or ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) <= 0.0R - 60 _
                    Or ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) >= B720 + 60 Then '範囲外
                        ' Parks the slot far to the right (B640+2550), vertically centred, with
                        ' its speeds zeroed and active cleared, so later passes skip it. dr is
                        ' left unchanged.
                        ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) = B640 + 2550
                        ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) = (B720 - 10) / 2
                        ch_Teki1_1_C_V3_Val0_0_0_dx(i1, i2) = 0
                        ch_Teki1_1_C_V3_Val0_0_0_dy(i1, i2) = 0
                        ch_Teki1_1_C_V3_Val0_0_0_active(i1, i2) = 0
                    End If

                    ' Runs after the range check in the same pass. A slot retired just above still
                    ' reaches this test, using its parked position.
                    If ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) > 0.0R Then
                        ' The test runs only while the ship is active and has not
                        ' been hit yet.
                        If (ch_Jiki1_1_Active = 1) And (ch_Jiki1_1_BonBon = 0) Then

                            ' Compares only the object's position point, not its sprite size,
                            ' against a 30×40 box offset from the player's origin. For example,
                            ' Px=100 and Py=200 give a hit zone of x 120–150 and y 230–270.
                            If ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) <= (ch_Jiki1_1_Px + 50) Then

                                If ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) <= (ch_Jiki1_1_Py + 70) Then
                                    ' The loops keep running after a hit. Once the flag is 1, the
                                    ' BonBon=0 guard makes every later slot in this pass skip the
                                    ' test.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If

            Next i2
        Next i1

    End Sub

    ''' <summary>
    ''' Draws only when m_Back_No is 1, 2 or 3, and any other value draws nothing. Each value covers
    ''' its own group ranges, so an active group outside them (for example 28–30 when m_Back_No is 1
    ''' or 2) keeps moving and colliding but is never drawn.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V3_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim g As System.Drawing.Graphics
        Dim mtx As System.Drawing.Drawing2D.Matrix

        If m_Back_No = 1 Then


            Dim i1 As Integer
            For i1 = 0 To 27
                '敵機キャラクターの描画：
                Dim i2 As Integer
                For i2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                    If ch_Teki1_1_C_V3_Val0_0_0_active(i1, i2) = 1 Then

                        mtx = New System.Drawing.Drawing2D.Matrix()
                        ' Converts dr to degrees, subtracts 90, and CInt rounds the result to a
                        ' whole angle. For example, dr=π gives 180-90=90 degrees. The pivot is the
                        ' object's position, so the sprite turns in place about its centre.
                        mtx.RotateAt(CInt((ch_Teki1_1_C_V3_Val0_0_0_dr(i1, i2) * 180.0 / Math.PI) - 90), New System.Drawing.Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2)))

                        ' A fresh Graphics is made for each object because each one needs its own
                        ' transform. It is disposed together with the matrix right after the draw.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        ' The destination rectangle is centred on (x, y): its top-left corner is
                        ' the position minus half the size. For example, x=200 and y=100 give a
                        ' corner at (185, 80). The source rectangle is the image's top-left 30×40
                        ' pixels.
                        g.DrawImage(PicSt1_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (30 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (40 / 2)), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next i2
            Next i1

            Dim i1_2 As Integer
            ' When m_Back_No is 1, groups 31–37 use a second, narrower 18×42 sprite, centred the
            ' same way.
            For i1_2 = 31 To 37
                '敵機キャラクターの描画：
                Dim i2_2 As Integer
                For i2_2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                    If ch_Teki1_1_C_V3_Val0_0_0_active(i1_2, i2_2) = 1 Then

                        mtx = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt((ch_Teki1_1_C_V3_Val0_0_0_dr(i1_2, i2_2) * 180.0 / Math.PI) - 90), New System.Drawing.Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1_2, i2_2), ch_Teki1_1_C_V3_Val0_0_0_y(i1_2, i2_2)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        g.DrawImage(PicSt1_Sfs1_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1_2, i2_2) - (18 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1_2, i2_2) - (42 / 2)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next i2_2
            Next i1_2

        End If

        If m_Back_No = 2 Then
            Dim i1 As Integer
            For i1 = 0 To 27
                '敵機キャラクターの描画：
                Dim i2 As Integer
                For i2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                    If ch_Teki1_1_C_V3_Val0_0_0_active(i1, i2) = 1 Then

                        mtx = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt((ch_Teki1_1_C_V3_Val0_0_0_dr(i1, i2) * 180.0 / Math.PI) - 90), New System.Drawing.Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        ' The group ranges 0–7, 8–14, 15 and 16–27 do not overlap, so each active
                        ' object gets exactly one sprite, each with its own size and centring.
                        If i1 >= 0 And i1 <= 7 Then
                            g.DrawImage(PicSt2_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (28 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (38 / 2)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 8 And i1 <= 14 Then
                            g.DrawImage(PicSt2_HouDai0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (32 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (44 / 2)), New Size(32, 44)), New Rectangle(New Point(0, 0), New Size(32, 44)), GraphicsUnit.Pixel)
                        End If

                        If i1 = 15 Then
                            g.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (40 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (46 / 2)), New Size(40, 46)), New Rectangle(New Point(0, 0), New Size(40, 46)), GraphicsUnit.Pixel)
                        End If

                        If i1 >= 16 And i1 <= 27 Then
                            g.DrawImage(PicSt2_Huch_0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (38 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (48 / 2)), New Size(38, 48)), New Rectangle(New Point(0, 0), New Size(38, 48)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next i2
            Next i1

            Dim i1_2 As Integer
            ' When m_Back_No is 2, groups 31–36 reuse the 28×38 sprite of groups 0–7. When it is
            ' 1, this second range runs to 37.
            For i1_2 = 31 To 36
                '敵機キャラクターの描画：
                Dim i2_2 As Integer
                For i2_2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                    If ch_Teki1_1_C_V3_Val0_0_0_active(i1_2, i2_2) = 1 Then

                        mtx = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt((ch_Teki1_1_C_V3_Val0_0_0_dr(i1_2, i2_2) * 180.0 / Math.PI) - 90), New System.Drawing.Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1_2, i2_2), ch_Teki1_1_C_V3_Val0_0_0_y(i1_2, i2_2)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        g.DrawImage(PicSt2_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1_2, i2_2) - (28 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1_2, i2_2) - (38 / 2)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next i2_2
            Next i1_2

        End If

        If m_Back_No = 3 Then
            Dim i1 As Integer
            ' When m_Back_No is 3, one loop covers groups 0–35 in four non-overlapping ranges.
            ' Groups 31–35 fall into the 25–35 range, and no second loop follows.
            For i1 = 0 To 35
                '敵機キャラクターの描画：
                Dim i2 As Integer
                For i2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                    If ch_Teki1_1_C_V3_Val0_0_0_active(i1, i2) = 1 Then

                        mtx = New System.Drawing.Drawing2D.Matrix()
                        mtx.RotateAt(CInt((ch_Teki1_1_C_V3_Val0_0_0_dr(i1, i2) * 180.0 / Math.PI) - 90), New System.Drawing.Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2)))


                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        ' Each range sets its own sprite size. The 56×56 sprite for groups 10–19
                        ' is the largest and is centred with a 28-pixel offset on both axes.
                        If i1 >= 0 And i1 <= 9 Then
                            g.DrawImage(PicSt3_Huch_0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (32 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (36 / 2)), New Size(32, 36)), New Rectangle(New Point(0, 0), New Size(32, 36)), GraphicsUnit.Pixel)
                        End If

                        If i1 >= 10 And i1 <= 19 Then
                            g.DrawImage(PicSt3_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (56 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (56 / 2)), New Size(56, 56)), New Rectangle(New Point(0, 0), New Size(56, 56)), GraphicsUnit.Pixel)
                        End If

                        If i1 >= 20 And i1 <= 24 Then
                            g.DrawImage(PicSt3_Hou2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (46 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (40 / 2)), New Size(46, 40)), New Rectangle(New Point(0, 0), New Size(46, 40)), GraphicsUnit.Pixel)
                        End If

                        If i1 >= 25 And i1 <= 35 Then
                            g.DrawImage(PicSt3_HouDai0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i1, i2) - (30 / 2), ch_Teki1_1_C_V3_Val0_0_0_y(i1, i2) - (40 / 2)), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mtx.Dispose()

                    End If
                Next i2


            Next i1

        End If
    End Sub


    ''' <summary>
    ''' Resets the L-named set for all groups 0–64 and slots 0–59. Each slot gets the same parked
    ''' position that the move routine gives to retired objects, and every speed, heading, counter
    ''' and flag is set to 0.
    ''' </summary>
    Private Sub InitTeki1_1_C_L_V3_Val0_0_0()
        Dim i1 As Integer

        For i1 = 0 To 64 '例；『65』　戦闘機の数(0～64)
            Dim i2 As Integer
            For i2 = 0 To 59 '例；『60』　移動変数の数　『10』(0～9)
                '4.1. 初期化
                ch_Teki1_1_C_L_V3_Val0_0_0_x(i1, i2) = B640 + 2550
                ' With B720=720 this gives 355.
                ch_Teki1_1_C_L_V3_Val0_0_0_y(i1, i2) = (B720 - 10) / 2
                ch_Teki1_1_C_L_V3_Val0_0_0_dx(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_dy(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_dr(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_drt(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_acnt(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_stf(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_bonbon(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_bonbon_cnt(i1, i2) = 0
                ch_Teki1_1_C_L_V3_Val0_0_0_active(i1, i2) = 0

            Next i2


            ' The per-group counter is cleared once per group, after all 60 of its slots.
            ch_Teki1_1_C_L_V3_Val0_0_0_cnt(i1) = 0

        Next i1
    End Sub


#End Region

#Region "プロパティ"
    '1．画像;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;;；画像

#End Region

End Class
