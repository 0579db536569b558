' Tick counters for the objects indexed by ti1_1, plus a finishing routine, all working on Form1's
' parallel ch_Teki1_1_* arrays. Each Kaihei sub advances a counter once per call while that
' index's Py lies in a band. In fixed 10-call windows it then steps a chain of values up one after
' another and back down in reverse order, so each value returns to its start before the counter
' wraps. The KakuDo subs drive Rot1_2 and Rot1_3 the same way, in a band whose upper edge follows
' B720. Ptn_ch_Teki1_1_BonBon_Cnt counts calls and, on the 22nd, moves the index to a fixed spot,
' clears its flags and adds to the current player's score. The subs keep no state of their own, so
' the timings below assume one call per round for a given index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts calls in Rt1_1 only while Py is within 60..1000. Outside that band nothing changes,
    ''' so the phase freezes and resumes where it left off. Ticks 1-10 add 10 to Rt1_2 and 21-30 add
    ''' 10 to Rt1_3. Ticks 41-50 take that 10 back from Rt1_3 and 61-70 take 10 back from Rt1_2. The
    ''' gaps between windows hold values steady, and the reset at 81 makes an 81-call cycle.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_3(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ' Rt1_1 is the counter for every Kaihei2_* sub. Running two of them for the same index
            ' advances it twice per round and overlaps their windows.
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' The reset value must lie past the last decrement window, or that window is cut short
            ' and the values drift further on every cycle.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same scheme with a third value. Rt1_2, Rt1_3 and Rt1_4 each gain 10 in turn (ticks 1-10,
    ''' 21-30, 41-50), then lose it in reverse order (61-70, 81-90, 101-110). With a counter
    ''' starting at 0, Rt1_2 sits at start+10 from tick 10 to tick 100, and the reset at 121 gives a
    ''' 121-call cycle.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_4(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Four values, Rt1_2 to Rt1_5, rise in the windows starting at ticks 1, 21, 41 and 61. They
    ''' fall in reverse from 81-90 (Rt1_5) to 141-150 (Rt1_2), and the counter wraps at 161.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_5(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same windows as Kaihei2_5, but wraps at 301 instead of 161. Every value is back at
    ''' its start after tick 150, so ticks 151-300 are a 150-call rest before the next rise.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_5_Huch0_0(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 301 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Five values, Rt1_2 to Rt1_6, rise in the windows starting at ticks 1 through 81 and are all
    ''' raised by tick 90. They fall in reverse from 101-110 (Rt1_6) to 181-190 (Rt1_2), and the
    ''' reset at 201 gives a 201-call cycle.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_6(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses its own counter Rt1_9, a lower band edge of 40 and steps of 2, so it can run alongside
    ''' a Kaihei2_* sub without sharing Rt1_1. Starting Rt1_10 at 0, it reaches 20 at tick 10, 0 at
    ''' tick 20, -20 at tick 30 and 0 at tick 40. The reset at 41 makes this a continuous 41-call
    ''' swing with no idle windows.
    ''' </summary>
    Private Sub Teki1_1_Kaihei9_10(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_9(ti1_1) += 1 '横幅
            If ch_Teki1_1_Rt1_9(ti1_1) >= 1 And ch_Teki1_1_Rt1_9(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 11 And ch_Teki1_1_Rt1_9(ti1_1) <= 20 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 21 And ch_Teki1_1_Rt1_9(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 31 And ch_Teki1_1_Rt1_9(ti1_1) <= 40 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 41 Then
                ch_Teki1_1_Rt1_9(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Seven values, Rt1_2 to Rt1_8, rise in the windows starting at ticks 1 through 121. They fall
    ''' in reverse from 141-150 (Rt1_8) to 261-270 (Rt1_2), and the counter wraps at 281.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_8(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_7(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_8(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_8(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_7(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Identical windows and reset to Kaihei2_8. The only difference is that the band starts at Py
    ''' 80, so counting begins later and stops sooner on the low side.
    ''' </summary>
    Private Sub Teki1_1_Kaihei2_8_1(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= 1000 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1 'Rt1_1用タイマーインクリメント
            '-----横幅---------------------
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_7(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_8(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_8(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_7(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rot1_2 rises 90 over ticks 1-90 and is back at its start by 180. It then falls 90 by 270 and
    ''' is back again by 360, so one cycle is 361 calls. The active band Py 60..B720+60 moves with
    ''' B720.
    ''' </summary>
    Private Sub Tama1_1_KakuDo2(ti1_1 As Integer)
        ' Unlike the Kaihei subs, no tick between 1 and 360 is idle, so Rot1_2 changes by 1 on
        ' every call inside the band and holds its current offset outside it.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B720 + 60 Then

            ch_Teki1_1_Rot1_1(ti1_1) += 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 1 And ch_Teki1_1_Rot1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 91 And ch_Teki1_1_Rot1_1(ti1_1) <= 180 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 181 And ch_Teki1_1_Rot1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 271 And ch_Teki1_1_Rot1_1(ti1_1) <= 360 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 361 Then
                ch_Teki1_1_Rot1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rot1_3 rises by 1 per call in the same band as Tama1_1_KakuDo2. When it reaches 360 it is
    ''' set to 0 within that same call, so the stored value stays in 0..359 and goes 359 to 0. One
    ''' turn takes 360 calls.
    ''' </summary>
    Private Sub Enkei1_1_KakuDo2(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B720 + 60 Then

            ch_Teki1_1_Rot1_3(ti1_1) += 1
            If ch_Teki1_1_Rot1_3(ti1_1) >= 360 Then
                ch_Teki1_1_Rot1_3(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Meant to be called repeatedly for one index. Every call zeroes Dx and Dy. On the call that
    ''' brings BonBon_Cnt to 22 (the 22nd call from 0), the index is moved to Px 3550 and the Py
    ''' below, its flags are cleared, and the score and m_Gekituisuu are raised.
    ''' </summary>
    Private Sub Ptn_ch_Teki1_1_BonBon_Cnt(ti1_1 As Integer)
        ch_Teki1_1_Dx(ti1_1) = 0
        ch_Teki1_1_Dy(ti1_1) = 0

        ch_Teki1_1_BonBon_Cnt(ti1_1) += 1
        If ch_Teki1_1_BonBon_Cnt(ti1_1) >= 22 Then
            ch_Teki1_1_Px(ti1_1) = 3550
            ' With B640 = 640 this is 305 + WG.
            ch_Teki1_1_Py(ti1_1) = (B640 - 30) / 2 + WG 'Φ
            ' Mrt1_1 and Mr1_1 are cleared only when m_Back_No is 1..7 and the index is 0..9.
            ' Other combinations keep their values.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 >= 0 And ti1_1 <= 9 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    ch_Teki1_1_Mr1_1(ti1_1) = 0
                End If
            End If
            ' Leaves the counter at 23, past the trigger value of 22.
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 23
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_Active(ti1_1) = 0
            ' The four tests are disjoint, so at most one score rises. Any m_Jiki_No outside 1..4
            ' adds no score, though m_Gekituisuu still counts. Example: index 3, m_Jiki_No 2,
            ' m_Back_No 4 gives (32 + 2*5) * 2 * 4 = 336 added to m_Score_p2.
            If m_Jiki_No = 1 Then
                m_Score_p1 += (32 + (2 * (2 + ti1_1))) * m_Jiki_No * m_Back_No
            End If
            If m_Jiki_No = 2 Then
                m_Score_p2 += (32 + (2 * (2 + ti1_1))) * m_Jiki_No * m_Back_No
            End If
            If m_Jiki_No = 3 Then
                m_Score_p3 += (32 + (2 * (2 + ti1_1))) * m_Jiki_No * m_Back_No
            End If
            If m_Jiki_No = 4 Then
                m_Score_p4 += (32 + (2 * (2 + ti1_1))) * m_Jiki_No * m_Back_No
            End If
            m_Gekituisuu += 1
        End If
    End Sub


End Class
