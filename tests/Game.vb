<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 from the folder the build lays out and drives it as the program does: frames
''' through Timer1_Tick, keys and mouse through the form's own events.
''' </summary>
Module Game
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Function Start() As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Sub Tick(f As Form1, Optional n As Integer = 1)
        Dim m = GetType(Form1).GetMethod("Timer1_Tick", Flags)
        For i = 1 To n
            m.Invoke(f, {f, EventArgs.Empty})
        Next
    End Sub

    ''' <summary>
    ''' Drives frames, five at a time, until done() holds or at most limit frames have run.
    ''' </summary>
    Sub TickUntil(f As Form1, done As Func(Of Boolean), limit As Integer)
        For t = 0 To limit - 1 Step 5
            If done() Then Return
            Tick(f, 5)
        Next
    End Sub

    Function Field(f As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, Flags).GetValue(f)
    End Function

    Sub SetField(f As Form1, name As String, value As Object)
        GetType(Form1).GetField(name, Flags).SetValue(f, value)
    End Sub

    Function Timer1(f As Form1) As Timer
        Return CType(GetType(Form1).GetProperty("Timer1", Flags).GetValue(f), Timer)
    End Function

    Sub Raise(f As Form1, handler As String, e As EventArgs)
        GetType(Form1).GetMethod(handler, Flags, Nothing, {e.GetType()}, Nothing).Invoke(f, {e})
    End Sub

    Sub KeyDown(f As Form1, key As Keys)
        Raise(f, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub KeyUp(f As Form1, key As Keys)
        Raise(f, "OnKeyUp", New KeyEventArgs(key))
    End Sub
End Module
