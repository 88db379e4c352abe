' Shows an integer on a row of digit cells with optional +/- buttons, and builds a string of two
' characters per digit in _Hex_Value for the host to read. DisNumBit sets the digit count: it
' resizes the control and every child, turns those digit points on, resets the range and refreshes
' the output. NumValueAdd, NumValueSub and NumValueEqu change _Num_Value within limits.
' UpDateHexValue then rebuilds LB_Value and _Hex_Value from _Num_Value, _Pot_On and the zero-mask
' flag. Depending on isButtonAutoDO, a click either steps the value here or hands the step to the
' host as an event.
Partial Public Class Dis8Seg
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' For each digit, a point character followed by a digit character. Only UpDateHexValue fills
    ''' it, and it is left empty while the control is hidden.
    ''' </summary>
    Public _Hex_Value As String
    Public _DsHexNum As Integer
    Private _Zero_mask_EN As Boolean = True
    Private _Button_AutoDo_EN As Boolean = False
    Private _DisNumBit As Integer = 1
    Private _Num_Value As Integer
    '============================点位控制
    Private _Pot_On(9) As Boolean
    Private _AddNum As Integer = 1
    Private _SubNum As Integer = 1
    Private _MaxNumValue As Integer = 9
    Private _MinNumValue As Integer = 0

    ''' <summary>
    ''' Raised instead of changing the value when isButtonAutoDO is False, with the current step as
    ''' the argument.
    ''' </summary>
    Public Event ADD_Button_Click(ByVal donum As Integer)
    Public Event SUB_Button_Click(ByVal donum As Integer)
    '将MaxNumValue当成一个变量，方便随时设置

    Public Property isButtonAutoDO() As Boolean
        Get
            isButtonAutoDO = _Button_AutoDo_EN
        End Get
        Set(ByVal Value As Boolean)
            _Button_AutoDo_EN = Value
        End Set
    End Property

    Public Property isZeroMask() As Boolean
        Get
            isZeroMask = _Zero_mask_EN
        End Get
        Set(ByVal Value As Boolean)
            _Zero_mask_EN = Value
        End Set
    End Property

    Public Property DisNumBit() As Integer
        Get
            DisNumBit = _DisNumBit      '根据位置，决定显示多少位数字，最大10位数字
        End Get
        Set(ByVal Value As Integer)
            ' Every child takes the name label's width, so 3 digits give 40 + 34*3 = 142.
            _DisNumBit = Value
            Dim n As Integer
            '对于显示数字来说，最宽12显示十位数字时，宽度刚刚好
            LB_NAME.Width = 40 + (34 * _DisNumBit)
            LB_Value.Width = LB_NAME.Width
            BT_ADD.Width = LB_NAME.Width
            BT_SUB.Width = LB_NAME.Width
            BG_DS.Width = LB_NAME.Width
            Me.Width = LB_NAME.Width
            '================根据数字长度，重新设定点状态位
            For n = 0 To _DisNumBit - 1
                ' Only the first _DisNumBit points are set on; entries past that keep their
                ' earlier state.
                _Pot_On(n) = True
            Next
            ' The maximum becomes the largest number with this many digits, so 3 digits give 999;
            ' 10 digits give Integer.MaxValue. The minimum returns to 0.
            _MaxNumValue = Math.Min(10 ^ _DisNumBit - 1, Integer.MaxValue)
            _MinNumValue = 0
            UpDateHexValue()
        End Set
    End Property
    Public Property DisName() As String
        Get
            DisName = LB_NAME.Text
        End Get
        Set(ByVal Value As String)
            LB_NAME.Text = Value
        End Set
    End Property
    '================================数字值
    Public Property Num_Value() As Integer
        Get
            Num_Value = _Num_Value
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property
    '====================设置数字增减的数值，可以按1 2这样加减
    Public Property AddNum() As Integer
        Get
            AddNum = _AddNum
        End Get
        Set(ByVal Value As Integer)
            _AddNum = Value
            ' A step of 1 shows the plain sign.
            If _AddNum > 1 Then BT_ADD.Text = "+" + _AddNum.ToString Else BT_ADD.Text = "+"
        End Set
    End Property
    Public Property SubNum() As Integer
        Get
            SubNum = _SubNum
        End Get
        Set(ByVal Value As Integer)
            _SubNum = Value
            If _SubNum > 1 Then BT_SUB.Text = "-" + _SubNum.ToString Else BT_SUB.Text = "-"
        End Set
    End Property
    Public Property MaxNum() As Integer
        Get
            MaxNum = _MaxNumValue
        End Get
        Set(ByVal Value As Integer)
            ' Not checked against the digit count; NumValueAdd and NumValueSub use this limit,
            ' NumValueEqu does not.
            _MaxNumValue = Value
        End Set
    End Property
    Public Property MinNum() As Integer
        Get
            MinNum = _MinNumValue
        End Get
        Set(ByVal Value As Integer)
            _MinNumValue = Value
        End Set
    End Property
    Public Property ButtonEN() As Boolean
        Get
            ButtonEN = BT_ADD.Visible
        End Get
        Set(ByVal Value As Boolean)
            BT_ADD.Visible = Value
            BT_SUB.Visible = Value
        End Set
    End Property
    Private Sub BT_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ADD.Click
        ' In auto mode the value changes here and no event is raised.
        If _Button_AutoDo_EN Then
            NumValueAdd(_AddNum)
        Else
            RaiseEvent ADD_Button_Click(_AddNum)
        End If
    End Sub

    Private Sub BT_SUB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SUB.Click
        If _Button_AutoDo_EN Then
            NumValueSub(_SubNum)
        Else
            RaiseEvent SUB_Button_Click(_SubNum)
        End If
    End Sub
    '===============================功能，增加数值，减少数值，设置数值，控制点位
    Public Sub NumValueAdd(ByVal AddValue As Integer)
        ' The whole step is refused if it would pass the maximum: with max 999, 998 plus 2 tests
        ' 998 <= 997, so the value stays 998. LB_Value and _Hex_Value keep the old number until
        ' UpDateHexValue runs.
        If _Num_Value <= _MaxNumValue - AddValue Then
            _Num_Value = _Num_Value + AddValue
        End If
    End Sub
    Public Sub NumValueSub(ByVal SubValue As Integer)
        ' Same rule against the minimum: with min 0, 1 minus 2 tests 1 >= 2, so the value stays 1.
        If _Num_Value >= _MinNumValue + SubValue Then
            _Num_Value = _Num_Value - SubValue
        End If
    End Sub
    Public Sub NumValueEqu(ByVal EquValue As Integer)
        ' Bounded by the digit count rather than MaxNum or MinNum: with 3 digits any value from 0
        ' to 999 is taken, and anything else leaves the number unchanged.
        If (EquValue >= 0 And EquValue < 10 ^ _DisNumBit) Then
            _Num_Value = EquValue
        End If
    End Sub

    Public Sub PointCtrl(ByVal PointNum As Integer, ByVal IsOn As Boolean)
        ' Out-of-range indexes are ignored silently.
        If (PointNum >= 0 And PointNum < _DisNumBit) Then
            _Pot_On(PointNum) = IsOn
        End If
    End Sub

    '=======================等于0时，还是不等于0时，0点不用消亡，刷新时会执行这句话
    Public Sub UpDateHexValue()
        Dim HexChar As Char
        Dim PotChar As Char
        Dim i As Integer
        Dim CalNum As Integer '计算数
        Dim str As String
        Dim Tstr As String
        Tstr = ""
        str = ""
        HexChar = "0"
        PotChar = "0"
        ' With masking on, leading zeros are written as 'A' in _Hex_Value; with it off, as '0'.
        Dim zeromask As Char = "A"
        If _Zero_mask_EN = False Then zeromask = "0"
        For i = 0 To _DisNumBit - 1
            ' Integer division by 10 raised to the remaining positions, then Mod 10, picks digit i
            ' from the left, so 42 on 3 digits gives 0, 4, 2.
            CalNum = _Num_Value \ (10 ^ (_DisNumBit - 1 - i))
            HexChar = (CalNum Mod 10).ToString
            ' Tstr takes the digit before masking, so LB_Value shows "042" even when _Hex_Value
            ' masks the leading zero.
            Tstr = Tstr & HexChar
            ' The last digit is never masked, so a value of 0 still shows one 0.
            If (HexChar = "0") And (i < _DisNumBit - 1) Then
                HexChar = zeromask
            Else
                zeromask = "0" '一旦不是0，但前面的0都要显示
            End If
            ' A point that is on is written as "0", one that is off as "1".
            If _Pot_On(i) = True Then
                PotChar = "0"
            Else
                PotChar = "1"
            End If
            ' For 42 on 3 digits, with all points on and masking on, str ends as "0A0402".
            str = str + PotChar + HexChar
        Next
        LB_Value.Text = Tstr
        ' A hidden control yields an empty code string, so the host receives nothing for it.
        If Me.Visible = True Then
            _Hex_Value = str
        Else
            _Hex_Value = ""
        End If
    End Sub
End Class
