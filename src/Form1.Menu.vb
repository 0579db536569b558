' Menu and mouse-click handlers that turn the user's choices into the form's shared game settings:
' fields such as m_Jiki_No, m_Back_No, m_GameTime, the 0/1 display flags and Timer1's interval and
' running state. Most menu groups act like radio sets. If the clicked item is checked when its
' handler runs, the handler writes its value and then unchecks the sibling items. Single on/off
' items instead copy their Checked state into a 0/1 flag. The stage items also call InitData1_1
' and reset the clock and boss mode. Form1_Click works only while mouse play is on, and the result
' of a click depends on which m_GameTime window the game is in and on three click counters kept
' between clicks.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each click on the form surface. Click_Shot_No, Click_Boss_Game_On_No and
    ''' Click_Jiki_No are form fields, so their counts carry from one click to the next. Each
    ''' counter advances only inside its own m_GameTime window. The blocks that read Click_Shot_No
    ''' run on every click, whatever the time. The blocks run top to bottom, so the last block that
    ''' writes m_Jiki_No in a call decides the ship type.
    ''' </summary>
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles Me.Click

        ' While m_Mouse_On is anything other than 1 (it is set by the MousePlay menu items), a
        ' click changes nothing at all.
        If m_Mouse_On = 1 Then

            ' The shot counter advances only while m_GameTime is between 291 and 4900 inclusive.
            ' Outside that window a click does not move the counter, but the blocks below still
            ' re-apply the settings for its current value.
            If (m_GameTime >= 291) And (m_GameTime <= 4900) Then

                Click_Shot_No += 1

            End If

            ' Counters 0 and 1 give the same result: shot number 1 and ship type 1. Each of these
            ' blocks sets the display flag to 1, so a mouse-play click turns the shot back on
            ' after ShotOff has cleared it.
            If Click_Shot_No = 0 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1  'ショット表示する

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 1

            End If

            If Click_Shot_No = 1 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 1

            End If


            ' Counters 2, 3 and 4 keep shot number 1 and select ship types 2, 3 and 4, so inside
            ' the shot window successive clicks step through the four ship types.
            If Click_Shot_No = 2 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 2

            End If

            If Click_Shot_No = 3 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 3

            End If


            If Click_Shot_No = 4 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 4

            End If

            If Click_Shot_No = 5 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 5

            End If

            If Click_Shot_No = 6 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 6

            End If

            If Click_Shot_No = 7 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 7

            End If

            If Click_Shot_No = 8 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 8

            End If

            If Click_Shot_No = 9 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 9

            End If

            If Click_Shot_No = 10 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 10

            End If

            If Click_Shot_No = 11 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 11

            End If

            If Click_Shot_No = 12 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1

                ch_Jiki1_1_Shot1_1_No = 12

            End If

            ' This block wraps the counter once it reaches 5 or more, leaving shot number 1, ship
            ' type 1 and counter 0. Example inside the window: four clicks take the counter to 1,
            ' 2, 3 and 4 and give types 1 to 4. The fifth click raises it to 5, and this block,
            ' which runs after the block for 5, leaves shot 1, type 1 and counter 0. The sixth
            ' click then gives counter 1, type 1.
            If Click_Shot_No >= 5 Then

                ch_Jiki1_1_Shot1_1_Py_Ft = 1  'ショット表示する

                ch_Jiki1_1_Shot1_1_No = 1

                m_Jiki_No = 1

                Click_Shot_No = 0

            End If

            ' This is the boss-mode window, m_GameTime from -999 to 0. The time 0 that Stage1 and
            ' StageEiro set lies inside it, so clicks just after choosing those stages toggle boss
            ' mode.
            If (m_GameTime >= -999) And (m_GameTime <= 0) Then

                ' Odd counts switch boss mode on and even counts switch it off, so each click in
                ' the window flips it: 1 on, 2 off, 3 on, 4 off, 5 on, 6 off.
                Click_Boss_Game_On_No += 1

                If Click_Boss_Game_On_No = 0 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 1 Then m_Boss_Game_On = 1

                If Click_Boss_Game_On_No = 2 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 3 Then m_Boss_Game_On = 1

                If Click_Boss_Game_On_No = 4 Then m_Boss_Game_On = 0
                If Click_Boss_Game_On_No = 5 Then m_Boss_Game_On = 1

                If Click_Boss_Game_On_No = 6 Then m_Boss_Game_On = 0

                ' At 6 the mode has just been set off, and the counter goes back to 0. The next
                ' click makes it 1 and switches the mode on again, so the on/off alternation
                ' carries on without a break across the wrap.
                If Click_Boss_Game_On_No >= 6 Then Click_Boss_Game_On_No = 0


            End If

            ' This is the ship-type window, m_GameTime from 1 to 200. It does not overlap the shot
            ' window, but it comes after the shot blocks, so in this window its m_Jiki_No replaces
            ' the type those blocks set in the same call.
            If (m_GameTime >= 1) And (m_GameTime <= 200) Then

                ' Counts 1 to 4 and 5 to 8 both map to types 1 to 4, giving two full passes
                ' through the four types before the reset below.
                Click_Jiki_No += 1

                If Click_Jiki_No = 0 Then m_Jiki_No = 1

                If Click_Jiki_No = 1 Then m_Jiki_No = 1

                If Click_Jiki_No = 2 Then m_Jiki_No = 2

                If Click_Jiki_No = 3 Then m_Jiki_No = 3

                If Click_Jiki_No = 4 Then m_Jiki_No = 4


                If Click_Jiki_No = 5 Then m_Jiki_No = 1

                If Click_Jiki_No = 6 Then m_Jiki_No = 2

                If Click_Jiki_No = 7 Then m_Jiki_No = 3

                If Click_Jiki_No = 8 Then m_Jiki_No = 4

                ' On the ninth click the counter is 9 and none of the mappings above match, so
                ' m_Jiki_No keeps the value the shot blocks set earlier in this call. The counter
                ' then returns to 0, and the tenth click selects type 1.
                If Click_Jiki_No >= 9 Then Click_Jiki_No = 0


            End If


        End If

    End Sub

    ''' <summary>
    ''' Close goes through the normal form-closing path, so any FormClosing and FormClosed handlers
    ''' on the form still run before it goes away.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()  'フォームを閉じる

    End Sub


    ''' <summary>
    ''' The stage items form a radio group. The reset happens only if the item is checked when this
    ''' handler runs. The siblings are unchecked either way, so if the click leaves this item
    ''' unchecked, no stage item stays checked and the game state is left as it was.
    ''' </summary>
    Private Sub Stage1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage1ToolStripMenuItem.Click

        If Me.Stage1ToolStripMenuItem.Checked = True Then

            InitData1_1()  '  1-1データの初期化処理のサブルーチン

            ' These three fields are written after InitData1_1, so their values here take effect
            ' even if that routine assigns the same fields.
            m_Back_No = 1  '背景１番目にする

            ' Restarting the clock at 0 places the game before both the 1 to 200 ship-type window
            ' and the 291 to 4900 shot window that Form1_Click uses.
            m_GameTime = 0

            m_Boss_Game_On = 0  'ボスゲームモードはOffにする

        End If

        Stage2ToolStripMenuItem.Checked = False

        Stage3ToolStripMenuItem.Checked = False

        StageEiroToolStripMenuItem.Checked = False

        StageBossToolStripMenuItem.Checked = False

        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' This item follows the same reset and radio pattern as Stage1, with background 4 instead of
    ''' 1.
    ''' </summary>
    Private Sub StageEiroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageEiroToolStripMenuItem.Click

        If Me.StageEiroToolStripMenuItem.Checked = True Then

            InitData1_1()  '  1-1データの初期化処理のサブルーチン

            m_Back_No = 4  '背景4番目にする

            m_GameTime = 0

            m_Boss_Game_On = 0  'ボスゲームモードはOffにする

        End If

        Stage1ToolStripMenuItem.Checked = False

        Stage2ToolStripMenuItem.Checked = False

        Stage3ToolStripMenuItem.Checked = False

        StageBossToolStripMenuItem.Checked = False

        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' This item follows the same reset pattern, with background 0 and a start time below zero.
    ''' </summary>
    Private Sub StageAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageAllToolStripMenuItem.Click

        If Me.StageAllToolStripMenuItem.Checked = True Then

            InitData1_1()  '  1-1データの初期化処理のサブルーチン

            m_Back_No = 0  '背景0番目にする

            ' -1200 is below the -999 lower bound of Form1_Click's boss window, so clicks do not
            ' toggle boss mode until m_GameTime is within -999 to 0.
            m_GameTime = -1200

            m_Boss_Game_On = 0  'ボスゲームモードはOffにする

        End If

        Stage1ToolStripMenuItem.Checked = False

        Stage2ToolStripMenuItem.Checked = False

        Stage3ToolStripMenuItem.Checked = False

        StageEiroToolStripMenuItem.Checked = False

        StageBossToolStripMenuItem.Checked = False

    End Sub


    ''' <summary>
    ''' This is the ship-type radio group. Form1_Click also writes m_Jiki_No and leaves these check
    ''' marks as they are, so after mouse clicks the checked item and the active type can differ.
    ''' </summary>
    Private Sub JikiType1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType1ToolStripMenuItem.Click

        If Me.JikiType1ToolStripMenuItem.Checked = True Then

            m_Jiki_No = 1

        End If

        JikiType2ToolStripMenuItem.Checked = False

        JikiType3ToolStripMenuItem.Checked = False

        JikiType4ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Type 2 follows the same pattern; only the value written and the list of siblings to uncheck
    ''' change.
    ''' </summary>
    Private Sub JikiType2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType2ToolStripMenuItem.Click

        If Me.JikiType2ToolStripMenuItem.Checked = True Then

            m_Jiki_No = 2

        End If

        JikiType1ToolStripMenuItem.Checked = False

        JikiType3ToolStripMenuItem.Checked = False

        JikiType4ToolStripMenuItem.Checked = False

    End Sub

    Private Sub JikiType3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType3ToolStripMenuItem.Click

        If Me.JikiType3ToolStripMenuItem.Checked = True Then

            m_Jiki_No = 3

        End If

        JikiType1ToolStripMenuItem.Checked = False

        JikiType2ToolStripMenuItem.Checked = False

        JikiType4ToolStripMenuItem.Checked = False

    End Sub

    Private Sub JikiType4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType4ToolStripMenuItem.Click

        If Me.JikiType4ToolStripMenuItem.Checked = True Then

            m_Jiki_No = 4

        End If

        JikiType1ToolStripMenuItem.Checked = False

        JikiType2ToolStripMenuItem.Checked = False

        JikiType3ToolStripMenuItem.Checked = False

    End Sub


    ''' <summary>
    ''' This is the interval radio group for Timer1, with values in milliseconds. If the click
    ''' leaves this item unchecked, Interval stays as it was and the other items are still cleared,
    ''' so no item in the group shows the interval still in use.
    ''' </summary>
    Private Sub Timer5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer5ToolStripMenuItem.Click

        If Me.Timer5ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 5   'タイマー1のインターバルを5にする

        End If

        Timer10ToolStripMenuItem.Checked = False  'Time 10Msecのチェックを外す

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Each interval handler repeats this shape, with its own value and a hand-written list of the
    ''' other interval items. Adding a new interval means adding it to every handler's list.
    ''' </summary>
    Private Sub Timer10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer10ToolStripMenuItem.Click

        If Me.Timer10ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 10   'タイマー1のインターバルを10にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer15ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer15ToolStripMenuItem.Click

        If Me.Timer15ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 15   'タイマー1のインターバルを15にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer20ToolStripMenuItem.Click

        If Me.Timer20ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 20   'タイマー1のインターバルを20にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer25ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer25ToolStripMenuItem.Click

        If Me.Timer25ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 25   'タイマー1のインターバルを25にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub


    Private Sub Timer30ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer30ToolStripMenuItem.Click

        If Me.Timer30ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 30   'タイマー1のインターバルを30にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer35ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer35ToolStripMenuItem.Click

        If Me.Timer35ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 35   'タイマー1のインターバルを35にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer40ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer40ToolStripMenuItem.Click

        If Me.Timer40ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 40   'タイマー1のインターバルを40にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer45ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer45ToolStripMenuItem.Click

        If Me.Timer45ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 45   'タイマー1のインターバルを45にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False


    End Sub

    Private Sub Timer50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer50ToolStripMenuItem.Click

        If Me.Timer50ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 50   'タイマー1のインターバルを50にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' From 50 upward the items step by 10 ms instead of 5: 60, 70, 80, 90 and 100.
    ''' </summary>
    Private Sub Timer60ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer60ToolStripMenuItem.Click

        If Me.Timer60ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 60   'タイマー1のインターバルを60にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer70ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer70ToolStripMenuItem.Click

        If Me.Timer70ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 70   'タイマー1のインターバルを70にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer80ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer80ToolStripMenuItem.Click

        If Me.Timer80ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 80   'タイマー1のインターバルを80にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer90ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer90ToolStripMenuItem.Click

        If Me.Timer90ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 90   'タイマー1のインターバルを90にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False

    End Sub

    Private Sub Timer100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer100ToolStripMenuItem.Click

        If Me.Timer100ToolStripMenuItem.Checked = True Then

            Timer1.Interval = 100   'タイマー1のインターバルを100にする

        End If

        Timer5ToolStripMenuItem.Checked = False  'Time 5Msecのチェックを外す

        Timer10ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sizable brings back the caption bar and a frame the user can drag to resize the window.
    ''' </summary>
    Private Sub TitleBarOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOnToolStripMenuItem.Click

        If Me.TitleBarOnToolStripMenuItem.Checked = True Then

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable  'ウィンドウサイズフレ－ム表示する

        End If

        TitleBarOffToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' None removes the caption, the frame and the control box. The window can then no longer be
    ''' moved or closed from a title bar, but the Exit menu item still closes it.
    ''' </summary>
    Private Sub TitleBarOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOffToolStripMenuItem.Click

        If Me.TitleBarOffToolStripMenuItem.Checked = True Then

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None  'タイトルバー表示　なし

        End If

        TitleBarOnToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' The flag set here can be changed again by Form1_Click, which writes 1 on any mouse-play
    ''' click whatever these check marks say.
    ''' </summary>
    Private Sub ShotOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotOnToolStripMenuItem.Click

        If Me.ShotOnToolStripMenuItem.Checked = True Then

            ch_Jiki1_1_Shot1_1_Py_Ft = 1

        End If

        ShotOffToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' A 0 set here lasts only until the next form click with mouse play on.
    ''' </summary>
    Private Sub ShotOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotOffToolStripMenuItem.Click

        If Me.ShotOffToolStripMenuItem.Checked = True Then

            ch_Jiki1_1_Shot1_1_Py_Ft = 0

        End If

        ShotOnToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' m_Mouse_On is the gate checked at the top of Form1_Click, so this choice turns all
    ''' click-driven shot, boss and ship-type changes on or off.
    ''' </summary>
    Private Sub MousePlayOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOnToolStripMenuItem.Click

        If Me.MousePlayOnToolStripMenuItem.Checked = True Then

            m_Mouse_On = 1

        End If

        MousePlayOffToolStripMenuItem.Checked = False

    End Sub

    Private Sub MousePlayOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOffToolStripMenuItem.Click

        If Me.MousePlayOffToolStripMenuItem.Checked = True Then

            m_Mouse_On = 0

        End If

        MousePlayOnToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' This is a single toggle rather than a group: the flag mirrors Checked, 1 when checked and 0
    ''' when not, so there are no siblings to clear.
    ''' </summary>
    Private Sub ScoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScoreToolStripMenuItem.Click

        If Me.ScoreToolStripMenuItem.Checked = True Then

            m_Score_On = 1

        End If

        ' Checked is Boolean, so exactly one of these two Ifs runs and the flag always ends up
        ' matching the check mark.
        If Me.ScoreToolStripMenuItem.Checked = False Then

            m_Score_On = 0

        End If

    End Sub

    ''' <summary>
    ''' The gauge flag follows the same mirror rule: it is 1 while the item is checked and 0
    ''' otherwise.
    ''' </summary>
    Private Sub JikiSuuGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuuGageToolStripMenuItem.Click

        If Me.JikiSuuGageToolStripMenuItem.Checked = True Then

            m_Jiki_Suu_Gage_On = 1

        End If

        If Me.JikiSuuGageToolStripMenuItem.Checked = False Then

            m_Jiki_Suu_Gage_On = 0

        End If

    End Sub

    ''' <summary>
    ''' The circle-line gauge flag uses the same mirror rule, with no sibling items to clear.
    ''' </summary>
    Private Sub CircleLineGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CircleLineGageToolStripMenuItem.Click

        If Me.CircleLineGageToolStripMenuItem.Checked = True Then

            m_Gage_On = 1

        End If

        If Me.CircleLineGageToolStripMenuItem.Checked = False Then

            m_Gage_On = 0

        End If

    End Sub

    ''' <summary>
    ''' Timer1.Enabled is set to the opposite of the check mark. Interval is not touched, so when
    ''' the timer resumes it runs at the last interval chosen from the menu.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click

        If Me.StopToolStripMenuItem.Checked = True Then

            Me.Timer1.Enabled = False  'タイマー1を停止する

        End If

        If Me.StopToolStripMenuItem.Checked = False Then

            Me.Timer1.Enabled = True  'タイマー1を動作する

        End If

    End Sub

    ''' <summary>
    ''' The wallpaper on/off pair acts as a two-item radio set. Only the handler whose item ends up
    ''' checked writes m_Kabegami00_On.
    ''' </summary>
    Private Sub KabegamiOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KabegamiOnToolStripMenuItem.Click

        If Me.KabegamiOnToolStripMenuItem.Checked = True Then

            m_Kabegami00_On = 1

        End If

        KabegamiOffToolStripMenuItem.Checked = False

    End Sub

    Private Sub KabegamiOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KabegamiOffToolStripMenuItem.Click

        If Me.KabegamiOffToolStripMenuItem.Checked = True Then

            m_Kabegami00_On = 0

        End If

        KabegamiOnToolStripMenuItem.Checked = False

    End Sub


    ''' <summary>
    ''' The background on/off pair follows the same two-item pattern for m_Back_On.
    ''' </summary>
    Private Sub BackOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackOnToolStripMenuItem.Click

        If Me.BackOnToolStripMenuItem.Checked = True Then

            m_Back_On = 1

        End If

        BackOffToolStripMenuItem.Checked = False

    End Sub

    Private Sub BackOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackOffToolStripMenuItem.Click

        If Me.BackOffToolStripMenuItem.Checked = True Then

            m_Back_On = 0

        End If

        BackOnToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' m_Screen_No is 0 for normal and 1 for wide, and each item unchecks only its single partner.
    ''' </summary>
    Private Sub NormalScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NormalScreenToolStripMenuItem.Click

        If Me.NormalScreenToolStripMenuItem.Checked = True Then

            m_Screen_No = 0

        End If

        WideScreenToolStripMenuItem.Checked = False

    End Sub

    Private Sub WideScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WideScreenToolStripMenuItem.Click

        If Me.WideScreenToolStripMenuItem.Checked = True Then

            m_Screen_No = 1

        End If

        NormalScreenToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' m_Teki_Bakuen_On mirrors this item's check mark, 1 when checked and 0 when not.
    ''' </summary>
    Private Sub HahenenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HahenenToolStripMenuItem.Click

        If Me.HahenenToolStripMenuItem.Checked = True Then

            m_Teki_Bakuen_On = 1

        End If

        If Me.HahenenToolStripMenuItem.Checked = False Then

            m_Teki_Bakuen_On = 0

        End If

    End Sub


    ''' <summary>
    ''' m_SpeedUp_On mirrors the check mark in the same way.
    ''' </summary>
    Private Sub SpeedUpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeedUpToolStripMenuItem.Click

        If Me.SpeedUpToolStripMenuItem.Checked = True Then

            m_SpeedUp_On = 1

        End If

        If Me.SpeedUpToolStripMenuItem.Checked = False Then

            m_SpeedUp_On = 0

        End If

    End Sub

    ''' <summary>
    ''' m_Muteki_Mode mirrors the check mark, 1 when checked and 0 when not.
    ''' </summary>
    Private Sub MutekiModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MutekiModeToolStripMenuItem.Click

        If Me.MutekiModeToolStripMenuItem.Checked = True Then

            m_Muteki_Mode = 1

        End If

        If Me.MutekiModeToolStripMenuItem.Checked = False Then

            m_Muteki_Mode = 0

        End If

    End Sub

    ''' <summary>
    ''' m_Itemu_On mirrors the check mark in the same way.
    ''' </summary>
    Private Sub ItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemToolStripMenuItem.Click

        If Me.ItemToolStripMenuItem.Checked = True Then

            m_Itemu_On = 1

        End If

        If Me.ItemToolStripMenuItem.Checked = False Then

            m_Itemu_On = 0

        End If

    End Sub

    ''' <summary>
    ''' This is the radio group for m_Jiki_Suu, and 0 is a valid choice. Each handler lists the
    ''' other fifteen count items by hand (0 to 10, 20, 50, 100, 500 and 1000, with JIkiSuu100
    ''' spelled as it stands), so adding a count means adding it to each handler's list.
    ''' </summary>
    Private Sub JikiSuu0ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu0ToolStripMenuItem.Click

        If Me.JikiSuu0ToolStripMenuItem.Checked = True Then

            m_Jiki_Suu = 0

        End If

        JikiSuu1ToolStripMenuItem.Checked = False

        JikiSuu2ToolStripMenuItem.Checked = False

        JikiSuu3ToolStripMenuItem.Checked = False

        JikiSuu4ToolStripMenuItem.Checked = False

        JikiSuu5ToolStripMenuItem.Checked = False

        JikiSuu6ToolStripMenuItem.Checked = False

        JikiSuu7ToolStripMenuItem.Checked = False

        JikiSuu8ToolStripMenuItem.Checked = False

        JikiSuu9ToolStripMenuItem.Checked = False

        JikiSuu10ToolStripMenuItem.Checked = False

        JikiSuu20ToolStripMenuItem.Checked = False

        JikiSuu50ToolStripMenuItem.Checked = False

        JIkiSuu100ToolStripMenuItem.Checked = False

        JikiSuu500ToolStripMenuItem.Checked = False

        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Count 1 follows the same pattern, writing 1 and clearing the other count items.
    ''' </summary>
    Private Sub JikiSuu1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu1ToolStripMenuItem.Click

        If Me.JikiSuu1ToolStripMenuItem.Checked = True Then

            m_Jiki_Suu = 1

        End If

        JikiSuu0ToolStripMenuItem.Checked = False

        JikiSuu2ToolStripMenuItem.Checked = False

        JikiSuu3ToolStripMenuItem.Checked = False

        JikiSuu4ToolStripMenuItem.Checked = False

        JikiSuu5ToolStripMenuItem.Checked = False

        JikiSuu6ToolStripMenuItem.Checked = False

        JikiSuu7ToolStripMenuItem.Checked = False

        JikiSuu8ToolStripMenuItem.Checked = False

        JikiSuu9ToolStripMenuItem.Checked = False

        JikiSuu10ToolStripMenuItem.Checked = False

        JikiSuu20ToolStripMenuItem.Checked = False

        JikiSuu50ToolStripMenuItem.Checked = False

        JIkiSuu100ToolStripMenuItem.Checked = False

        JikiSuu500ToolStripMenuItem.Checked = False

        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Count 2 follows the same pattern. As in the other items, m_Jiki_Suu is written only when
    ''' this item ends up checked.
    ''' </summary>
    Private Sub JikiSuu2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu2ToolStripMenuItem.Click

        If Me.JikiSuu2ToolStripMenuItem.Checked = True Then

            m_Jiki_Suu = 2

        End If

        JikiSuu0ToolStripMenuItem.Checked = False

        JikiSuu1ToolStripMenuItem.Checked = False

        JikiSuu3ToolStripMenuItem.Checked = False

        JikiSuu4ToolStripMenuItem.Checked = False

        JikiSuu5ToolStripMenuItem.Checked = False

        JikiSuu6ToolStripMenuItem.Checked = False

        JikiSuu7ToolStripMenuItem.Checked = False

        JikiSuu8ToolStripMenuItem.Checked = False

        JikiSuu9ToolStripMenuItem.Checked = False

        JikiSuu10ToolStripMenuItem.Checked = False

        JikiSuu20ToolStripMenuItem.Checked = False

        JikiSuu50ToolStripMenuItem.Checked = False

        JIkiSuu100ToolStripMenuItem.Checked = False

        JikiSuu500ToolStripMenuItem.Checked = False

        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

End Class
