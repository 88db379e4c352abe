''' <summary>
''' A user control for a scrolling message. It keeps the message in TextBox1, sends it to
''' DisDotStr1, copies DisDotStr1._HexValue and raises HexChanged with that value. Load, the OK
''' click and ScrollStrTxt all go through SetCharValue. That method also sets the scroll speed: 0
''' for a message that fits, and 1 to 15 when changed from the two buttons. The text is saved to a
''' file named Me.Name &amp; ".MS" and read back from it on Load.
''' </summary>
Public Class DotScroll
    Dim _strlength As Integer = 10
    Public _HexValue As String = "" '外部接口
    Public Event HexChanged(ByVal HexValue As String)
    '属性宽度

    Public Property StrLength() As Integer
        Get
            Return _strlength
        End Get
        Set(ByVal value As Integer)
            _strlength = value
            ' MaxCharLength is set first because every width below comes from DisDotStr1.Width.
            ' Example: a width of 300 gives GroupBox1 313, Button1.Left 276, Panel2.Left 149,
            ' Panel1 305 and TextBox1 300.
            DisDotStr1.MaxCharLength = _strlength
            Me.GroupBox1.Width = DisDotStr1.Width + 13
            Me.Button1.Left = Me.GroupBox1.Width - 37
            Me.Panel2.Left = Me.Button1.Left - 127
            Me.Panel1.Width = Me.GroupBox1.Width - 8
            Me.TextBox1.Width = Me.Panel1.Width - 5
        End Set
    End Property

    Dim char_speed_set As Integer = 7
    Public Property ScrollSpeed() As Integer
        Get
            Return char_speed_set
        End Get
        Set(ByVal value As Integer)
            ' Speed_Dis is not called here, so the label shows the old number until a button is
            ' pressed or a message is set.
            char_speed_set = value
        End Set
    End Property

    '滚动的字符串
    Public Property ScrollStrTxt() As String
        Get
            Return Me.TextBox1.Text
        End Get

        Set(ByVal value As String)
            SetCharValue(value)
        End Set
    End Property

    ''' <summary>
    ''' The value is always read from DisDotStr1.RealCharLength, and any assignment has no effect.
    ''' </summary>
    Public Property RelStrLength() As Integer
        Get
            Return DisDotStr1.RealCharLength
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
    ''' <summary>
    ''' DisDotStr1 must receive the text before the length test, because RealCharLength is read from
    ''' it after the update.
    ''' </summary>
    Private Sub SetCharValue(ByVal StrTxt As String)
        Me.TextBox1.Text = StrTxt
        '设置DisDotStr1字符
        DisDotStr1.SetCharValue(TextBox1.Text)
        ' A message that fits within MaxCharLength gets speed 0; a later, longer text that finds
        ' speed 0 scrolls again at the default 7.
        If DisDotStr1.RealCharLength <= DisDotStr1.MaxCharLength Then
            char_speed_set = 0
        ElseIf char_speed_set = 0 Then
            char_speed_set = 7
        End If
        Speed_Dis()
        ' The field is set before the event is raised, so a handler that reads _HexValue sees the
        ' same value it was passed.
        _HexValue = DisDotStr1._HexValue
        RaiseEvent HexChanged(_HexValue)
    End Sub

    '设置文本框
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "SET" Then
            Button1.Text = "OK"
            Me.Panel1.Visible = True
            Me.Panel2.Visible = True
        Else
            ' The file name comes from the control's Name, so Load reads the same file only while
            ' the Name stays the same.
            My.Computer.FileSystem.WriteAllText(Me.Name & ".MS", TextBox1.Text, False)
            Button1.Text = "SET"
            Me.Panel1.Visible = False
            Me.Panel2.Visible = False
            SetCharValue(TextBox1.Text)
        End If

    End Sub

    '设置滚动字符速度 
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' Button9 stops at 15; Button10 stops at 1. This means the buttons never produce 0, and
        ' only SetCharValue sets it.
        If char_speed_set < &HF Then
            char_speed_set += 1
        End If
        Speed_Dis()
    End Sub
    Private Sub Speed_Dis()
        ' Pads to two digits: 7 shows as "07" and 12 as "12".
        If char_speed_set < 10 Then
            TextBox_sp_set.Text = "0" & char_speed_set.ToString
        Else
            TextBox_sp_set.Text = char_speed_set.ToString
        End If
    End Sub
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        If char_speed_set > &H1 Then
            char_speed_set -= 1
        End If
        Speed_Dis()
    End Sub

    '动态显示文本框 
    Private Sub ScreenDotScroll_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim MsgStr As String = ""
        Dim MsgBack As Boolean = My.Computer.FileSystem.FileExists(Me.Name & ".MS")
        If MsgBack Then
            MsgStr = My.Computer.FileSystem.ReadAllText(Me.Name & ".MS")
            ' The 200 limit matches TextBox1.MaxLength. An over-long file is reset on disk and in
            ' TextBox1.
            If MsgStr.Length <= 200 Then
                TextBox1.Text = MsgStr
            Else
                MsgBox("Char Length Error!" & vbCrLf & "Char Length must less then 200" & vbCrLf & "Set To Space", vbOKOnly, "Warning")
                My.Computer.FileSystem.WriteAllText(Me.Name & ".MS", "ScrollMessage", False)
                TextBox1.Text = "ScrollMessage"
            End If
        Else
            TextBox1.Text = "ScrollMessage"
        End If
        ' SetCharValue may change the speed and then calls Speed_Dis again, so the label ends up
        ' showing the final value.
        Speed_Dis()
        SetCharValue(TextBox1.Text)
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        '判断按键是不是要输入的类型 
        If (e.KeyChar < " "c Or e.KeyChar > "~"c) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
