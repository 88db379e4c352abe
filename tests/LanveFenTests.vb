''' <summary>
''' Tests the LanveFen display controls by hosting each one on HostedTest's shown window. Each test
''' drives the control through its public methods or through child buttons and text boxes found by
''' name. It then checks the shown text, the hex string, the stored values and the raised events.
''' AuTimeClock's groups Dis8Seg1 to Dis8Seg3 are stepped by their own BT_ADD and BT_SUB buttons.
''' TeamNameDot and DotScroll save text to a file in the per-test folder, so a second control with
''' the same title or name loads what the first one saved.
''' </summary>
Public Class Dis8SegTests
    Inherits HostedTest

    <Fact>
    Public Sub UpDateHexValueShowsTheNumberAndEncodesMaskAndPoints()
        ' Four digits pad 305 on the left to "0305". The hex holds four pairs, and turning
        ' isZeroMask off changes only the first pair, from 0A to 00.
        Dim seg = Host(New Dis8Seg With {.DisNumBit = 4})
        seg.NumValueEqu(305)
        seg.PointCtrl(1, False)
        seg.UpDateHexValue()
        Assert.Equal("0305", Child(Of Label)(seg, "LB_Value").Text)
        Assert.Equal("0A130005", seg._Hex_Value)
        seg.isZeroMask = False
        seg.UpDateHexValue()
        Assert.Equal("00130005", seg._Hex_Value)
        ' Ten nines would overflow Integer, so a ten-digit group reports Integer.MaxValue as
        ' MaxNum and still shows ten digits in full.
        seg.DisNumBit = 10
        Assert.Equal(Integer.MaxValue, seg.MaxNum)
        seg.NumValueEqu(1234567890)
        seg.UpDateHexValue()
        Assert.Equal("1234567890", Child(Of Label)(seg, "LB_Value").Text)
    End Sub

    <Fact>
    Public Sub ButtonsStepTheValueInAutoModeOrRaiseTheStep()
        ' In auto mode the buttons step Num_Value themselves and raise nothing: 0+2=2, 2+2=4, then
        ' 4-3=1.
        Dim seg = Host(New Dis8Seg With {.isButtonAutoDO = True, .MaxNum = 5, .AddNum = 2, .SubNum = 3})
        Dim raised As New List(Of String)
        AddHandler seg.ADD_Button_Click, Sub(n) raised.Add("+" & n)
        AddHandler seg.SUB_Button_Click, Sub(n) raised.Add("-" & n)
        Click(seg, "BT_ADD")
        Click(seg, "BT_ADD")
        Assert.Equal(4, seg.Num_Value)
        Click(seg, "BT_SUB")
        Assert.Equal(1, seg.Num_Value)
        Assert.Empty(raised)
        ' With auto mode off, clicks only raise the step sizes, and Num_Value stays 1.
        seg.isButtonAutoDO = False
        Click(seg, "BT_ADD")
        Click(seg, "BT_SUB")
        Assert.Equal({"+2", "-3"}, raised)
        Assert.Equal(1, seg.Num_Value)
    End Sub

    <Fact>
    Public Sub StepsStopAtMaxAndMinWhileEqualsTakesAnyValueOfTheDigits()
        Dim seg = Host(New Dis8Seg With {.DisNumBit = 2, .MaxNum = 9, .MinNum = 2})
        seg.NumValueEqu(8)
        ' A step past MaxNum is refused whole, not clamped: 8+2=10 exceeds 9 and leaves 8, while
        ' 8+1=9 is taken.
        seg.NumValueAdd(2)
        Assert.Equal(8, seg.Num_Value)
        seg.NumValueAdd(1)
        Assert.Equal(9, seg.Num_Value)
        seg.NumValueEqu(3)
        ' The same holds below MinNum: 3-2=1 is under 2 and leaves 3, while 3-1=2 is taken.
        seg.NumValueSub(2)
        Assert.Equal(3, seg.Num_Value)
        seg.NumValueSub(1)
        Assert.Equal(2, seg.Num_Value)
        ' NumValueEqu ignores MinNum and MaxNum and checks only the digit count. So 99 is taken,
        ' while 100 and -1 are refused.
        seg.NumValueEqu(99)
        Assert.Equal(99, seg.Num_Value)
        seg.NumValueEqu(100)
        seg.NumValueEqu(-1)
        Assert.Equal(99, seg.Num_Value)
    End Sub

    <Fact>
    Public Sub PointsOutsideTheGroupAreIgnoredAndAHiddenGroupGivesNoHex()
        Dim seg = Host(New Dis8Seg With {.DisNumBit = 3})
        ' Indexes -1 and 9 lie outside a three-digit group and are ignored without error.
        seg.PointCtrl(-1, False)
        seg.PointCtrl(9, False)
        seg.UpDateHexValue()
        Assert.Equal("0A0A00", seg._Hex_Value)
        seg.NumValueEqu(7)
        ' A hidden group still updates its label but leaves _Hex_Value empty.
        seg.Visible = False
        seg.UpDateHexValue()
        Assert.Equal("007", Child(Of Label)(seg, "LB_Value").Text)
        Assert.Equal("", seg._Hex_Value)
    End Sub
