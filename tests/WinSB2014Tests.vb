''' <summary>
''' Tests the WinSB2014 controls by hosting each one on HostedTest's window and working child
''' buttons, checkboxes, radio buttons and combo boxes found by name. BrightCtrl and BuzzerCtrl are
''' checked through BrightValue and BuzzerValue. TimerCtrlA is checked through its Time_Change and
''' Time_Start events, which HostTimer records in Log before the test acts. Its one-second step is
''' driven by changing a label rather than by waiting.
''' </summary>
Public Class BrightCtrlTests
    Inherits HostedTest

    <Fact>
    Public Sub ArrowsStepZeroToSevenWithWrapAndAutoGivesEight()
        Dim bright = Host(New BrightCtrl())
        ' One ADD from the start gives 7, and two SUB clicks then end at 1, matching the label.
        Click(bright, "Button_Brightness_ADD")
        Assert.Equal(7, bright.BrightValue)
        Click(bright, "Button_Brightness_SUB")
        Click(bright, "Button_Brightness_SUB")
        Assert.Equal(1, bright.BrightValue)
        Assert.Equal("1", Child(Of Label)(bright, "Label_Brightness").Text)
        Dim auto = Child(Of CheckBox)(bright, "CheckBox_Brightness_auto")
        ' While auto is checked a click gives 8; after unchecking, a click gives 1.
        auto.Checked = True
        Click(bright, "Button_Brightness_SUB")
        Assert.Equal(8, bright.BrightValue)
        auto.Checked = False
        Click(bright, "Button_Brightness_SUB")
        Assert.Equal(1, bright.BrightValue)
    End Sub
End Class

Public Class BuzzerCtrlTests
    Inherits HostedTest

    <Fact>
    Public Sub PressingSendsTheLengthUntilTheTickAndAlarmHoldsOne()
        Dim buzzer = Host(New BuzzerCtrl())
        Dim button = Child(Of Button)(buzzer, "Button_BUZZER")
        ' A press sets 4 and disables the button until the control's own timer returns the value
        ' to 0. The loop pumps messages for up to five seconds.
        button.PerformClick()
        Assert.Equal(4, buzzer.BuzzerValue)
        Assert.False(button.Enabled)
        Dim deadline = Now.AddSeconds(5)
        While buzzer.BuzzerValue <> 0 AndAlso Now < deadline
            Application.DoEvents()
        End While
        Assert.Equal(0, buzzer.BuzzerValue)
        Assert.True(button.Enabled)
        ' BuzzerOnce(2) sets 1 and disables the button; BuzzerOnce(1) sets 2.
        buzzer.BuzzerOnce(2)
        Assert.Equal(1, buzzer.BuzzerValue)
        Assert.False(button.Enabled)
        buzzer.BuzzerOnce(1)
        Assert.Equal(2, buzzer.BuzzerValue)
    End Sub
End Class

Public Class TimerCtrlATests
    Inherits HostedTest
    ''' <summary>
    ''' Log holds one line per event: the mode and time, or the started flag and status.
    ''' </summary>
    Private ReadOnly Log As New List(Of String)
    Private LastTime As DateTime

    Private Function HostTimer() As TimerCtrlA
        Dim timer = Host(New TimerCtrlA())
        AddHandler timer.Time_Change, Sub(mode, time)
                                          Log.Add(mode & " " & time.ToString("HH:mm:ss"))
                                          LastTime = time
                                      End Sub
        AddHandler timer.Time_Start, Sub(isStart, status) Log.Add(isStart & " " & status)
        Return timer
    End Function

    ' The one-second step runs when the seconds label changes.
    Private Shared Sub Tick(timer As TimerCtrlA, Optional times As Integer = 1)
        Dim seconds = Child(Of Label)(timer, "Label_RTC_SS")
        For i = 1 To times
            ' Alternating between a and b makes every assignment a real change.
            seconds.Text = If(seconds.Text = "a", "b", "a")
        Next
    End Sub

    <Fact>
    Public Sub CountDownStepsFromThePresetToZeroThenStops()
        Dim timer = HostTimer()
        ' Preset index 1 is three minutes, logged at once as DW_SET.
        Child(Of ComboBox)(timer, "ComboBox_DW").SelectedIndex = 1
        Assert.Equal("DW_SET 00:03:00", Log.Last())
        Click(timer, "BT_Start")
        Assert.Equal("True Running", Log.Last())
        Tick(timer)
        Assert.Equal("DW_RUN 00:02:59", Log.Last())
        ' 179 more ticks reach zero. The next tick logs Stop, then restores the preset.
        Tick(timer, 179)
        Assert.Equal("DW_RUN 00:00:00", Log.Last())
        Tick(timer)
        Assert.Equal({"False Stop", "DW_SET 00:03:00"}, Log.Skip(Log.Count - 2))
        Assert.Equal("Start", Child(Of Button)(timer, "BT_Start").Text)
    End Sub

    <Fact>
    Public Sub CountUpStepsFromZeroToThePresetThenStops()
        Dim timer = HostTimer()
        ' Choosing up mode logs a zero start before the preset.
        Child(Of RadioButton)(timer, "RadioButton_UP").Checked = True
        Child(Of ComboBox)(timer, "ComboBox_UP").SelectedIndex = 1
        Assert.Equal({"UP_SET 00:00:00", "UP_SET 00:03:00"}, Log)
        Click(timer, "BT_Start")
        Tick(timer)
        Assert.Equal("UP_RUN 00:00:01", Log.Last())
        ' Counting up ends at the preset: 180 ticks reach 00:03:00, and the next one stops.
        Tick(timer, 179)
        Assert.Equal("UP_RUN 00:03:00", Log.Last())
        Tick(timer)
        Assert.Equal({"False Stop", "UP_SET 00:03:00"}, Log.Skip(Log.Count - 2))
    End Sub

    <Fact>
    Public Sub PcTimeReportsTheClockIn24Or12HoursAndOfflineSetsAutoRtc()
        Dim timer = HostTimer()
        ' PC time reports at once with a time within two seconds of now, and Start is hidden.
        Child(Of RadioButton)(timer, "RadioButton_RTC").Checked = True
        Assert.StartsWith("RTC_RUN", Log.Last())
        Assert.InRange(LastTime, Now.AddSeconds(-2), Now)
        Assert.False(Child(Of Button)(timer, "BT_Start").Visible)
        ' Index 1 gives 12-hour time: for example, 15:00 is reported as 03:00.
        Child(Of ComboBox)(timer, "ComboBox_RTC").SelectedIndex = 1
        Tick(timer)
        Dim clock = If(Now.Hour > 12, Now.AddHours(-12), Now)
        Assert.InRange(LastTime, clock.AddSeconds(-2), clock)
        Dim offline = Child(Of CheckBox)(timer, "Timeoff_check")
        offline.Checked = True
        Assert.Equal(8, timer._AUTORTC)
        offline.Checked = False
        Assert.Equal(0, timer._AUTORTC)
    End Sub

    <Fact>
    Public Sub CodeSetsTheTimeChoosesTheModeAndRunsPausesAndResets()
        Dim timer = HostTimer()
        ' True sets the preset; False below changes the running value, logged as RUN_SET.
        timer.Set_Time_Value(DateTime.MinValue.AddMinutes(2), True)
        Assert.Equal("DW_SET 00:02:00", Log.Last())
        Assert.Equal("02", Child(Of Label)(timer, "Label_SDWTIME_MM").Text)
        timer.Time_Run()
        Tick(timer)
        Assert.Equal("DW_RUN 00:01:59", Log.Last())
        timer.Set_Time_Value(DateTime.MinValue.AddSeconds(30), False)
        Assert.Equal("RUN_SET 00:00:30", Log.Last())
        timer.Time_Pause()
        ' While paused a tick logs nothing, so Paused stays last. Run resumes from 30 to 29.
        Tick(timer)
        Assert.Equal("False Paused", Log.Last())
        timer.Time_Run()
        Tick(timer)
        Assert.Equal("DW_RUN 00:00:29", Log.Last())
        timer.Time_Pause()
        ' Reset restores the preset of 2:00, not the 30 seconds set while running.
        timer.Time_Reset()
        Assert.Equal({"False Reset", "DW_SET 00:02:00"}, Log.Skip(Log.Count - 2))
        timer.Up_Checked()
        Assert.Equal("UP_SET 00:00:00", Log.Last())
        Assert.True(Child(Of ComboBox)(timer, "ComboBox_UP").Visible)
        timer.Rtc_Checked()
        Assert.StartsWith("RTC_RUN", Log.Last())
        Dim count = Log.Count
        ' In PC time mode Set_Time_Value raises nothing, and pausing leaves the mode buttons
        ' enabled.
        timer.Set_Time_Value(DateTime.MinValue.AddMinutes(5), True)
        Assert.Equal(count, Log.Count)
        timer.Time_Pause()
        Assert.True(Child(Of RadioButton)(timer, "RadioButton_DW").Enabled)
        timer.Dw_Checked()
        Assert.Equal("DW_SET 00:02:00", Log.Last())
        timer.Time_Run()
        ' 120 ticks reach zero and the next tick stops. Pause then Run starts over from the
        ' preset.
        Tick(timer, 120)
        Tick(timer)
        timer.Time_Pause()
        timer.Time_Run()
        Tick(timer)
        Assert.Equal("DW_RUN 00:01:59", Log.Last())
    End Sub

    <Fact>
    Public Sub RunningAndPausedLockTheModeWhileStopAndResetUnlockIt()
        Dim timer = HostTimer()
        Dim modes = {"RadioButton_DW", "RadioButton_UP", "RadioButton_RTC", "ComboBox_DW", "ComboBox_UP", "ComboBox_RTC"}
        Dim reset = Child(Of Button)(timer, "BT_Reset")
        Dim unlocked = Function() modes.Count(Function(name) Child(Of Control)(timer, name).Enabled)
        Click(timer, "BT_Start")
        ' Running locks all six mode controls and the reset button.
        Assert.Equal(0, unlocked())
        Assert.False(reset.Enabled)
        ' Time_Reset while running is ignored.
        timer.Time_Reset()
        Assert.Equal("True Running", Log.Last())
        ' A second Start click pauses: the modes stay locked, but Reset is enabled.
        Click(timer, "BT_Start")
        Assert.Equal(0, unlocked())
        Assert.True(reset.Enabled)
        Click(timer, "BT_Reset")
        Assert.Equal(6, unlocked())
        Click(timer, "BT_Start")
        Assert.Equal(0, unlocked())
        ' One tick ends this run, and stopping unlocks all six controls as Reset does.
        Tick(timer)
        Assert.Equal(6, unlocked())
    End Sub
End Class
