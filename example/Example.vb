' Hosts one of each control on one window and prints, one line each, what the controls hand their host.
Module Example
    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind these controls' events. Bright and Buzzer
    ''' have no handlers and are only read by Poll_Tick.
    ''' </summary>
    WithEvents Clock As New LanveFen.AuTimeClock()
    WithEvents Scroll As New LanveFen.DotScroll()
    WithEvents TeamName As New LanveFen.TeamNameDot()
    WithEvents GameTimer As New WinSB2014.TimerCtrlA()
    ReadOnly Bright As New WinSB2014.BrightCtrl()
    ReadOnly Buzzer As New WinSB2014.BuzzerCtrl()
    WithEvents Poll As New Timer() With {.Interval = 100}
    ''' <summary>
    ''' These start at 0, so a first reading prints only when it is not 0.
    ''' </summary>
    Dim LastBright, LastBuzzer, LastAutoRtc As Integer

    Sub Main()
        Dim window As New Form() With {.Text = "Example", .Width = 1000, .Height = 480}
        Dim panel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill}
        panel.Controls.AddRange(New Control() {Clock, Scroll, TeamName, GameTimer, Bright, Buzzer})
        window.Controls.Add(panel)
        AddHandler window.Shown, Sub()
                                     ' TeamNameDot raises no HexChanged at Load, so the host reads both values once shown.
                                     Console.WriteLine("DotScroll " & Scroll._HexValue)
                                     Console.WriteLine("TeamNameDot " & TeamName._HexValue)
                                     ' Polling begins only after the two reads above.
                                     Poll.Start()
                                 End Sub
        Application.Run(window)
    End Sub

    Sub Clock_BT_Click(btName As String) Handles Clock.BT_Click
        ' The stepped time is written back through SetDisValue and re-encoded before _HexValue is
        ' read, so the printed hex follows the click.
        Clock.SetDisValue(Clock._Stime_Value)
        Clock.UpDateHexValue()
        Console.WriteLine("AuTimeClock " & btName & " " & Clock._HexValue)
    End Sub

    Sub GameTimer_Time_Change(timeMode As String, thisTime As DateTime) Handles GameTimer.Time_Change
        Console.WriteLine("TimerCtrlA " & timeMode & " " & thisTime.ToString("HH:mm:ss"))
    End Sub

    Sub GameTimer_Time_Start(isStart As Boolean, status As String) Handles GameTimer.Time_Start
        Console.WriteLine("TimerCtrlA " & isStart & " " & status)
    End Sub

    Sub Scroll_HexChanged(hexValue As String) Handles Scroll.HexChanged
        Console.WriteLine("DotScroll " & hexValue)
    End Sub

    Sub TeamName_HexChanged(hexValue As String) Handles TeamName.HexChanged
        Console.WriteLine("TeamNameDot " & hexValue)
    End Sub

    ' These values have no event: the host polls them.
    Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        Report("BrightCtrl BrightValue", Bright.BrightValue, LastBright)
        Report("BuzzerCtrl BuzzerValue", Buzzer.BuzzerValue, LastBuzzer)
        Report("TimerCtrlA _AUTORTC", GameTimer._AUTORTC, LastAutoRtc)
    End Sub

    ''' <summary>
    ''' Prints only on a change and stores the value ByRef. For example, BrightValue going 0 to 7
    ''' prints "BrightCtrl BrightValue 7" once, and later ticks at 7 print nothing.
    ''' </summary>
    Sub Report(name As String, value As Integer, ByRef last As Integer)
        If value <> last Then Console.WriteLine(name & " " & value)
        last = value
    End Sub
End Module
