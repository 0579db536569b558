' Spawns the player ship's main shot volleys on a repeating timed cycle, with slot positions
' chosen by the value of m_Jiki_No. SetJiki1_1Shot1_1 advances the shared counter
' ch_Jiki1_1_Shot1_1_Py_St, then asks the pattern method for that ship about each of 20 indices.
' The pattern method fires only for the index whose trigger value matches the counter, and hands
' slots spaced 20 apart to PutJiki1_1Shot1_1. That method sets up an inactive slot's position,
' motion fields and flags from the ship's current position, then marks the slot active, and leaves
' live shots untouched. All shot state is kept in parallel arrays indexed by slot number.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    '-- 機体用--
	
    '-- ショット配列の要素数(に"-1"した数) --

	
    '自機１ショット１-----------
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)

        ' Only ship numbers 1 to 4 place shots, and any other value leaves the slot unchanged.
        ' m_Suu must be a valid index, because the Active array is read before any range test.
        If m_Jiki_No >= 1 And m_Jiki_No <= 4 Then
            ' A slot still flagged active is left alone. A shot that has not yet ended therefore
            ' blocks reuse of its slot on the next cycle rather than being reset.
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                ' Ships 1, 3 and 4 share this layout. Slots are grouped in blocks of 20, and the
                ' first block fires from Px + 25. The later blocks alternate 16 left and 16 right
                ' of that point, all at Py - 2. For slot 45, the 40-59 block gives X = Px + 41 and
                ' Y = Py - 2.
                If m_Jiki_No = 1 Or m_Jiki_No = 3 Or m_Jiki_No = 4 Then
                    If m_Suu >= 0 And m_Suu <= 19 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 20 And m_Suu <= 39 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 40 And m_Suu <= 59 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 60 And m_Suu <= 79 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 80 And m_Suu <= 99 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 100 And m_Suu <= 119 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 120 And m_Suu <= 139 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 140 And m_Suu <= 159 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 160 And m_Suu <= 179 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                End If
                ' Ship 2 uses the same X pattern for slots 0-179, but places them at Py - 64. It
                ' then adds four extra blocks set at a larger Y than the ship.
                If m_Jiki_No = 2 Then
                    If m_Suu >= 0 And m_Suu <= 19 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 20 And m_Suu <= 39 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 40 And m_Suu <= 59 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 60 And m_Suu <= 79 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 80 And m_Suu <= 99 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 100 And m_Suu <= 119 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 120 And m_Suu <= 139 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 140 And m_Suu <= 159 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    If m_Suu >= 160 And m_Suu <= 179 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 64
                    End If
                    ' Slots 180-219 sit 45 left and right of the centre line at Py + 109. Slots
                    ' 220-259 sit 24 either side at Py + 132. For slot 230 that gives X = Px + 1
                    ' and Y = Py + 132.
                    If m_Suu >= 180 And m_Suu <= 199 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 45
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 30 + 79
                    End If
                    If m_Suu >= 200 And m_Suu <= 219 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 45
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 30 + 79
                    End If
                    If m_Suu >= 220 And m_Suu <= 239 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 24
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 30 + 102
                    End If
                    If m_Suu >= 240 And m_Suu <= 259 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 24
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 30 + 102
                    End If
                End If
                ' Ship 3 extends the shared layout above. Slots from 180 onward keep alternating
                ' 16 left and right at Py - 2, which gives 15 streams in total.
                If m_Jiki_No = 3 Then
                    If m_Suu >= 180 And m_Suu <= 199 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 200 And m_Suu <= 219 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 220 And m_Suu <= 239 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 240 And m_Suu <= 259 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    If m_Suu >= 260 And m_Suu <= 279 Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                    ' The last block is bounded by ch_Jiki1_1_Shot1_1_MAX rather than by a fixed
                    ' upper slot number.
                    If m_Suu >= 280 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX Then
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                    End If
                End If

                ' Every placed slot restarts with zeroed motion fields whichever ship placed it,
                ' so a reused slot carries nothing over from its previous shot.
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0

                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ' The direction is 270 degrees converted to radians, which is 3π/2 or about 4.712.
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI * 270 / 180.0#

                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0

                ' Stf is set to 1 and Acnt to 0. Setting Active to 1 makes the check at the top
                ' skip this slot until Active returns to 0.
                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the pattern for ships 1 and 4. It fires only when the counter equals 1 + 3 * Jst001,
    ''' so Jst001 values 0-19 map to counter values 1, 4, ... 58, and at most one index fires per
    ''' call. It then places slot Jst001 of each of 9 blocks. For example, Jst001 = 2 fires at
    ''' counter 7 and places slots 2, 22, ... 162.
    ''' </summary>
    Private Sub Set_Ptn1_Jiki_No_1_Shot1_1(ByVal Jst001 As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 1 + Jst001 * 3 Then
            '自機ショット
            Call PutJiki1_1Shot1_1(Jst001)
            ' The offsets step by 20 because each block of 20 slots is one stream. Jst001 picks
            ' the slot within that stream and cycles through all 20 over one counter cycle.
            Call PutJiki1_1Shot1_1(Jst001 + 20)
            Call PutJiki1_1Shot1_1(Jst001 + 40)
            Call PutJiki1_1Shot1_1(Jst001 + 60)
            Call PutJiki1_1Shot1_1(Jst001 + 80)
            Call PutJiki1_1Shot1_1(Jst001 + 100)
            Call PutJiki1_1Shot1_1(Jst001 + 120)
            Call PutJiki1_1Shot1_1(Jst001 + 140)
            Call PutJiki1_1Shot1_1(Jst001 + 160)
        End If
    End Sub

    ''' <summary>
    ''' Ship 2 uses the same trigger but has 13 blocks, so it reaches slots up to Jst001 + 240, at
    ''' most 259.
    ''' </summary>
    Private Sub Set_Ptn1_Jiki_No_2_Shot1_1(ByVal Jst001 As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 1 + Jst001 * 3 Then
            '自機ショット
            Call PutJiki1_1Shot1_1(Jst001)
            Call PutJiki1_1Shot1_1(Jst001 + 20)
            Call PutJiki1_1Shot1_1(Jst001 + 40)
            Call PutJiki1_1Shot1_1(Jst001 + 60)
            Call PutJiki1_1Shot1_1(Jst001 + 80)
            Call PutJiki1_1Shot1_1(Jst001 + 100)
            Call PutJiki1_1Shot1_1(Jst001 + 120)
            Call PutJiki1_1Shot1_1(Jst001 + 140)
            Call PutJiki1_1Shot1_1(Jst001 + 160)
            Call PutJiki1_1Shot1_1(Jst001 + 180)
            Call PutJiki1_1Shot1_1(Jst001 + 200)
            Call PutJiki1_1Shot1_1(Jst001 + 220)
            Call PutJiki1_1Shot1_1(Jst001 + 240)
        End If
    End Sub

    ''' <summary>
    ''' Ship 3 uses the same trigger with 15 blocks, reaching slot Jst001 + 280, which is up to 299.
    ''' The shot arrays must hold at least that many slots.
    ''' </summary>
    Private Sub Set_Ptn1_Jiki_No_3_Shot1_1(ByVal Jst001 As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 1 + Jst001 * 3 Then
            '自機ショット
            Call PutJiki1_1Shot1_1(Jst001)
            Call PutJiki1_1Shot1_1(Jst001 + 20)
            Call PutJiki1_1Shot1_1(Jst001 + 40)
            Call PutJiki1_1Shot1_1(Jst001 + 60)
            Call PutJiki1_1Shot1_1(Jst001 + 80)
            Call PutJiki1_1Shot1_1(Jst001 + 100)
            Call PutJiki1_1Shot1_1(Jst001 + 120)
            Call PutJiki1_1Shot1_1(Jst001 + 140)
            Call PutJiki1_1Shot1_1(Jst001 + 160)
            Call PutJiki1_1Shot1_1(Jst001 + 180)
            Call PutJiki1_1Shot1_1(Jst001 + 200)
            Call PutJiki1_1Shot1_1(Jst001 + 220)
            Call PutJiki1_1Shot1_1(Jst001 + 240)
            Call PutJiki1_1Shot1_1(Jst001 + 260)
            Call PutJiki1_1Shot1_1(Jst001 + 280)
        End If
    End Sub

    '自機ショット------------------------------------------------------
    Private Sub SetJiki1_1Shot1_1()
        Dim m_Suu As Integer

        ' Ships 1 and 4 both use the 9-stream pattern. PutJiki1_1Shot1_1 still applies the
        ' per-ship layout to each slot.
        If m_Jiki_No = 1 Or m_Jiki_No = 4 Then
            ' Shots spawn only while Py_Ft is 1 and ch_Jiki1_1_Shot1_1_No is between 1 and 12.
            ' Otherwise the counter does not advance.
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ' The counter advances before the loop. The first call after a reset therefore
                    ' moves it from 0 to 1 and fires index 0.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For m_Suu = 0 To 19
                        Set_Ptn1_Jiki_No_1_Shot1_1(m_Suu)
                    Next m_Suu
                    ' At 60 no index matches, because 58 is the last trigger value. Resetting
                    ' after the loop gives a 60-call cycle of 20 volleys, one every 3 calls. The
                    ' counter goes back to 0, and the next call makes it 1 again.
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then
                        ch_Jiki1_1_Shot1_1_Py_St = 0
                    End If
                End If
            End If
        End If

        ' Ship 2 follows the same counter cycle, using the 13-stream pattern.
        If m_Jiki_No = 2 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For m_Suu = 0 To 19
                        Set_Ptn1_Jiki_No_2_Shot1_1(m_Suu)
                    Next m_Suu
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then
                        ch_Jiki1_1_Shot1_1_Py_St = 0
                    End If
                End If
            End If
        End If

        ' Ship 3 follows the same counter cycle, using the 15-stream pattern.
        If m_Jiki_No = 3 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For m_Suu = 0 To 19
                        Set_Ptn1_Jiki_No_3_Shot1_1(m_Suu)
                    Next m_Suu
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then
                        ch_Jiki1_1_Shot1_1_Py_St = 0
                    End If
                End If
            End If
        End If

    End Sub

End Class