End Class

Public Class AuTimeClockTests
    Inherits HostedTest

    <Fact>
    Public Sub EachLayoutShowsTheTimeAndJoinsItsVisibleGroups()
        Dim clock = Host(New AuTimeClock With {.ms_num = 500})
        ' There is one expected string per DisType 1 to 6, for 69 seconds with ms_num 500. Layouts
        ' 1 and 2 give 12 hex digits, layouts 3 to 5 give 8, and layout 6 gives 10.
        Dim expected = {"0A1000011009", "000110090500", "0A100001", "0A011009", "16090500", "0000011009"}
        For type = 1 To 6
            clock.DisType = type
            clock.SetPointValue(True, False, True, True, False, True)
            clock.SetDisValue(DateTime.MinValue.AddSeconds(69))
            clock.UpDateHexValue()
            Assert.Equal(expected(type - 1), clock._HexValue)
        Next
    End Sub

    <Fact>
    Public Sub DigitButtonsStepTheTimeAndRaiseBtClick()
        Dim clock = Host(New AuTimeClock With {.DisType = 1})
        Dim names As New List(Of String)
        AddHandler clock.BT_Click, Sub(name) names.Add(name)
        Dim groups = {"Dis8Seg1", "Dis8Seg2", "Dis8Seg3"}
        ' Groups 1 to 3 step hours, minutes and seconds by one. Each click raises BT_Click naming
        ' its unit and direction, in click order.
        For Each group In groups
            Click(Child(Of Dis8Seg)(clock, group), "BT_ADD")
        Next
        Assert.Equal(DateTime.MinValue.Add(New TimeSpan(1, 1, 1)), clock._Stime_Value)
        For Each group In groups
            Click(Child(Of Dis8Seg)(clock, group), "BT_SUB")
        Next
        Assert.Equal(DateTime.MinValue, clock._Stime_Value)
        Assert.Equal({"HH_ADD", "MM_ADD", "SS_ADD", "HH_SUB", "MM_SUB", "SS_SUB"}, names)
    End Sub

    <Fact>
    Public Sub StepsStopBelowTheLayoutMaximumAndAtZero()
        ' Layout 5 lets seconds reach 99: from 98 the first click gives 99, and the second is
        ' refused.
        Dim clock = Host(New AuTimeClock With {.DisType = 5})
        Dim names As New List(Of String)
        AddHandler clock.BT_Click, Sub(name) names.Add(name)
        Dim seconds = Child(Of Dis8Seg)(clock, "Dis8Seg3")
        clock.SetDisValue(DateTime.MinValue.AddSeconds(98))
        Click(seconds, "BT_ADD")
        Click(seconds, "BT_ADD")
        Assert.Equal(DateTime.MinValue.AddSeconds(99), clock._Stime_Value)
        clock.DisType = 1
        clock.SetDisValue(DateTime.MinValue.AddMinutes(59))
        ' The hours group cannot go below zero, so 59 minutes stay unchanged.
        Click(Child(Of Dis8Seg)(clock, "Dis8Seg1"), "BT_SUB")
        Assert.Equal(DateTime.MinValue.AddMinutes(59), clock._Stime_Value)
        ' Refused steps raise no BT_Click.
        Assert.Equal({"SS_ADD"}, names)
    End Sub

    <Fact>
    Public Sub TheLargestShownUnitCountsTheWholeTime()
        Dim clock = Host(New AuTimeClock With {.DisType = 1})
        ' The largest unit shown carries the whole time: 30 hours shows 30, 65 minutes in layout 4
        ' shows 65, and 99 seconds in layout 5 shows 99.
        clock.SetDisValue(DateTime.MinValue.AddHours(30))
        Assert.Equal(30, Child(Of Dis8Seg)(clock, "Dis8Seg1").Num_Value)
        clock.DisType = 4
        clock.SetDisValue(DateTime.MinValue.AddMinutes(65))
        Assert.Equal(65, Child(Of Dis8Seg)(clock, "Dis8Seg2").Num_Value)
        clock.DisType = 5
        clock.SetDisValue(DateTime.MinValue.AddSeconds(99))
        Assert.Equal(99, Child(Of Dis8Seg)(clock, "Dis8Seg3").Num_Value)
    End Sub
