' Moves, deactivates, hit-tests and draws a 65-by-40 grid of enemy slots held in parallel arrays
' indexed (i, j), and resets a second grid of the same shape. Each frame the move routine may
' re-steer some rows on background 2, then advances position by the stored direction and speeds.
' It parks slots that leave the field and flags the player as hit on overlap. The draw routine
' reads the same arrays but only renders row 56. The init routine clears a separately named set of
' arrays to the same parked values.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub MoveTeki1_1_BW_Setuno_V2_Val3_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(i, j) = 1 Then
                    If m_Back_No = 2 Then
                        ' On background 2, rows 41 to 48 and row 56 are handed to Move_Ptn_No1
                        ' each frame. Columns 0 to 19 get 240 with negative values, and columns 20
                        ' to 39 get 300 with the same values positive.
                        If (i >= 41 And i <= 48) Or i = 56 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val3_0_0(i, j, 240, -7.5, -0.9)
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val3_0_0(i, j, 300, 7.5, 0.9)
                            End If
                        End If
                    End If

                    ' Speed is split per axis: dx is scaled by the cosine of dr and dy by its
                    ' sine. For example, dx = dy = 4 with dr = 0 adds 4 to x and nothing to y.
                    ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) += ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(i, j))
                    ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) += ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(i, j))

                    ' The field is padded by 330 horizontally and 60 vertically, so a slot is
                    ' retired only once well past the edges.
                    If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) <= -330 Or _
                       ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) >= B640 + WG * 2 + 330 Or _
                       ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) <= -60 Or _
                       ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) >= B720 + 60 Then
                        ' These parking values match the ones InitTeki1_1_BW_V2_Val0_0_0 writes
                        ' into its own arrays.
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dy(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(i, j) = 0
                    End If

                    ' Only slots with a positive x are tested against the player.
                    If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) > 0 Then
                        ' This test runs only while the ship is active and has not
                        ' been hit yet.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is offset from the player origin. With Px = 100 and Py =
                            ' 200, a hit needs x from 120 to 150 and y from 230 to 270.
                            If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    Private Sub DrawTeki1_1_BW_Setuno_V2_Val3_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        Dim g As System.Drawing.Graphics
        Dim MyMatrix As System.Drawing.Drawing2D.Matrix

        If m_Back_No = 2 Then
            ' Only row 56 is drawn, even though rows 41 to 48 are also moved above.
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(i, j) = 1 Then
                        MyMatrix = New System.Drawing.Drawing2D.Matrix
                        ' The angle is dr converted to degrees minus 90, rounded by CInt. dr = π/2
                        ' gives 0 and dr = 0 gives -90. The rotation pivots on the slot's own x,
                        ' y.
                        MyMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j), ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j)))

                        ' A new Graphics is made for each sprite and disposed once its image is
                        ' drawn.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = MyMatrix
                        MyMatrix.Dispose()

                        ' The 18-by-42 top-left region of the image is drawn centred on x, y.
                        g.DrawImage(PicSt2_Fbs0_6_Val02.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) - 9, ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) - 21), New System.Drawing.Size(18, 42)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(18, 42)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                    End If
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Every slot is put back to the parked, inactive state with all motion and counters at zero.
    ''' </summary>
    Private Sub InitTeki1_1_BW_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 39
                ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_BW_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 0
            Next j
            ' The per-row counter is cleared once after all 40 columns of that row.
            ch_Teki1_1_BW_V2_Val0_0_0_cnt(i) = 0
        Next i
    End Sub
End Class
