' Turns a string into a fixed-width run of character codes in _HexValue, shows the trimmed text in
' Label_CR01, and sets _CharErr when a character had to be replaced. MaxCharLength sets both the
' padded width and the control's width, and LeftAlign picks the side that gets the padding.
' DotMode chooses the encoding: in dot mode each character becomes its character code in hex,
' limited to the ANSI range; otherwise each character is mapped through a fixed table to one
' two-digit code per cell.
Partial Public Class DisDotStr
    Inherits System.Windows.Forms.UserControl
    Private _MaxLength As Integer = 10 '最大直接字符长度
    ''' <summary>
    ''' After SetCharValue this holds the padded length, which is never less than MaxCharLength.
    ''' </summary>
    Private _RelLength As Integer = 0 '实际字符长度
    ''' <summary>
    ''' The bounds are inclusive and apply only in dot mode.
    ''' </summary>
    Private _ANSI_Min As Integer = 32
    Private _ANSI_Max As Integer = 126
    Private _LeftAlign As Boolean = True
    Private _isdot As Boolean = True
    '_isdot为1时，按照点阵方式显示，仅是检查字符是否可显示，否则替换为空格。
    '为0时，检查字符串，然后按照原顺序从数码管分别显示
    Public _CharErr As Boolean = False '非合格字符，会被替换掉
    ''' <summary>
    ''' Rebuilt as a whole on each SetCharValue call.
    ''' </summary>
    Public _HexValue As String = ""    '非合格字符，将会被替换掉
    Public Property DisName() As String
        Get
            DisName = NAME_CR01.Text
        End Get
        Set(ByVal Value As String)
            NAME_CR01.Text = Value
        End Set
    End Property
    Public Property RealCharLength() As Integer
        Get
            RealCharLength = _RelLength
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property
    Public Property MaxCharLength() As Integer
        Get
            MaxCharLength = _MaxLength
        End Get
        Set(ByVal Value As Integer)
            _MaxLength = Value
            ' For example, 10 characters give 20 + 13*10 = 150.
            NAME_CR01.Width = 20 + 13 * _MaxLength
            Label_CR01.Width = NAME_CR01.Width
            BG_CR01.Width = NAME_CR01.Width
            Me.Width = NAME_CR01.Width
        End Set
    End Property
    Public Property ANSI_Max() As Integer
        Get
            ANSI_Max = _ANSI_Max
        End Get
        Set(ByVal Value As Integer)
            _ANSI_Max = Value
        End Set
    End Property
    Public Property ANSI_Min() As Integer
        Get
            ANSI_Min = _ANSI_Min
        End Get
        Set(ByVal Value As Integer)
            _ANSI_Min = Value
        End Set
    End Property
    Public Property LeftAlign() As Boolean
        Get
            LeftAlign = _LeftAlign
        End Get
        Set(ByVal Value As Boolean)
            _LeftAlign = Value
        End Set
    End Property
    '_isdot为1时，按照点阵方式显示，仅是检查字符是否可显示，否则替换为空格。
    '为0时，检查字符串，然后按照原顺序从数码管分别显示
    Public Property DotMode() As Boolean
        Get
            DotMode = _isdot
        End Get
        Set(ByVal Value As Boolean)
            _isdot = Value
        End Set
    End Property
    Public Sub SetCharValue(ByVal CharVal As String)
        '分裂字串为数组，判断长度，字符类型，是否有空格，计算字串
        Dim i As Integer
        Dim str As String
        Dim CharValue() As Char
        Dim HexText As String = ""
        str = ""
        '分割的依目标字符，可以是多个字符，构成数组，也可以是单个字符，或字符串，可以用ToCharArrayRankOne函数转换到数组
        '分裂的时候，内容被分拆到了数组里面，有可能有空格，
        CharValue = Trim(CharVal)
        Label_CR01.Text = New String(CharValue)     'Join函数没有
        '先检查字符长度，字符在有效字符范围内，
        _RelLength = CharValue.Length Mod 256
        ' Only shorter strings are padded, and longer ones are not cut: with max 10, "AB" left
        ' aligned becomes "AB" plus 8 spaces.
        If _RelLength < _MaxLength Then
            If _LeftAlign = True Then
                CharValue = New String(CharValue) + Space(_MaxLength - _RelLength)
            Else
                CharValue = Space(_MaxLength - _RelLength) + New String(CharValue)
            End If
        End If
        _RelLength = CharValue.Length Mod 256
        '_isdot为1时，按照点阵方式显示，仅是检查字符是否可显示，否则替换为空格。
        '为0时，检查字符串，然后按照原顺序从数码管分别显示
        _CharErr = False
        ' The loop runs over the padded text, so padding spaces are encoded too.
        For i = 0 To _RelLength - 1
            If _isdot = True Then
                ' A character outside the range becomes a space before encoding, so it adds "20"
                ' to str.
                If Asc(CharValue(i)) < _ANSI_Min Or Asc(CharValue(i)) > _ANSI_Max Then
                    CharValue(i) = Space(1)
                    _CharErr = True '如果发现字符发测，标注为true
                End If
                ' Hex drops leading zeros, so any code below 16 gives one digit; with the default
                ' minimum of 32, every code gives two.
                str = str + Hex(Asc(CharValue(i)))
            Else
                Select Case Asc(CharValue(i))
                    Case 48 To 57
                        ' Digits map to "00" through "09".
                        HexText = "0" & Hex(Asc(CharValue(i)) - 48)
                    Case 65 To 90
                        ' 'A' (65) gives 16, written "10", and 'Z' gives 41, written "29".
                        HexText = Hex(Asc(CharValue(i)) - 49)
                    Case 97 To 122
                        ' Lowercase letters are shifted so that 'a' (97) also gives "10"; both
                        ' cases share the same codes.
                        HexText = Hex(Asc(CharValue(i)) - 81)
                    Case 32
                        HexText = "0A"
                    Case 45
                        HexText = "2C"
                    Case 47
                        HexText = "2D"
                    Case Else
                        ' An unknown character encodes like a space, but unlike a space it flags
                        ' an error.
                        HexText = "0A"
                        _CharErr = True
                End Select
                str = str + HexText
            End If

        Next
        _HexValue = str
    End Sub
End Class