End Class

Public Class DisDotStrTests
    Inherits HostedTest

    <Fact>
    Public Sub SetCharValueEncodesPaddedTextForDotsAndSegments()
        Dim dots = Host(New DisDotStr With {.MaxCharLength = 5})
        ' The label shows the text trimmed, and the hex is padded to MaxCharLength pairs. The
        ' padding follows the text pairs when left-aligned and precedes them otherwise.
        dots.SetCharValue("  AB ")
        Assert.Equal("AB", Child(Of Label)(dots, "Label_CR01").Text)
        Assert.Equal("4142202020", dots._HexValue)
        dots.LeftAlign = False
        dots.SetCharValue("AB")
        Assert.Equal("2020204142", dots._HexValue)
        ' Longer text is not cut: six characters give six pairs.
        dots.SetCharValue("ABCDEF")
        Assert.Equal("414243444546", dots._HexValue)
        dots.DotMode = False
        ' Segment mode encodes differently, and right-aligned padding there uses 0A rather than
        ' 20.
        dots.SetCharValue("9a-Z/")
        Assert.Equal("09102C292D", dots._HexValue)
        dots.SetCharValue("1")
        Assert.Equal("0A0A0A0A01", dots._HexValue)
        Assert.False(dots._CharErr)
    End Sub

    <Fact>
    Public Sub UnfitCharactersAreReplacedAndFlagged()
        Dim dots = Host(New DisDotStr With {.MaxCharLength = 3, .ANSI_Max = 90})
        ' Tab and 'z' (code 122, above ANSI_Max 90) each become the padding pair 20, and _CharErr
        ' is set. A later fitting call clears the flag.
        dots.SetCharValue("A" & vbTab & "z")
        Assert.Equal("412020", dots._HexValue)
        Assert.True(dots._CharErr)
        dots.SetCharValue("ABC")
        Assert.False(dots._CharErr)
        dots.DotMode = False
        ' In segment mode, '#' becomes the padding pair 0A and is flagged.
        dots.SetCharValue("A#B")
        Assert.Equal("100A11", dots._HexValue)
        Assert.True(dots._CharErr)
    End Sub
End Class

