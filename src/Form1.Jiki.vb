' Moves, clamps, animates and draws the player ship, and resets its shot pool, all through Form1
' fields that persist from frame to frame. MoveJiki1_1 is a per-frame step keyed to m_GameTime. Up
' to frame 290 a scripted entry sets the position; after that the velocity in ch_Jiki1_1_Dx and Dy
' moves the ship. Either way the position is then clamped by m_Screen_No and m_Jiki_No, and the
' stretch, exhaust, blink and hit counters advance. Display_Jiki1_1 reads the same position and
' counters to paint two exhaust flames and the two 25-pixel halves of the ship onto a bitmap, so
' it shows the state left by the last MoveJiki1_1 call. InitJiki1_1Shot1_1 puts every slot of the
' shot arrays into one shared empty state.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inclusive upper index of the shot arrays, so the reset loop covers 300 slots, 0 through 299,
    ''' and every shot array must be declared at least that large.
    ''' </summary>
    Private Const ch_Jiki1_1_Shot1_1_MAX As Integer = 299

#Region "キャラクター_自機"
    ''' <summary>
    ''' The order of steps matters: the script writes the position, the velocity moves it, and the
    ''' clamps run last, so a clamp always sees the moved position. An m_Back_No below 0 skips
    ''' everything, counters included.
    ''' </summary>
    Private Sub MoveJiki1_1()
        If m_Back_No < 0 Then Exit Sub
        ' The entry script runs only while ch_Jiki1_1_Active is 1 or 2; the velocity step and the
        ' clamps further down do not check Active.
        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_Active = 2 Then
            ' Before frame 181 the position is rewritten every frame, so nothing else can move the
            ' ship during this wait.
            If m_GameTime >= -201 And m_GameTime <= 180 Then
                ' Integer / gives a Double, which is assigned to Integer under Option Strict Off.
                ' With B640 = 640 this is 295 + WG.
                ch_Jiki1_1_Px = ((B640 - 50) / 2) + WG
                ch_Jiki1_1_Py = B720 - 540
            End If
            ' The upward step grows each frame: 0 at frame 181, 5 at 182, up to 95 at 200, a total
            ' rise of 950 pixels over the 20 frames.
            If m_GameTime >= 181 And m_GameTime <= 200 Then
                ch_Jiki1_1_Px = ((B640 - 50) / 2) + WG
                ch_Jiki1_1_Py -= 5 * (m_GameTime - 181)
            End If
            If m_GameTime >= 201 And m_GameTime <= 220 Then
                ch_Jiki1_1_Px = ((B640 - 50) / 2) + WG
                ' The ship is held below the field until 220. The 70 frames of Dy = -6 from 221 to
                ' 290 then raise it 420 pixels, ending at B720 - 140.
                ch_Jiki1_1_Py = B720 + 280
            End If
            ' Dx is zeroed so the climb is straight up, whatever sideways speed was left over.
            If m_GameTime >= 221 And m_GameTime <= 290 Then
                ch_Jiki1_1_Dx = 0
                ' Both branches give the same Dy, so any m_Back_No from 1 to 8 climbs at 6 pixels
                ' per frame; for other values Dy keeps whatever it last held.
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    ch_Jiki1_1_Dy = -6
                End If
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                    ch_Jiki1_1_Dy = -6
                End If
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If
            ' Dy is cleared only after the frame-290 move has been applied, so the velocity step
            ' that starts at 291 begins from rest.
            If m_GameTime = 290 Then
                ch_Jiki1_1_Dy = 0
            End If
        End If

        ' For backgrounds 1 to 6, every frame from 4701 to 5000 forces Dy to -10, which overrides
        ' any other vertical speed. Over those 300 frames that is 3000 pixels upward, and because
        ' the 260 top clamp stops at 3900, Py is free to pass 260 and 0.
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Then
            If m_GameTime >= 4701 And m_GameTime <= 5000 Then
                ch_Jiki1_1_Dy = -10
            End If
        End If


        ' Starts at 291 so frames 221 to 290, already moved above, are not moved twice.
        If m_Back_No >= 1 Then
            If m_GameTime >= 291 Then
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If
        End If


        ' The four stretch values decay by one per frame and stop at 0, so a value N set elsewhere
        ' shrinks the stretch drawn by Display_Jiki1_1 back to normal over N frames; negative
        ' values are also raised to 0.
        ch_Jiki1_1_Sx1_1 -= 1
        If ch_Jiki1_1_Sx1_1 <= 0 Then
            ch_Jiki1_1_Sx1_1 = 0
        End If

        ch_Jiki1_1_Sy1_1 -= 1
        If ch_Jiki1_1_Sy1_1 <= 0 Then
            ch_Jiki1_1_Sy1_1 = 0
        End If

        ch_Jiki1_1_Sx1_2 -= 1
        If ch_Jiki1_1_Sx1_2 <= 0 Then
            ch_Jiki1_1_Sx1_2 = 0
        End If

        ch_Jiki1_1_Sy1_2 -= 1
        If ch_Jiki1_1_Sy1_2 <= 0 Then
            ch_Jiki1_1_Sy1_2 = 0
        End If


        ' The four m_Jiki_No branches are identical, so keep them in step. An m_Jiki_No outside 1
        ' to 4 gets no clamping. Screen 0 bounds x to WG through WG + B640 - 50, where 50 is the
        ' width of the two 25-pixel halves.
        If m_Screen_No = 0 Then

            If m_Jiki_No = 1 Then
                ' Nothing is clamped before 221, so the entry positions below the field, such as
                ' B720 + 280, stand.
                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= WG Then
                        ch_Jiki1_1_Px = WG
                    End If
                    If ch_Jiki1_1_Px >= WG + B640 - 50 Then
                        ch_Jiki1_1_Px = WG + B640 - 50
                    End If
                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If
                    ' Inside this branch this means 221 to 290. During the climb the ship may sit
                    ' as low as B720 + 320; after it, no lower than B720 - 60.
                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If
                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If
                End If
            End If
            If m_Jiki_No = 2 Then
                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= WG Then
                        ch_Jiki1_1_Px = WG
                    End If
                    If ch_Jiki1_1_Px >= WG + B640 - 50 Then
                        ch_Jiki1_1_Px = WG + B640 - 50
                    End If
                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If
                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If
                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If
                End If
            End If
            If m_Jiki_No = 3 Then
                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= WG Then
                        ch_Jiki1_1_Px = WG
                    End If
                    If ch_Jiki1_1_Px >= WG + B640 - 50 Then
                        ch_Jiki1_1_Px = WG + B640 - 50
                    End If
                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If
                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If
                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If
                End If
            End If
            If m_Jiki_No = 4 Then
                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= WG Then
                        ch_Jiki1_1_Px = WG
                    End If
                    If ch_Jiki1_1_Px >= WG + B640 - 50 Then
                        ch_Jiki1_1_Px = WG + B640 - 50
                    End If
                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If
                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If
                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If
                End If
            End If

        End If

        ' Screen 1 repeats the four screen 0 branches with x bounded to 0 through B1280 - 50
        ' instead of the WG offset; the y rules are the same. An m_Screen_No other than 0 or 1
        ' gets no clamping at all.
        If m_Screen_No = 1 Then

            If m_Jiki_No = 1 Then

                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= 0 Then
                        ch_Jiki1_1_Px = 0
                    End If
                    If ch_Jiki1_1_Px >= B1280 - 50 Then
                        ch_Jiki1_1_Px = B1280 - 50
                    End If

                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If

                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If

                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If

                End If

            End If


            If m_Jiki_No = 2 Then

                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= 0 Then
                        ch_Jiki1_1_Px = 0
                    End If
                    If ch_Jiki1_1_Px >= B1280 - 50 Then
                        ch_Jiki1_1_Px = B1280 - 50
                    End If

                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If

                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If

                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If

                End If

            End If


            If m_Jiki_No = 3 Then

                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= 0 Then
                        ch_Jiki1_1_Px = 0
                    End If
                    If ch_Jiki1_1_Px >= B1280 - 50 Then
                        ch_Jiki1_1_Px = B1280 - 50
                    End If

                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If

                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If

                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If

                End If

            End If


            If m_Jiki_No = 4 Then

                If m_GameTime < 221 Then
                Else
                    If ch_Jiki1_1_Px <= 0 Then
                        ch_Jiki1_1_Px = 0
                    End If
                    If ch_Jiki1_1_Px >= B1280 - 50 Then
                        ch_Jiki1_1_Px = B1280 - 50
                    End If

                    If m_GameTime >= 221 And m_GameTime <= 3900 Then
                        If ch_Jiki1_1_Py <= 260 Then
                            ch_Jiki1_1_Py = 260
                        End If
                    End If

                    If m_GameTime >= 0 And m_GameTime <= 290 Then
                        If ch_Jiki1_1_Py >= B720 + 320 Then
                            ch_Jiki1_1_Py = B720 + 320
                        End If
                    End If

                    If m_GameTime >= 291 Then
                        If ch_Jiki1_1_Py >= B720 - 60 Then
                            ch_Jiki1_1_Py = B720 - 60
                        End If
                    End If

                End If

            End If

        End If


        ' In VB, And binds tighter than Or, so this reads as (background 0 and frames 151 to 200)
        ' or (background 1 or higher and frame 71 onward).
        If m_Back_No = 0 And (m_GameTime >= 151 And m_GameTime <= 200) Or (m_Back_No >= 1 And m_GameTime >= 71) Then
            ' BkfCt runs a 20-frame cycle. On counts 1 to 10 BkfCnt rises by one, and on 11 to 20
            ' it falls by one, so from 0 it swings up to 10 and back. With the factor of 7 in
            ' Display_Jiki1_1, that lengthens each flame by 0 to 70 pixels.
            If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCt1_1 += 1
            End If

            If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                ch_Jiki1_1_BkfCnt1_1 += 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCnt1_1 -= 1
            End If
            ' The decrement for count 20 has already run, so the reset ends the cycle with BkfCnt
            ' back where it began; a count above 20 also fails the increment test and is pulled
            ' back here.
            If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                ch_Jiki1_1_BkfCt1_1 = 0
            End If
        End If

        ' While m_Jiki_Tenmetu is 1, Acnt cycles 1 to 18. Acn rises on 1 to 9 and falls on 10 to
        ' 18, stepping 0 up to 9 and back every 18 frames. Acn picks the sprite row in
        ' Display_Jiki1_1: source y is 60 * Acn, or 122 * Acn for ship 2.
        If m_Jiki_Tenmetu = 1 Then

            If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
                ch_Jiki1_1_Acn += 1
            End If
            If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
                ch_Jiki1_1_Acn -= 1
            End If

            ' The reset comes before the increment, so after 18 the next count is 1, not 0.
            If ch_Jiki1_1_Acnt >= 18 Then
                ch_Jiki1_1_Acnt = 0
            End If

            ch_Jiki1_1_Acnt += 1
        Else

            ' With blinking off, the first sprite row is always drawn.
            ch_Jiki1_1_Acn = 0

        End If

        ' The hit sequence is paused entirely, counter included, while m_Muteki_Mode is nonzero.
        ' Once BonBon is positive, BonBon_Cnt counts 1 to 200, one per frame. A life is taken on
        ' the count of 21, and the sequence ends at 200.
        If m_Muteki_Mode = 0 Then
            If ch_Jiki1_1_BonBon > 0 Then
                If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 200 Then
                    ch_Jiki1_1_BonBon_Cnt += 1
                End If
                If ch_Jiki1_1_BonBon_Cnt = 20 + 1 Then
                    m_Jiki_Suu -= 1
                    ' Losing the last life ends the sequence at once and sets Active to 2, which
                    ' the entry script above still accepts; ch_GameOver_Scnt restarts from 0.
                    If m_Jiki_Suu = 0 Then
                        ch_Jiki1_1_BonBon_Cnt = 0
                        ch_Jiki1_1_BonBon = 0
                        ch_Jiki1_1_Active = 2
                        ch_GameOver_Scnt = 0
                    End If
                End If
                ' Clearing BonBon makes later frames skip the sequence until BonBon is set
                ' positive again.
                If ch_Jiki1_1_BonBon_Cnt >= 200 Then
                    ch_Jiki1_1_BonBon_Cnt = 0
                    ch_Jiki1_1_BonBon = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Paints onto CanvasWork, and the Graphics object is disposed at End Using on every call. The
    ''' Double expressions passed to Point and Size are narrowed to Integer under Option Strict Off,
    ''' which rounds half to even.
    ''' </summary>
    Private Sub Display_Jiki1_1(CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        If m_Jiki_No = 1 Then

            ' Flames are drawn before the ship halves so the halves cover their tops. The left
            ' flame sits at x = Px - Sx1_1 / 2 + 9 with its top at Py + Sy1_1 / 2 + 47. Its 15 by
            ' 68 source is scaled to a height of 6 + Sy1_1 + 7 * BkfCnt1_1: with no stretch, that
            ' is 6 at BkfCnt 0 and 76 at BkfCnt 10.
            g.DrawImage(
            PicJiki1_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2.0) + 5.0 + 4.0, ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_1 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_1 / 4.0), 6 + ch_Jiki1_1_Sy1_1 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 68)), GraphicsUnit.Pixel)
            ' The right flame moves by Sx1_2 / 8 where the left one moves by -Sx1_1 / 2. Both
            ' flames use BkfCnt1_1, so they pulse together.
            g.DrawImage(
            PicJiki1_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px + 25 + 5.0) - 4.0 + (ch_Jiki1_1_Sx1_2 / 8.0), ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_2 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_2 / 4.0), 6 + ch_Jiki1_1_Sy1_2 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 68)), GraphicsUnit.Pixel)

            ' The left half takes source columns 0 to 24 of row Acn. Its left edge moves to Px -
            ' Sx1_1 while its width grows by Sx1_1, so its right edge stays at Px + 25 and the
            ' stretch spreads leftward. The height grows by Sy1_1 and the top rises by half of
            ' that, keeping the vertical center at Py + 25.
            g.DrawImage(
            PicJiki1.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
            New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            ' The right half takes source columns 25 to 49 and is anchored at Px + 25, so it
            ' stretches rightward by Sx1_2, independently of the left half.
            g.DrawImage(
            PicJiki1.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
            New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

        End If

        If m_Jiki_No = 2 Then

            g.DrawImage(
            PicJiki2_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2.0) + 5.0 + 4.0, ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_1 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_1 / 4.0), 6 + ch_Jiki1_1_Sy1_1 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 61)), GraphicsUnit.Pixel)
            g.DrawImage(
            PicJiki2_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px + 25 + 5.0) - 4.0 + (ch_Jiki1_1_Sx1_2 / 8.0), ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_2 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_2 / 4.0), 6 + ch_Jiki1_1_Sy1_2 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 61)), GraphicsUnit.Pixel)

            ' Ship 2 uses 122-pixel rows. Shifting up by 62 keeps the bottom where the 60-pixel
            ' ships end (-5 - 62 + 122 = 55 = -5 + 60), so the flames still meet the hull.
            g.DrawImage(
            PicJiki2_1.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2.0) - 5.0 - 62.0), New Size(25 + ch_Jiki1_1_Sx1_1, 122 + ch_Jiki1_1_Sy1_1)),
            New Rectangle(New Point(0, 122 * ch_Jiki1_1_Acn), New Size(25, 122)), GraphicsUnit.Pixel)

            g.DrawImage(
            PicJiki2_1.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2.0) - 5.0 - 62.0), New Size(25 + ch_Jiki1_1_Sx1_2, 122 + ch_Jiki1_1_Sy1_2)),
            New Rectangle(New Point(25, 122 * ch_Jiki1_1_Acn), New Size(25, 122)), GraphicsUnit.Pixel)
        End If

        If m_Jiki_No = 3 Then

            ' Ship 3's flames grow by 9 per BkfCnt step, 0 to 90 extra pixels, from an
            ' 83-pixel-tall source.
            g.DrawImage(
            PicJiki3_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2.0) + 5.0 + 4.0, ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_1 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_1 / 4.0), 6 + ch_Jiki1_1_Sy1_1 + (9 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 75 + 8)), GraphicsUnit.Pixel)
            g.DrawImage(
            PicJiki3_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px + 25 + 5.0) - 4.0 + (ch_Jiki1_1_Sx1_2 / 8.0), ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_2 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_2 / 4.0), 6 + ch_Jiki1_1_Sy1_2 + (9 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 75 + 8)), GraphicsUnit.Pixel)


            g.DrawImage(
            PicJiki3.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
            New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            g.DrawImage(
            PicJiki3.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
            New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
        End If

        If m_Jiki_No = 4 Then

            g.DrawImage(
            PicJiki4_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2.0) + 5.0 + 4.0, ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_1 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_1 / 4.0), 6 + ch_Jiki1_1_Sy1_1 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 62)), GraphicsUnit.Pixel)
            g.DrawImage(
            PicJiki4_Bkf00.Image,
            New Rectangle(
            New Point((ch_Jiki1_1_Px + 25 + 5.0) - 4.0 + (ch_Jiki1_1_Sx1_2 / 8.0), ch_Jiki1_1_Py + (ch_Jiki1_1_Sy1_2 / 2.0) + 47.0), New Size(15.0 + (ch_Jiki1_1_Sx1_2 / 4.0), 6 + ch_Jiki1_1_Sy1_2 + (7 * ch_Jiki1_1_BkfCnt1_1))),
            New Rectangle(New Point(0, 0), New Size(15, 62)), GraphicsUnit.Pixel)

            g.DrawImage(
            PicJiki4.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
            New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)

            g.DrawImage(
            PicJiki4.Image,
            New Rectangle(
            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2.0) - 5.0), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
            New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
        End If

        End Using
    End Sub
    ''' <summary>
    ''' Every slot from 0 to ch_Jiki1_1_Shot1_1_MAX becomes inactive, with zero speeds, counters and
    ''' flags and the same coordinates of -5550. Calling it while shots exist clears them all.
    ''' </summary>
    Private Sub InitJiki1_1Shot1_1()
        Dim i1 As Integer, i2 As Integer

        For i1 = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(i1) = -5550
            ch_Jiki1_1_Shot1_1_Py(i1) = -5550

            ch_Jiki1_1_Shot1_1_Dx(i1) = 0
            ch_Jiki1_1_Shot1_1_Dy(i1) = 0
            ch_Jiki1_1_Shot1_1_Drt(i1) = 0
            ch_Jiki1_1_Shot1_1_Dr(i1) = 0
            ch_Jiki1_1_Shot1_1_Drt2(i1) = 0
            ch_Jiki1_1_Shot1_1_Dr2(i1) = 0

            ch_Jiki1_1_Shot1_1_Active(i1) = 0
            ch_Jiki1_1_Shot1_1_Acnt(i1) = 0
            ch_Jiki1_1_Shot1_1_Stf(i1) = 0
            ' Clears indices 0 to 64 of the second dimension, 65 entries per slot; Stb must be
            ' declared at least that wide, or this throws IndexOutOfRangeException.
            For i2 = 0 To 64
                ch_Jiki1_1_Shot1_1_Stb(i1, i2) = 0
            Next
        Next

        ' These two are single values shared by all slots, so they are reset once, after the loop.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_Py_St = 0
    End Sub
#End Region

End Class
