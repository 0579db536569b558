' Draws every active enemy sprite for the current stage onto a work bitmap, each rotated about its
' own position. The one method branches on m_Back_No (1, 2 or 3). For each stage it walks fixed
' ranges of the first index of four shared two-dimensional arrays: the active flag, x, y, and
' direction in radians. The second index covers slots 0 to 35. For each active entry it builds a
' rotation matrix, opens a Graphics on the canvas, draws a fixed-size image centred on the point,
' and then disposes both. The method only reads these arrays and changes nothing but the pixels of
' CanvasWork.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "変数定義"
#End Region
#Region "ステージ1 レベル1Val ==========================================================="
#Region "炎上気球"
#End Region
#Region "小型飛行船a"
#End Region
#Region "小型飛行船b"
#End Region
#Region "小型飛行船c"
#End Region
#Region "編隊雷撃機1"
#End Region
#End Region
#Region "ステージ2 レベル1Val ==========================================================="
#Region "大型輸送b"
#End Region
#Region "小型飛行船a"
#End Region
#Region "ヘリコプター無差別"
#End Region
#Region "輸送機1"
#End Region
#Region "小型飛行船b"
#End Region
#Region "編隊雷撃機1"
#End Region
#End Region
#Region "ステージ3 レベル1Val ==========================================================="
#Region "輸送機0"
#End Region
#Region "大型輸送1"
#End Region
#Region "小型飛行船a"
#End Region
#Region "小型飛行船b"
#End Region
#Region "編隊雷撃機0"
#End Region
#End Region
#Region "描画処理"
    ''' <summary>
    ''' Draws onto CanvasWork in place and returns nothing. If m_Back_No is anything other than 1, 2
    ''' or 3, no branch runs and the canvas is left untouched. Groups are drawn in loop order, so a
    ''' later group, or a higher f within a group, paints over an earlier one where sprites overlap.
    ''' </summary>
    Private Sub DrawTeki1_1_V36_Val0_0_0(ByVal CanvasWork As Bitmap)
        'ステージ1 
        '炎上気球

        If m_Back_No = 1 Then
            ' Stage 1 first group: f from 8 to 15, each with 36 slots (count 0 to 35). An entry is
            ' drawn only when its active flag is exactly 1; 0 or any other value skips it.
            For f As Integer = 8 To 15
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        ' Converts the stored direction from radians to degrees and subtracts 90,
                        ' so dr = π/2 gives 90 − 90 = 0 (drawn unrotated) and dr = 0 gives −90.
                        ' CInt rounds to a whole degree. The pivot is the entry's own (x, y),
                        ' which is also the centre of the destination rectangle, so the sprite
                        ' turns in place.
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        ' A fresh Graphics is made for each entry, so the rotation set on it
                        ' applies to this one sprite only and never carries over to the next.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        If f >= 8 And f <= 15 Then
                            ' The destination rectangle is centred on (x, y) by subtracting half
                            ' its size (12×34 → −6, −17). The source is the top-left 12×34 pixels
                            ' of the image, so a larger image is cropped rather than scaled.
                            g.DrawImage(PicSt1_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 6, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 17), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                        End If
                        ' Both objects wrap GDI+ resources and are released at the end of every
                        ' entry, since a new pair is created each time.
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '小型飛行船a

            For f As Integer = 28 To 43
                ' Indices 28 to 43 share one loop, but only 28–30, 31–37 and 41–43 have a branch
                ' below. An active entry at 38, 39 or 40 still gets a matrix and Graphics but
                ' draws nothing.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        ' The three ranges do not overlap, so each entry draws at most one image.
                        ' This sprite is 12×36, centred with offsets −6 and −18.
                        If f >= 28 And f <= 30 Then
                            g.DrawImage(PicSt1_Sfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 6, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        If f >= 31 And f <= 37 Then
                            ' This range uses a slightly larger sprite, 14×44, centred with
                            ' offsets −7 and −22.
                            g.DrawImage(PicSt1_Sfs1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 7, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        End If
                        If f >= 41 And f <= 43 Then
                            g.DrawImage(PicSt1_Sfs3_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 6, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '編隊雷撃機1
            For f As Integer = 56 To 56
                ' Index 56 is the only entry in this group. The same index is used in all three
                ' stages, each drawing its own image.
                For count As Integer = 0 To 35
                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        ' No range test is needed here because the outer loop visits only f = 56.
                        g.DrawImage(PicSt1_Fbs1_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 6, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If
                Next
            Next
        End If

        'ステージ2 
        If m_Back_No = 2 Then
            '大型輸送機b
            For f As Integer = 8 To 10
                ' Stage 2 first group covers f 8 to 10. The inner test repeats the loop bounds, so
                ' every active entry here is drawn.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        If f >= 8 And f <= 10 Then
                            ' 18×46 sprite, centred by subtracting 9 and 23.
                            g.DrawImage(PicSt2_HouDai0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 9, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '小型飛行船a

            For f As Integer = 15 To 30
                ' This single loop over 15–30 picks among three sprites by index: 15 alone uses
                ' the airship image, 16–27 the helicopter, and 28–30 the transport.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        If f = 15 Then
                            g.DrawImage(PicSt2_Sfs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 9, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        'ヘリコプター無差別
                        If f >= 16 And f <= 27 Then
                            ' The helicopter sprite is wider, 24×46, so the x offset is 12 rather
                            ' than 9.
                            g.DrawImage(PicSt2_Huch_0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 12, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 23), New Size(24, 46)), New Rectangle(New Point(0, 0), New Size(24, 46)), GraphicsUnit.Pixel)
                        End If
                        '輸送機1
                        If f >= 28 And f <= 30 Then
                            ' The transport at 28–30 is 16×40, centred with offsets −8 and −20.
                            g.DrawImage(PicSt2_Hou1_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 8, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '小型飛行船b
            For f As Integer = 37 To 40
                ' Indices 37 to 40 all use one 18×46 sprite.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        If f >= 37 And f <= 40 Then
                            g.DrawImage(PicSt2_Sfs1_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 9, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '編隊雷撃機1
            For f As Integer = 56 To 56
                ' Stage 2 reuses index 56 with a 14×38 sprite, offsets −7 and −19.
                For count As Integer = 0 To 35
                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt2_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 7, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 19), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If
                Next
            Next
        End If

        'ステージ3 
        If m_Back_No = 3 Then
            '輸送機0
            For f As Integer = 10 To 19
                ' Stage 3 first group covers f 10 to 19. There is no inner range test, so every
                ' active entry in the range draws the same image.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        ' 24×28 sprite, centred by subtracting half of each side (12, 14).
                        g.DrawImage(PicSt3_Hou0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 12, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 14), New Size(24, 28)), New Rectangle(New Point(0, 0), New Size(24, 28)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()

                    End If
                Next
            Next
            '大型輸送1
            For f As Integer = 25 To 35
                ' Indices 25 to 35 all draw one 24×34 sprite, centred with offsets −12 and −17.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        g.DrawImage(PicSt3_HouDai0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 12, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 17), New Size(24, 34)), New Rectangle(New Point(0, 0), New Size(24, 34)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '小型飛行船a
            For f As Integer = 41 To 45
                ' Indices 41 to 45 are split between two sprites: 41–43 use the first and 44–45
                ' the second.
                For count As Integer = 0 To 35

                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        If f >= 41 And f <= 43 Then
                            ' The widest sprite in this method, 28×44, centred with offsets −14
                            ' and −22.
                            g.DrawImage(PicSt3_Sfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 14, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 22), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)

                        End If

                        '小型飛行船b
                        If f = 44 Or f = 45 Then
                            ' A 20×42 sprite for indices 44 and 45, offsets −10 and −21. Because
                            ' the two Ifs test disjoint indices, at most one of them draws.
                            g.DrawImage(PicSt3_Sfs1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 10, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
            '編隊雷撃機0
            For f As Integer = 56 To 56
                ' Stage 3's index 56 entries are drawn last, so they paint over every other stage
                ' 3 sprite.
                For count As Integer = 0 To 35
                    If ch_Teki1_1_V36_Val0_0_0_active(f, count) = 1 Then
                        Dim matrix As New Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(f, count) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count), ch_Teki1_1_V36_Val0_0_0_y(f, count)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        ' 18×48 sprite, centred with offsets −9 and −24.
                        g.DrawImage(PicSt3_Fbs0_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(f, count) - 9, ch_Teki1_1_V36_Val0_0_0_y(f, count) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
        End If
    End Sub
#End Region
End Class