Public Class TeamNameDotTests
    Inherits HostedTest

    <Fact>
    Public Sub SetTypeOkSavesTheNameThatANewControlLoads()
        Dim team = Host(New TeamNameDot With {.TeamNameTitle = "AWAY"})
        ' Hosting with no saved file writes the default "TN" to the title plus .NM, padded to ten
        ' pairs in the hex.
        Assert.Equal("TN", File.ReadAllText("AWAY.NM"))
        Assert.Equal("544E2020202020202020", team._HexValue)
        Dim raised As String = Nothing
        AddHandler team.HexChanged, Sub(hex) raised = hex
        ' Button1 toggles an editor. The first click shows Panel2; the second saves TextBox1,
        ' hides the panel, updates the file, label and hex, and raises HexChanged.
        Click(team, "Button1")
        Assert.True(Child(Of Panel)(team, "Panel2").Visible)
        Child(Of TextBox)(team, "TextBox1").Text = "LIONS"
        Click(team, "Button1")
        Assert.False(Child(Of Panel)(team, "Panel2").Visible)
        Assert.Equal("LIONS", File.ReadAllText("AWAY.NM"))
        Assert.Equal("LIONS", Child(Of Label)(team, "Label_CR01").Text)
        Assert.Equal("4C494F4E532020202020", raised)
        Assert.Equal(raised, team._HexValue)

        ' A second control with the same title loads the saved name and its hex when hosted.
        Dim again = Host(New TeamNameDot With {.TeamNameTitle = "AWAY"})
        Assert.Equal("LIONS", again.TeamNameStr)
        Assert.Equal(raised, again._HexValue)
        AddHandler again.HexChanged, Sub(hex) raised = hex
        ' Setting TeamNameStr from code also saves the file and raises HexChanged.
        again.TeamNameStr = "BEARS"
        Assert.Equal("BEARS", File.ReadAllText("AWAY.NM"))
        Assert.Equal("4245415253", raised.Substring(0, 10))
    End Sub
End Class

Public Class DotScrollTests
    Inherits HostedTest

    <Fact>
    Public Sub SetTypeOkSavesTheMessageThatLoadReadsBack()
        ' The file name comes from Name. With no file, the message starts as ScrollMessage.
        Dim scroll = Host(New DotScroll With {.Name = "Board"})
        Assert.Equal("ScrollMessage", scroll.ScrollStrTxt)
        Dim raised As String = Nothing
        AddHandler scroll.HexChanged, Sub(hex) raised = hex
        Click(scroll, "Button1")
        ' While the editor is open, Button9 raises the speed 7 to 8, shown as two digits, and two
        ' Button10 clicks lower it to 6.
        Click(scroll, "Button9")
        Assert.Equal("08", Child(Of Label)(scroll, "TextBox_sp_set").Text)
        Click(scroll, "Button10")
        Click(scroll, "Button10")
        Assert.Equal(6, scroll.ScrollSpeed)
        Child(Of TextBox)(scroll, "TextBox1").Text = "GOAL"
        ' Saving writes Board.MS and raises the text padded to twelve pairs, as setting
        ' ScrollStrTxt from code does.
        Click(scroll, "Button1")
        Assert.Equal("GOAL", File.ReadAllText("Board.MS"))
        Assert.Equal("474F414C2020202020202020", raised)

        Dim again = Host(New DotScroll With {.Name = "Board"})
        Assert.Equal("GOAL", again.ScrollStrTxt)
        Assert.Equal(raised, again._HexValue)
        AddHandler again.HexChanged, Sub(hex) raised = hex
        again.ScrollStrTxt = "GO"
        Assert.Equal("474F20202020202020202020", raised)
    End Sub

    <Fact>
    Public Sub AFittingMessageStopsTheScrollAndTheArrowsKeepOneToFifteen()
        Dim scroll = Host(New DotScroll())
        Assert.Equal(7, scroll.ScrollSpeed)
        ' A message that fits sets the speed to 0, and a longer one restores 7.
        scroll.ScrollStrTxt = "GO"
        Assert.Equal(0, scroll.ScrollSpeed)
        scroll.ScrollStrTxt = "GOAL FOR HOME"
        Assert.Equal(7, scroll.ScrollSpeed)
        scroll.ScrollStrTxt = "GO"
        Click(scroll, "Button1")
        ' From speed 0, one up and one down leave 1, not 0, and twenty ups stop at 15.
        Click(scroll, "Button9")
        Click(scroll, "Button10")
        Assert.Equal(1, scroll.ScrollSpeed)
        For i = 1 To 20
            Click(scroll, "Button9")
        Next
        Assert.Equal(15, scroll.ScrollSpeed)
        Assert.Equal("15", Child(Of Label)(scroll, "TextBox_sp_set").Text)
    End Sub
End Class
