Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ワーク用イメージ


    ''' <summary>
    ''' Draws every active turret of the C tables for the stage in m_Back_No. A stage other than 1,
    ''' 2 or 3 draws nothing. Within a stage, slots are visited by group, then by index, and later
    ''' ones paint over earlier ones.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_C_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' The three stage blocks are separate If tests rather than ElseIf. m_Back_No is not
        ' changed inside this method, so only one block runs per call.
        If m_Back_No = 1 Then
            ' Stage 1 scans groups 0 to 43, with all 108 slots in each. Groups above 43 are never
            ' drawn for this stage.
            For i1 = 0 To 43
                For i2 = 0 To 107
                    ' Only the value 1 counts as active. Any other value skips the slot before a
                    ' matrix or Graphics is created.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i1, i2) = 1 Then
                        ' The angle given to RotateAt turns dr from radians into degrees and
                        ' subtracts 90, and CInt then rounds it to a whole degree. For example, dr
                        ' = PI/2 gives 0, which leaves the sprite unturned. dr = PI gives 90, a
                        ' clockwise quarter turn on the y-down bitmap. The pivot is (x, y),
                        ' rounded the same way.
                        Dim mat As New System.Drawing.Drawing2D.Matrix()

                        '回転
                        mat.RotateAt(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i1, i2) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2))))

                        ' Each turret gets a new Graphics, which starts with the identity
                        ' transform. So the rotation set for one turret does not carry over to the
                        ' next.
                        Dim CanvasG = Graphics.FromImage(CanvasWork)
                        ' The transform applies to the DrawImage call below. So the destination
                        ' rectangle is laid out in unrotated coordinates and then turned about (x,
                        ' y).
                        CanvasG.Transform = mat

                        ' The ranges in this stage do not overlap, so a slot draws at most one
                        ' sprite. For example, x = 100 and y = 200 put the 14 by 34 box at (93,
                        ' 183), centred on (100, 200).
                        If i1 >= 0 And i1 <= 10 Then
                            ' The destination is offset by half the sprite size, 7 of 14 and 17 of
                            ' 34, so the sprite is centred on (x, y), the point the rotation turns
                            ' about. A new sprite needs the same half-size offset to turn in
                            ' place.
                            CanvasG.DrawImage(Me.PicSt1_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 7), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 17)), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 11 And i1 <= 27 Then
                            ' The source and destination rectangles are the same size. So the
                            ' sprite is copied at 1:1 scale from the image's top-left corner, and
                            ' only the rotation changes it.
                            CanvasG.DrawImage(Me.PicSt1_Hou0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 17)), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 28 And i1 <= 30 Then
                            ' Half of 18 by 38 gives the offsets 9 and 19.
                            CanvasG.DrawImage(Me.PicSt1_Sfs0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 9), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 31 And i1 <= 37 Then
                            ' Half of 16 by 32 gives the offsets 8 and 16.
                            CanvasG.DrawImage(Me.PicSt1_Sfs1_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 16)), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 41 And i1 <= 43 Then
                            ' Half of 16 by 40 gives the offsets 8 and 20.
                            CanvasG.DrawImage(Me.PicSt1_Sfs3_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        ' The Graphics is disposed before the matrix that was assigned to it. Both
                        ' are released for every slot, so a frame with many active slots does not
                        ' keep GDI+ objects open.
                        CanvasG.Dispose()
                        mat.Dispose()

                    End If
                Next i2
            Next i1
        End If
        ' Stage 2 scans groups 0 to 40, fewer than stage 1, with the same steps for each slot.
        If m_Back_No = 2 Then
            For i1 = 0 To 40
                For i2 = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i1, i2) = 1 Then
                        Dim mat As New System.Drawing.Drawing2D.Matrix()

                        '回転
                        mat.RotateAt(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i1, i2) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2))))

                        Dim CanvasG = Graphics.FromImage(CanvasWork)
                        CanvasG.Transform = mat

                        ' The stage 2 ranges are also disjoint. One sprite image here serves three
                        ' of them.
                        If i1 >= 0 And i1 <= 7 Then
                            CanvasG.DrawImage(Me.PicSt2_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 10), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 8 And i1 <= 10 Then
                            ' Half of 14 by 42 gives the offsets 7 and 21.
                            CanvasG.DrawImage(Me.PicSt2_HouDai0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 7), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 11 And i1 <= 14 Then
                            ' Half of 12 by 38 gives the offsets 6 and 19.
                            CanvasG.DrawImage(Me.PicSt2_HouDai1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 6), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 19)), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 16 And i1 <= 27 Then
                            ' Stage 3 draws this image again for slots 0 to 9, with the same size
                            ' and offsets.
                            CanvasG.DrawImage(Me.PicSt2_Huch_0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 28 And i1 <= 30 Then
                            ' This range uses the same 16 by 42 box and offsets as the one above,
                            ' but a different image.
                            CanvasG.DrawImage(Me.PicSt2_Hou1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        ' These two ranges reuse the sprite, size and offset of slots 0 to 7.
                        If i1 >= 31 And i1 <= 36 Then
                            CanvasG.DrawImage(Me.PicSt2_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 10), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 37 And i1 <= 40 Then
                            CanvasG.DrawImage(Me.PicSt2_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 10), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        CanvasG.Dispose()
                        mat.Dispose()

                    End If
                Next i2
            Next i1
        End If
        ' Stage 3 draws in three passes: groups 0 to 35, then 41 to 45, then 56. This block draws
        ' no sprite for groups 36 to 40 or 46 to 55.
        If m_Back_No = 3 Then
            For i1 = 0 To 35
                For i2 = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i1, i2) = 1 Then
                        Dim mat As New System.Drawing.Drawing2D.Matrix()

                        '回転
                        mat.RotateAt(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i1, i2) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2))))

                        Dim CanvasG = Graphics.FromImage(CanvasWork)
                        CanvasG.Transform = mat

                        ' The first two ranges of stage 3 draw images that stage 2 also uses.
                        If i1 >= 0 And i1 <= 9 Then
                            CanvasG.DrawImage(Me.PicSt2_Huch_0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 8), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        End If
                        ' The upper bound is 19, and the next range starts at 20.
                        If i1 >= 10 And i1 <= 19 Then
                            ' Here the stage 2 image is read through an 18 by 36 source rectangle.
                            ' This copies only its top-left 18 by 36, where stage 2 takes 20 by
                            ' 42, and the offsets 9 and 18 are half of that box.
                            CanvasG.DrawImage(Me.PicSt2_Hou0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 9), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 18)), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 20 And i1 <= 24 Then
                            ' Half of 24 by 40 gives the offsets 12 and 20.
                            CanvasG.DrawImage(Me.PicSt3_Hou2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 12), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 20)), New Size(24, 40)), New Rectangle(New Point(0, 0), New Size(24, 40)), GraphicsUnit.Pixel)
                        End If
                        If i1 >= 25 And i1 <= 35 Then
                            ' Half of 26 by 42 gives the offsets 13 and 21.
                            CanvasG.DrawImage(Me.PicSt3_HouDai0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 13), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 21)), New Size(26, 42)), New Rectangle(New Point(0, 0), New Size(26, 42)), GraphicsUnit.Pixel)
                        End If
                        CanvasG.Dispose()
                        mat.Dispose()

                    End If
                Next i2
            Next i1

            ' These groups are drawn after the first loop, so their sprites paint over those of
            ' slots 0 to 35 where they overlap. Slot 56 below paints last of all.
            For i1 = 41 To 45
                ' Each group in this pass runs the same rotate, draw and dispose steps for each
                ' slot as the first loop.
                For i2 = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i1, i2) = 1 Then
                        Dim mat As New System.Drawing.Drawing2D.Matrix()

                        '回転
                        mat.RotateAt(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i1, i2) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2))))

                        Dim CanvasG = Graphics.FromImage(CanvasWork)
                        CanvasG.Transform = mat

                        If i1 >= 41 And i1 <= 43 Then
                            ' Half of 28 by 50 gives the offsets 14 and 25. This is the largest
                            ' sprite this method draws.
                            CanvasG.DrawImage(Me.PicSt3_Sfs0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 14), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 25)), New Size(28, 50)), New Rectangle(New Point(0, 0), New Size(28, 50)), GraphicsUnit.Pixel)
                        End If
                        ' The Or picks out the two single groups 44 and 45, which share one image.
                        If i1 = 44 Or i1 = 45 Then
                            ' Half of 20 by 38 gives the offsets 10 and 19.
                            CanvasG.DrawImage(Me.PicSt3_Sfs1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 10), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 19)), New Size(20, 38)), New Rectangle(New Point(0, 0), New Size(20, 38)), GraphicsUnit.Pixel)
                        End If
                        CanvasG.Dispose()
                        mat.Dispose()

                    End If
                Next i2
            Next i1

            ' Slot 56 is the highest first index read here, so the C tables need a first dimension
            ' of at least 57 and a second of at least 108.
            For i1 = 56 To 56
                ' The loop covers only group 56, so the draw below needs no range test.
                For i2 = 0 To 107
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i1, i2) = 1 Then
                        Dim mat As New System.Drawing.Drawing2D.Matrix()

                        '回転
                        mat.RotateAt(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i1, i2) * 180 / Math.PI - 90), New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2)), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2))))

                        Dim CanvasG = Graphics.FromImage(CanvasWork)
                        CanvasG.Transform = mat

                        ' Half of 20 by 44 gives the offsets 10 and 22.
                        CanvasG.DrawImage(Me.PicSt3_Fbs0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i1, i2) - 10), CInt(ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i1, i2) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        CanvasG.Dispose()
                        mat.Dispose()
                    End If
                Next i2
            Next i1
        End If


    End Sub


    ''' <summary>
    ''' Puts every slot of the L tables, 65 groups of 108, back to an inactive state with zero
    ''' motion and counters. The tables need a first dimension of at least 65 and a second of at
    ''' least 108.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_L_Val0_0_0()
        ' The group loop runs to 64, the same bound Move uses when it walks the L tables. Put and
        ' Set use group numbers only up to 56.
        For i1 = 0 To 64
            ' All 108 slots of a group are reset, which covers the six rings of 18 that Set fires.
            For i2 = 0 To 107
                ' Every slot starts at the same spot, 2550 beyond B640 on x.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_x(i1, i2) = B640 + 2550
                ' With B720 = 720 this is 355.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_y(i1, i2) = (B720 - 10) / 2
                ' On each step Move adds dx times cos(dr) and dy times sin(dr) to the position.
                ' Zero speed keeps a reset slot still, and Put later sets both speeds to 12.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(i1, i2) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(i1, i2) = 0
                ' Put works out dr again from the ship's position when it spawns the slot, so this
                ' zero only lasts until then.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(i1, i2) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(i1, i2) = 0
                ' Put also writes 0 to drt, acnt and bonbon_cnt on spawn, so the reset and spawn
                ' values agree.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(i1, i2) = 0
                ' Put sets stf to 1 when it spawns a slot, and this reset puts it back to 0.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(i1, i2) = 0
                ' This per-slot bonbon is separate from the ship's BonBon flag, which Move sets on
                ' a hit.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(i1, i2) = 0
                ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(i1, i2) = 0
                ' Active is cleared last. With 0 here, Put accepts the slot and Move skips it, so
                ' each ring that Set fires can start again from a clean slot.
                ch_Teki1_1_V18_108_En_L_Val0_0_0_active(i1, i2) = 0
            Next i2
            ' The per-group count is cleared once for each group, after all of its slots.
            ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(i1) = 0
        Next i1
    End Sub

End Class
