' Handles clicks on two groups of checkable menu items on the main form, opens a version window,
' and releases the form's component container when the form is disposed. Each numeric handler
' copies its fixed number into m_Jiki_Suu when its own item is checked. It then unchecks every
' other item in the group by hand, so the group acts like a radio set. The stage handlers follow
' the same shape: if their item is checked, they call InitData1_1, write m_Back_No, m_GameTime and
' m_Boss_Game_On, and then clear the other stage items.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler in this group keeps the same rule: the clicked item's number goes into
    ''' m_Jiki_Suu, and all fifteen sibling items are set to unchecked, so at most the clicked item
    ''' stays checked. Setting Checked in code does not raise the siblings' Click events, so no
    ''' other handler runs and m_Jiki_Suu is not overwritten by them.
    ''' </summary>
    Private Sub JikiSuu3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu3ToolStripMenuItem.Click
        ' Checked is read as it stands when Click runs. If the item is not checked at that moment,
        ' m_Jiki_Suu keeps its earlier value, but the siblings below are still cleared, which can
        ' leave no item in the group checked.
        If JikiSuu3ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 3
        End If
        ' The list names every sibling except the clicked item. An item added to the group has to
        ' be added to this list in every handler, or it can stay checked beside the newly chosen
        ' one.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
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
    ''' Trace: with item 3 checked and m_Jiki_Suu = 3, clicking item 4 sets m_Jiki_Suu = 4, and the
    ''' list below turns item 3 off, so only item 4 stays checked.
    ''' </summary>
    Private Sub JikiSuu4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu4ToolStripMenuItem.Click
        If JikiSuu4ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 4
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        ' Item 3 appears in this list and item 4 is left out; that and the stored number are the
        ' only differences from the handler above.
        JikiSuu3ToolStripMenuItem.Checked = False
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
    Private Sub JikiSuu5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu5ToolStripMenuItem.Click
        If JikiSuu5ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 5
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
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
    ''' Only the assigned value and the omitted list entry change from handler to handler, so any
    ''' change to the selection logic has to be copied into all of them to keep the group
    ''' consistent.
    ''' </summary>
    Private Sub JikiSuu6ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu6ToolStripMenuItem.Click
        If JikiSuu6ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 6
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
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
    Private Sub JikiSuu7ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu7ToolStripMenuItem.Click
        If JikiSuu7ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 7
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu8ToolStripMenuItem.Click
        If JikiSuu8ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 8
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu9ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu9ToolStripMenuItem.Click
        If JikiSuu9ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 9
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu10ToolStripMenuItem.Click
        If JikiSuu10ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 10
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu20ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' From here the values step past 10 to 20, 50, 100, 500 and 1000. Each is stored exactly as
    ''' written, with no scaling or range check in these handlers.
    ''' </summary>
    Private Sub JikiSuu20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu20ToolStripMenuItem.Click
        If JikiSuu20ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 20
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu50ToolStripMenuItem.Checked = False
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu50ToolStripMenuItem.Click
        If JikiSuu50ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 50
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JIkiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' This item's name is spelled JIkiSuu100, and the Handles clause and every clearing list use
    ''' that same spelling. Renaming the item means updating all of those references together.
    ''' </summary>
    Private Sub JIkiSuu100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JIkiSuu100ToolStripMenuItem.Click
        If JIkiSuu100ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 100
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu500ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu500ToolStripMenuItem.Click
        If JikiSuu500ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 500
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' This is the largest choice. Like the others, it clears the remaining fifteen items, ending
    ''' with item 500.
    ''' </summary>
    Private Sub JikiSuu1000ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click
        If JikiSuu1000ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 1000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
    End Sub

    Private Sub VersionNoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VersionNoToolStripMenuItem.Click
        ' Show returns at once, so the main form keeps running while Version1 is open.
        Version1.Show()
    End Sub
    ''' <summary>
    ''' Choosing a stage restarts play. The data is reset, then the stage fields are set: m_Back_No
    ''' = 2 and m_Boss_Game_On = 0 for this item.
    ''' </summary>
    Private Sub Stage2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage2ToolStripMenuItem.Click
        If Stage2ToolStripMenuItem.Checked = True Then
            ' The three assignments come after this call, so their values are the ones in place
            ' when the handler returns, whatever InitData1_1 does to those fields.
            InitData1_1()
            m_Back_No = 2
            ' m_GameTime is set back to 0 on every stage choice made through these handlers.
            m_GameTime = 0
            m_Boss_Game_On = 0
        End If
        ' The stage group is cleared the same way as the numeric group. All five other stage
        ' items, Stage1 and StageAll included, are unchecked even when this item itself is not
        ' checked.
        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageEiroToolStripMenuItem.Checked = False
        StageBossToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The boss choice differs from Stage2 and Stage3 in two values: m_Back_No is 1, not the
    ''' stage's own number, and m_Boss_Game_On is 1 instead of 0.
    ''' </summary>
    Private Sub StageBossToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageBossToolStripMenuItem.Click
        If StageBossToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 1
            m_GameTime = 0
            m_Boss_Game_On = 1
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageEiroToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Example: picking Stage3 while Boss is checked resets the data, sets m_Back_No = 3, puts
    ''' m_Boss_Game_On back to 0, and then unchecks Boss. So the boss flag does not stay 1 after a
    ''' numbered stage is chosen here.
    ''' </summary>
    Private Sub Stage3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage3ToolStripMenuItem.Click
        If Stage3ToolStripMenuItem.Checked = True Then
            InitData1_1()
            m_Back_No = 3
            m_GameTime = 0
            m_Boss_Game_On = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        StageEiroToolStripMenuItem.Checked = False
        StageBossToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The attribute marks Dispose as non-user code, so the debugger steps over it by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only when disposing is True, meaning the call came from
            ' Dispose rather than the finalizer, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so the base form's own Dispose runs even if disposing a
            ' component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
