' Draws one multi-part enemy onto the CanvasWork bitmap, reading its position and pose from the
' ch_Teki1_1_* arrays at index ti1_1 and stacking images taken from the PicSt3_* controls at fixed
' offsets from Px, Py. Rt1_2 and Rt1_3 push paired parts outward, symmetrically about the column
' Px + 15. BkfCnt1_1 sets the size of strips that grow away from a fixed edge. Rt1_10 turns the
' arm and leg end pieces about their own centres, in mirrored directions. Parts are painted in
' call order, so later images cover earlier ones; g_Base draws the unrotated parts, four more
' Graphics each carry one rotation, and every Graphics and Matrix is disposed at the end.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-------------------------------------
    '       Variable Declarations
    '=====================================

#Region " Variable Declarations "
	
	'◆Teki Points

	'◆Teki Parameters

	'*******************
	'  Constants
	'===================

	'◆Teki Parameters

	'◆Teki Images

#End Region

	'--------------------------------------------
    '     DisplayTeki_0_56_St3_Fbs_No3 Display
    '     (Boss1) (For PictureBoxes)
    '============================================
    Private Sub DisplayTeki_0_56_St3_Fbs_No3(ByVal CanvasWork As Bitmap,
            ByVal ti1_1 As Integer)

	'--------------------------------------------------------------------------------
	'Teki Body
	Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
	' The main body is 50 px wide at Px - 10, so its centre column is Px + 15; each left and right
	' pair below sits at equal distances either side of that column.
	g_Base.DrawImage(PicSt3_Fbs0_1.Image,
	                                         ch_Teki1_1_Px(ti1_1) - 10,
	                                         ch_Teki1_1_Py(ti1_1) - 15 + 16,
	                                         50, 60)

	' This pair sits 23 px below the body and moves outward by a tenth of Rt1_2. With Rt1_2 = 20
	' the left copy lands at Px - 37 and the right at Px + 17, each 2 px further out than at zero.
	' CInt rounds halves to the nearest even integer.
	g_Base.DrawImage(PicSt3_Fbs0_1.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.1 * ch_Teki1_1_Rt1_2(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 + 16 + 23,
	                                         50, 60)

	g_Base.DrawImage(PicSt3_Fbs0_1.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.1 * ch_Teki1_1_Rt1_2(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 + 16 + 23,
	                                         50, 60)

	' Drawn after the body copies, so it covers them where they overlap. Its pair below spreads
	' twelve times faster with Rt1_2 (1.2 against 0.1) and sits 19 px higher.
	g_Base.DrawImage(PicSt3_Sfs0_0.Image,
	                                         ch_Teki1_1_Px(ti1_1) - 10,
	                                         ch_Teki1_1_Py(ti1_1) - 15,
	                                         50, 60)

	g_Base.DrawImage(PicSt3_Sfs0_0.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19,
	                                         50, 60)

	g_Base.DrawImage(PicSt3_Sfs0_0.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19,
	                                         50, 60)

	' The top is Py - 81 - 10 × BkfCnt1_1 and the height is 10 × BkfCnt1_1, so the bottom edge
	' stays at Py - 81 and the strip grows upward. With a count of 3 it spans Py - 111 to Py - 81;
	' at zero it has no height.
	g_Base.DrawImage(PicSt3_Fbs0_2_Bkf00.Image,
	                                         ch_Teki1_1_Px(ti1_1) - 1,
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 77 + 11 - 10 * ch_Teki1_1_BkfCnt1_1(ti1_1),
	                                         32, 10 * ch_Teki1_1_BkfCnt1_1(ti1_1))

	' Drawn after the strip, this 120 px image starts at Py - 92 and covers the strip's lowest 11
	' px. Both are centred on Px + 15 (Px - 1 + 16 and Px - 10 + 25).
	g_Base.DrawImage(PicSt3_Fbs0_2.Image,
	                                         ch_Teki1_1_Px(ti1_1) - 10,
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 77,
	                                         50, 120)

	' With d = 1.2 × Rt1_2 + 3.3 × Rt1_3, this 100 px pair has its left centre at Px - 35 - d and
	' its right at Px + 65 + d, each 50 + d from Px + 15.
	g_Base.DrawImage(PicSt3_Fbs0_3.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         - 3.3 * ch_Teki1_1_Rt1_3(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30,
	                                         100, 60)

	g_Base.DrawImage(PicSt3_Fbs0_4.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         + 3.3 * ch_Teki1_1_Rt1_3(ti1_1)),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30,
	                                         100, 60)

	' These tall pieces sit 55 px further out than the pair above and reach 232 px higher, with
	' their bottoms at Py - 56.
	g_Base.DrawImage(PicSt3_Fbs0_10.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 55),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 232,
	                                         102, 240)

	g_Base.DrawImage(PicSt3_Fbs0_11.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 55),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 232,
	                                         102, 240)

	' Left centre Px - 80 - d and right centre Px + 110 + d, so each is 95 + d from Px + 15.
	g_Base.DrawImage(PicSt3_Fbs0_5.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26,
	                                         70, 180)

	g_Base.DrawImage(PicSt3_Fbs0_5.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26,
	                                         70, 180)

	' This piece starts at Py + 43, overlapping the lower part of the 70 px piece above, which
	' ends at Py + 90.
	g_Base.DrawImage(PicSt3_Fbs0_6.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 25),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 + 133,
	                                         120, 80)

	' Both sides subtract 25, half of the 50 px width gap from Fbs0_5, so each 120 px piece shares
	' the centre column of the piece above it, for example Px - 140 - d + 60 = Px - 80 - d.
	g_Base.DrawImage(PicSt3_Fbs0_6.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
	                                         + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 - 25),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 + 133,
	                                         120, 80)

	'--------------------------------------------------------------------------------
	'Teki Right Arm (Connection Right Side)
	g_Base.DrawImage(PicSt3_Fbs0_7.Image,
	                                         CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 13),
	                                         ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101,
	                                         90, 180)

	' A Graphics applies one transform to everything it draws, so each rotated limb gets its own
	' Graphics on the same bitmap.
	Dim g2_Rad2 As Graphics

	' A new Matrix is the identity; the RotateAt call below is its only change.
	Dim mx2 As System.Drawing.Drawing2D.Matrix = New _
		System.Drawing.Drawing2D.Matrix

 ' The pivot is the centre of the 50 by 60 Fbs0_12 image drawn next (its left edge plus 25, its
 ' top plus 30, giving Py - 68), so that image turns in place instead of swinging. The Double sums
 ' are narrowed to Integer for Point.
 Dim pt2 As New Point(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                        - 13 + 20 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 30)
	
 	' RotateAt takes degrees. With Rt1_10 = 10 this arm turns -15 degrees, which is
 	' counter-clockwise on the y-down canvas; the other arm uses +1.5 and turns the same amount
 	' the other way. At zero the matrix stays the identity.
 	mx2.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(ti1_1), pt2)
 	g2_Rad2 = Graphics.FromImage(CanvasWork)
	' Only this Graphics carries the rotation. Every other part is drawn through g_Base, which
	' keeps an identity transform, or through its own Graphics, so the rotation does not reach
	' parts drawn outside g2_Rad2.
	g2_Rad2.Transform = mx2
	
    'Right Arm (Connection Right Side) Main
  g2_Rad2.DrawImage(PicSt3_Fbs0_12.Image,
                    CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                    - 13 + 20),
                    ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67,
                    50, 60)


	'Right Arm (Connection Right Side) Main Under
	If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= (B720 - 100)) Then
   ' Rnd.Next(12) returns 0 to 11, so the part jumps up by as much as 11 px. Each call draws a new
   ' value, so every limb shakes on its own. The jitter happens only while Py is within 80 to B720
   ' - 100; outside that range the part sits still.
   g2_Rad2.DrawImage(PicSt3_Fbs0_13.Image,
                     CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                     - 13 + 20 + 8),
                     ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 36 - Rnd.Next(12),
                     34, 50)
	Else
    ' Same position with no jitter. Fbs0_13 is centred on the pivot column (its left edge plus
    ' 17), and because it is drawn through the rotated Graphics, the jitter in the other branch
    ' moves it along the rotated vertical, not straight up.
    g2_Rad2.DrawImage(PicSt3_Fbs0_13.Image,
                      CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                      - 13 + 20 + 8),
                      ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 36,
                      34, 50)
	End If
   
	
    '--------------------------------------------------------------------------------
    'Teki Left Arm (Connection Left Side)
    'Left Arm (Connection Left Side) Main
   g_Base.DrawImage(PicSt3_Fbs0_7.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 13),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101,
                                            90, 180)

	' The arm base just drawn is centred at Px + 73 + 1.2 × Rt1_2, which mirrors Px - 43 - 1.2 ×
	' Rt1_2 for the other arm about Px + 15.
	Dim g5_Rad1 As Graphics

	Dim mx5 As System.Drawing.Drawing2D.Matrix = New _
		System.Drawing.Drawing2D.Matrix

    ' The pivot again sits at the centre of the Fbs0_12 image drawn below, at Px + 73 + 1.2 ×
    ' Rt1_2, Py - 68.
    Dim pt5 As New Point(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                         + 13 + 20 + 25, ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 30)
	
	' The positive angle mirrors the other arm's rotation, so the two arms stay mirror images of
	' each other.
	mx5.RotateAt(1.5 * ch_Teki1_1_Rt1_10(ti1_1), pt5)
	g5_Rad1 = Graphics.FromImage(CanvasWork)
	g5_Rad1.Transform = mx5
	
	'Left Arm (Connection Left Side) Main
   g5_Rad1.DrawImage(PicSt3_Fbs0_12.Image,
                     CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                     + 13 + 20),
                     ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67,
                     50, 60)

	 
	'Left Arm (Connection Left Side) Main Under
	If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= (B720 - 100)) Then
   g5_Rad1.DrawImage(PicSt3_Fbs0_13.Image,
                     CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                     + 13 + 20 + 8),
                     ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 36 - Rnd.Next(12),
                     34, 50)
	Else
   g5_Rad1.DrawImage(PicSt3_Fbs0_13.Image,
                     CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                     + 13 + 20 + 8),
                     ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 + 67 + 36,
                     34, 50)
	End If
   		                
	'--------------------------------------------------------------------------------
    'Left Arm (Arm) #2
   g_Base.DrawImage(PicSt3_Fbs0_6_Bkf00.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            - 13 - 15 + 16 + 44 - 4.4 * ch_Teki1_1_BkfCnt1_1(ti1_1)),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 - 56 + 18 - 17 * ch_Teki1_1_BkfCnt1_1(ti1_1),
                                            CInt(8.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 17 * ch_Teki1_1_BkfCnt1_1(ti1_1))

   ' The strip drawn just before this one is centred at Px - 43 - 1.2 × Rt1_2 (its left edge plus
   ' half of 8.8 × BkfCnt1_1), which is the column of this 120 px piece and of the arm pivot. The
   ' strip's bottom at Py - 203 lies 18 px below this piece's top, so the piece covers that
   ' overlap. With a count of 5 the strip is 44 by 85 px.
   g_Base.DrawImage(PicSt3_Fbs0_6.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            - 13 - 15),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 - 56,
                                            120, 80)

   ' This pair mirrors the previous one on the other arm's column, Px + 73 + 1.2 × Rt1_2, and the
   ' strip again grows upward from a fixed bottom.
   g_Base.DrawImage(PicSt3_Fbs0_6_Bkf00.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            + 13 - 15 + 16 + 44 - 4.4 * ch_Teki1_1_BkfCnt1_1(ti1_1)),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 - 56 + 18 - 17 * ch_Teki1_1_BkfCnt1_1(ti1_1),
                                            CInt(8.8 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 17 * ch_Teki1_1_BkfCnt1_1(ti1_1))

   g_Base.DrawImage(PicSt3_Fbs0_6.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            + 13 - 15),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 101 - 56,
                                            120, 80)
	
	'--------------------------------------------------------------------------------
	'Teki Leg (Left Leg)
   g_Base.DrawImage(PicSt3_Fbs0_8.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 10),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27,
                                            180, 90)

	' The leg base drawn just above is 180 px wide at Px - 235 - d, so it is centred at Px - 145 -
	' d, with d the same 1.2 × Rt1_2 + 3.3 × Rt1_3 used for the body pairs.
	Dim g_Leg_Lft As Graphics

	Dim mx_Leg_Lft As System.Drawing.Drawing2D.Matrix = New _
		System.Drawing.Drawing2D.Matrix

	' The pivot is the centre of the 90 by 60 Fbs0_14 foot drawn below: x Px - 190 - d + 45 and y
	' Py - 78 + 30 = Py - 48.
	Dim pt_Leg_Lft As New Point(ch_Teki1_1_Px(ti1_1) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
		- 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 10 + 45 + 45,
		   ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 30)
	
	' On this side of the column the leg turns opposite to the arm (+1.5 against -1.5), and the
	' right leg below does the reverse.
	mx_Leg_Lft.RotateAt(1.5 * ch_Teki1_1_Rt1_10(ti1_1), pt_Leg_Lft)
	g_Leg_Lft = Graphics.FromImage(CanvasWork)
	g_Leg_Lft.Transform = mx_Leg_Lft
	
	'Leg Foot (Left Leg)
   g_Leg_Lft.DrawImage(PicSt3_Fbs0_14.Image,
                       CInt(ch_Teki1_1_Px(ti1_1) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                       - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 10 + 45),
                       ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39,
                       90, 60)
	 
	'Leg Thigh Foot Knee (Left Leg)
	If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= (B720 - 100)) Then
   ' The 66 px piece is centred on the pivot column (Px - 178 - d + 33) and starts 42 px below the
   ' foot's top; its jitter runs along the leg's rotated axis.
   g_Leg_Lft.DrawImage(PicSt3_Fbs0_15.Image,
                       CInt(ch_Teki1_1_Px(ti1_1) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                       - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 10 + 45 + 12),
                       ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 42 - Rnd.Next(12),
                       66, 76)
	Else
   g_Leg_Lft.DrawImage(PicSt3_Fbs0_15.Image,
                       CInt(ch_Teki1_1_Px(ti1_1) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                       - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 60 - 10 + 45 + 12),
                       ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 42,
                       66, 76)
	End If
   
	'--------------------------------------------------------------------------------
	'Teki Leg (Right Leg)
   g_Base.DrawImage(PicSt3_Fbs0_9.Image,
                                            CInt(ch_Teki1_1_Px(ti1_1) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                                            + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 + 10),
                                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27,
                                            180, 90)

	' The right leg base is centred at Px + 175 + d, which is 160 + d right of Px + 15, just as
	' the left leg is 160 + d to its left.
	Dim g_Leg_Rgt As Graphics

	Dim mx_Leg_Rgt As System.Drawing.Drawing2D.Matrix = New _
		System.Drawing.Drawing2D.Matrix

	' The pivot is the right foot's centre, Px + 175 + d, Py - 48.
	Dim pt_Leg_Rgt As New Point(ch_Teki1_1_Px(ti1_1) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
		+ 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 + 10 + 45 + 45,
		   ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 30)
	
	mx_Leg_Rgt.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(ti1_1), pt_Leg_Rgt)
	g_Leg_Rgt = Graphics.FromImage(CanvasWork)
	g_Leg_Rgt.Transform = mx_Leg_Rgt
	
	'Leg Foot (Right Leg)
   g_Leg_Rgt.DrawImage(PicSt3_Fbs0_14.Image,
                       CInt(ch_Teki1_1_Px(ti1_1) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                       + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 + 10 + 45),
                       ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39,
                       90, 60)
	 
	'Leg Thigh Foot Knee (Right Leg)
	If (ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= (B720 - 100)) Then
        g_Leg_Rgt.DrawImage(PicSt3_Fbs0_15.Image,
                            CInt(ch_Teki1_1_Px(ti1_1) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                            + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 + 10 + 45 + 12),
                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 42 - Rnd.Next(12),
                            66, 76)
	Else
        g_Leg_Rgt.DrawImage(PicSt3_Fbs0_15.Image,
                            CInt(ch_Teki1_1_Px(ti1_1) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) _
                            + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 60 + 10 + 45 + 12),
                            ch_Teki1_1_Py(ti1_1) - 15 - 19 - 30 - 26 - 27 + 39 + 42,
                            66, 76)
	End If
                
	' Each Graphics from FromImage and each Matrix holds GDI+ resources and is released here. No
	' drawing follows, so the order of these calls does not change the image.
	g_Leg_Rgt.Dispose()
	mx_Leg_Rgt.Dispose()
	g_Leg_Lft.Dispose()
	mx_Leg_Lft.Dispose()
	g5_Rad1.Dispose()
	mx5.Dispose()
	g2_Rad2.Dispose()
	mx2.Dispose()
	g_Base.Dispose()
End Sub

End Class
