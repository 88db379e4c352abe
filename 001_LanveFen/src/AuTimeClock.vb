' A user control that shows a duration as up to four groups of Dis8Seg digits (hours, minutes,
' seconds and a fourth group) and lets the user step it with the digits' add and subtract buttons.
' Setting DisType picks which groups and colons show, where they sit, their digit limits and the
' largest duration allowed. SetDisValue then splits a DateTime, counted from DateTime.MinValue,
' into the visible groups. The button handlers move the shared _Stime_Value inside that limit and
' report each step through BT_Click, and UpDateHexValue joins the visible groups' hex text into
' _HexValue.
Imports LanveFen.Dis8Seg

Public Class AuTimeClock
    Public _HexValue As String = ""
    Public _Stime_Value As DateTime '当前数码管时间值
    ''' <summary>
    ''' Exclusive upper bound for the add buttons, reset on every DisType assignment; 100 hours by
    ''' default.
    ''' </summary>
    Private _Stime_MaxValue As DateTime = DateTime.MinValue.AddHours(100) '最大数码管时间值
    Private _Sdat_Value As Integer '时间数据影射值
    Private _DisType As Integer = 0
    Private _ButtonEN As Boolean = True
    Public Event BT_Click(ByVal btName As String)
    ''' <summary>
    ''' Each assignment first restores the full hour:min:sec:fourth-group layout, 429 wide, so the
    ''' type branches below only hide or shift things from that base and values from an earlier type
    ''' never linger; any type not matched keeps the full layout.
    ''' </summary>
    Property DisType() As Integer
        Get
            Return _DisType
        End Get
        Set(ByVal value As Integer)
            _DisType = value
            Me.MaoHao1.Visible = True
            Me.MaoHao2.Visible = True
            Me.MaoHao3.Visible = True
            Me.DisHour.Visible = True
            Me.DisMin.Visible = True
            Me.DisSec.Visible = True
            Me.DisMSec.Visible = True
            Me.DisHour.Left = -1
            Me.DisMin.Left = 107
            Me.DisSec.Left = 214
            Me.DisMSec.Left = 321
            Me.Dis8Seg1.Left = 1
            Me.Dis8Seg1.DisNumBit = 2
            Me.Dis8Seg1.MaxNum = 99
            Me.Dis8Seg2.MaxNum = 59
            Me.Dis8Seg3.MaxNum = 59
            Me.Dis8Seg4.MaxNum = 99
            Me.Dis8Seg1.isZeroMask = True
            Me.Dis8Seg2.isZeroMask = False
            Me.Dis8Seg3.isZeroMask = False
            Me.Dis8Seg4.isZeroMask = False
            Me._Stime_MaxValue = DateTime.MinValue.AddHours(100)
            Me.Width = 429
            ' Groups are placed about 107 pixels apart, so hiding one group and shifting the rest
            ' left shrinks the width by roughly the same step, e.g. 429 to 322 to 215.
            If (_DisType = 1) Then
                Me.MaoHao3.Visible = False
                Me.DisMSec.Visible = False
                Me.Width = 322
            ElseIf (_DisType = 2) Then
                Me.MaoHao3.Visible = False
                Me.DisHour.Visible = False
                Me.Dis8Seg2.MaxNum = 99
                Me.Dis8Seg2.isZeroMask = False
                Me.DisMin.Left = 0
                Me.DisSec.Left = 107
                Me.DisMSec.Left = 214
                Me._Stime_MaxValue = DateTime.MinValue.AddMinutes(100)
                Me.Width = 322
            ElseIf (_DisType = 3) Then
                Me.MaoHao2.Visible = False
                Me.MaoHao3.Visible = False
                Me.DisSec.Visible = False
                Me.DisMSec.Visible = False
                Me.Width = 215
            ElseIf (_DisType = 4) Then
                Me.MaoHao2.Visible = False
                Me.MaoHao3.Visible = False
                Me.DisHour.Visible = False
                Me.DisMSec.Visible = False
                Me.Dis8Seg2.MaxNum = 99
                Me.Dis8Seg2.isZeroMask = True
                Me.DisMin.Left = 0
                Me.DisSec.Left = 107
                Me._Stime_MaxValue = DateTime.MinValue.AddMinutes(100)
                Me.Width = 215
            ElseIf (_DisType = 5) Then
                Me.MaoHao2.Visible = False
                Me.MaoHao3.Visible = False
                Me.DisHour.Visible = False
                Me.DisMin.Visible = False
                Me.Dis8Seg3.MaxNum = 99
                Me.Dis8Seg3.isZeroMask = True
                Me.DisSec.Left = 0
                Me.DisMSec.Left = 107
                Me._Stime_MaxValue = DateTime.MinValue.AddSeconds(100)
                Me.Width = 215
            ElseIf (_DisType = 6) Then
                ' Single-digit hours with MaxNum 9, moved right to sit over the space the second
                ' digit freed, and the limit drops to 10 hours to match.
                Me.Dis8Seg1.DisNumBit = 1
                Me.Dis8Seg1.MaxNum = 9
                Me.Dis8Seg1.Left = 35
                Me.MaoHao3.Visible = False
                Me.DisMSec.Visible = False
                Me._Stime_MaxValue = DateTime.MinValue.AddHours(10)
                Me.Width = 322
            End If
            Me.LB_Name.Width = Me.Width
        End Set
    End Property

    ''' <summary>
    ''' Only the hour, minute and second groups get the flag; Dis8Seg4 keeps its own setting.
    ''' </summary>
    Property ButtonEN() As Boolean
        Get
            Return _ButtonEN
        End Get
        Set(ByVal value As Boolean)
            _ButtonEN = value
            Me.Dis8Seg1.ButtonEN = _ButtonEN
            Me.Dis8Seg2.ButtonEN = _ButtonEN
            Me.Dis8Seg3.ButtonEN = _ButtonEN
        End Set
    End Property

    Property Dis_Name() As String
        Get
            Return Me.LB_Name.Text
        End Get
        Set(ByVal value As String)
            Me.LB_Name.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores (999 - value) / 10 with CInt rounding, e.g. 250 gives 749 / 10 = 74.9,
    ''' stored as 75. The getter returns the segment number unconverted.
    ''' </summary>
    Property ms_num() As Integer
        Get
            Return Me.Dis8Seg4.Num_Value
        End Get
        Set(ByVal value As Integer)
            Me.Dis8Seg4.NumValueEqu(CInt((999 - value) / 10))
        End Set
    End Property

    Public Sub SetPointValue(ByVal hour1 As Boolean, ByVal hour2 As Boolean, ByVal min1 As Boolean, ByVal min2 As Boolean, ByVal sec1 As Boolean, ByVal sec2 As Boolean)
        Me.Dis8Seg1.PointCtrl(0, hour1)
        Me.Dis8Seg1.PointCtrl(1, hour2)
        Me.Dis8Seg2.PointCtrl(0, min1)
        Me.Dis8Seg2.PointCtrl(1, min2)
        Me.Dis8Seg3.PointCtrl(0, sec1)
        Me.Dis8Seg3.PointCtrl(1, sec2)
    End Sub

    ''' <summary>
    ''' Only the first three groups are filled here; the fourth group is set through ms_num.
    ''' </summary>
    Public Sub SetDisValue(ByVal thistime As DateTime)
        Me._Stime_Value = thistime
        ' Visible reads false whenever a parent panel is hidden, so layouts without hours show
        ' total minutes here, e.g. 1 h 5 min as 65, and the layout without minutes total seconds.
        ' Hours count past a day, e.g. 30 h as 30.
        If (Me.Dis8Seg1.Visible) Then
            Me.Dis8Seg1.NumValueEqu((Me._Stime_Value.Day - 1) * 24 + Me._Stime_Value.Hour)
            Me.Dis8Seg2.NumValueEqu(Me._Stime_Value.Minute)
        Else
            ' Day is not added in, which suffices because the layouts without hours cap the value
            ' at 100 minutes.
            Me.Dis8Seg2.NumValueEqu((Me._Stime_Value.Hour * 60 + Me._Stime_Value.Minute))
        End If
        If (Me.Dis8Seg2.Visible) Then
            Me.Dis8Seg3.NumValueEqu(Me._Stime_Value.Second)
        Else
            ' Hours are dropped here; the layout without minutes caps the value at 100 seconds, so
            ' e.g. 1 min 15 s shows as 75.
            Me.Dis8Seg3.NumValueEqu(Me._Stime_Value.Minute * 60 + Me._Stime_Value.Second)
        End If
    End Sub
    ''' <summary>
    ''' Output order is always hour, minute, second, fourth group with hidden groups skipped, so the
    ''' length of _HexValue depends on DisType; it is cleared first so repeated calls do not
    ''' accumulate.
    ''' </summary>
    Public Sub UpDateHexValue()
        _HexValue = ""
        If Me.Dis8Seg1.Visible Then
            Me.Dis8Seg1.UpDateHexValue()
            _HexValue += Me.Dis8Seg1._Hex_Value
        End If
        If Me.Dis8Seg2.Visible Then
            Me.Dis8Seg2.UpDateHexValue()
            _HexValue += Me.Dis8Seg2._Hex_Value
        End If
        If Me.Dis8Seg3.Visible Then
            Me.Dis8Seg3.UpDateHexValue()
            _HexValue += Me.Dis8Seg3._Hex_Value
        End If
        If Me.Dis8Seg4.Visible Then
            Me.Dis8Seg4.UpDateHexValue()
            _HexValue += Me.Dis8Seg4._Hex_Value
        End If
    End Sub
    ''' <summary>
    ''' Steps only while the value stays below the limit after adding, e.g. with a 100-hour limit 98
    ''' h 30 min becomes 99 h 30 min, but 99 h cannot step. These handlers change only _Stime_Value
    ''' and raise BT_Click; none of them calls SetDisValue.
    ''' </summary>
    Private Sub Dis8Seg1_ADD_Button_Click(ByVal donum As Integer) Handles Dis8Seg1.ADD_Button_Click
        If _Stime_Value < _Stime_MaxValue.AddHours(-1) Then
            _Stime_Value = _Stime_Value.AddHours(1)
            RaiseEvent BT_Click("HH_ADD")
        End If
    End Sub

    Private Sub Dis8Seg1_SUB_Button_Click(ByVal donum As Integer) Handles Dis8Seg1.SUB_Button_Click
        ' Stepping down is allowed only when at least one unit is left, keeping the value at or
        ' above DateTime.MinValue, below which DateTime arithmetic throws; the same rule holds for
        ' minutes and seconds below.
        If _Stime_Value >= DateTime.MinValue.AddHours(1) Then
            _Stime_Value = _Stime_Value.AddHours(-1)
            RaiseEvent BT_Click("HH_SUB")
        End If
    End Sub

    Private Sub Dis8Seg2_ADD_Button_Click(ByVal donum As Integer) Handles Dis8Seg2.ADD_Button_Click
        If _Stime_Value < _Stime_MaxValue.AddMinutes(-1) Then
            _Stime_Value = _Stime_Value.AddMinutes(1)
            RaiseEvent BT_Click("MM_ADD")
        End If
    End Sub

    Private Sub Dis8Seg2_SUB_Button_Click(ByVal donum As Integer) Handles Dis8Seg2.SUB_Button_Click
        If _Stime_Value >= DateTime.MinValue.AddMinutes(1) Then
            _Stime_Value = _Stime_Value.AddMinutes(-1)
            RaiseEvent BT_Click("MM_SUB")
        End If
    End Sub

    Private Sub Dis8Seg3_ADD_Button_Click(ByVal donum As Integer) Handles Dis8Seg3.ADD_Button_Click
        If _Stime_Value < _Stime_MaxValue.AddSeconds(-1) Then
            _Stime_Value = _Stime_Value.AddSeconds(1)
            RaiseEvent BT_Click("SS_ADD")
        End If
    End Sub

    Private Sub Dis8Seg3_SUB_Button_Click(ByVal donum As Integer) Handles Dis8Seg3.SUB_Button_Click
        If _Stime_Value >= DateTime.MinValue.AddSeconds(1) Then
            _Stime_Value = _Stime_Value.AddSeconds(-1)
            RaiseEvent BT_Click("SS_SUB")
        End If
    End Sub
End Class
