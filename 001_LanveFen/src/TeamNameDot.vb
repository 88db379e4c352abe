''' <summary>
''' An editor for a team name that cannot be longer than MaxCharLength. It keeps the name in
''' TextBox1, shows it in DisDotStr1, and saves it to a file named Label1.Text &amp; ".NM". Load
''' fills the file, the text box and DisDotStr1 with the saved name, or with "TN" when the file is
''' missing or too long; it sets _HexValue but raises no event. TeamNameStr and the OK click both
''' save, update the preview and raise HexChanged.
''' </summary>
Public Class TeamNameDot
    Dim _charmaxlength As Integer = 10
    Public _HexValue As String = "" '外部接口
    Public Event HexChanged(ByVal HexValue As String)

    '最大长度
    Public Property MaxCharLength() As Integer
        Get
            ' The getter reloads the field from DisDotStr1, so it returns the limit the preview
            ' actually uses.
            _charmaxlength = DisDotStr1.MaxCharLength
            Return _charmaxlength
        End Get
        Set(ByVal value As Integer)
            _charmaxlength = value
            DisDotStr1.MaxCharLength = _charmaxlength

            Me.GroupBox1.Width = DisDotStr1.Width + 8
            Me.Panel2.Width = Me.GroupBox1.Width - 5
            ' Typing is limited to the same count that Load checks the saved file against.
            Me.TextBox1.MaxLength = _charmaxlength
            Me.TextBox1.Width = Me.Panel2.Width - 10
            ' Example: a DisDotStr1 width of 200 gives GroupBox1 208, Panel2 203, TextBox1 193,
            ' Button1.Left 165 and a control width of 213.
            Me.Button1.Left = Me.GroupBox1.Width - 43
            Me.Width = Me.GroupBox1.Width + 5
        End Set
    End Property

    Public Property TeamNameTitle() As String
        Get 'getter
            ' Label1.Text also builds the file name, so changing the title after Load makes later
            ' saves go to a different file.
            Return Me.Label1.Text
        End Get
        Set(ByVal value As String) 'setter
            Me.Label1.Text = value 'value为隐含默认参数
        End Set
    End Property

    Public Property TeamNameStr() As String
        Get
            Return Me.TextBox1.Text
        End Get

        Set(ByVal value As String)
            Me.TextBox1.Text = value
            ' The setter writes the file at once, with no OK step.
            My.Computer.FileSystem.WriteAllText(Me.Label1.Text & ".NM", Me.TextBox1.Text, False) 'False 覆盖，True 追加

            '设置DisDotStr1字符
            DisDotStr1.SetCharValue(Me.TextBox1.Text)
            _HexValue = DisDotStr1._HexValue
            RaiseEvent HexChanged(_HexValue)
        End Set
    End Property

    Public Property DotMode() As Boolean
        Get
            Return DisDotStr1.DotMode
        End Get

        Set(ByVal value As Boolean)
            DisDotStr1.DotMode = value
        End Set
    End Property

    '动态显示文本框 
    Private Sub TeamNameDot_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim MsgStr As String = ""
        Dim MsgBack As Boolean = My.Computer.FileSystem.FileExists(Me.Label1.Text & ".NM")
        If MsgBack Then
            MsgStr = My.Computer.FileSystem.ReadAllText(Me.Label1.Text & ".NM")
            ' The limit is whatever MaxCharLength held when Load ran, 10 by default. Example: a
            ' 12-character file with limit 10 is replaced by "TN".
            If MsgStr.Length <= _charmaxlength Then
                Me.TextBox1.Text = MsgStr
                DisDotStr1.SetCharValue(MsgStr)
            Else
                MsgBox("Char Length Error!" & vbCrLf & "Char Length must less then " & _charmaxlength.ToString & vbCrLf & "Set To Space", vbOKOnly, "Warning")
                ' The file, the text box and the preview all return to "TN".
                My.Computer.FileSystem.WriteAllText(Me.Label1.Text & ".NM", "TN", False)
                Me.TextBox1.Text = "TN"
                DisDotStr1.SetCharValue("TN")
            End If
        Else
            ' A new file gets "TN", and so do the text box and the preview.
            My.Computer.FileSystem.WriteAllText(Me.Label1.Text & ".NM", "TN", False)
            Me.TextBox1.Text = "TN"
            DisDotStr1.SetCharValue("TN")
        End If
        ' The hex value is stored here but no HexChanged event is raised.
        _HexValue = DisDotStr1._HexValue

    End Sub
    '设置文本框
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If Me.Button1.Text = "SET" Then
            Me.Button1.Text = "OK"
            Me.Panel2.Visible = True
        Else
            ' The order is: save, then update the preview, then copy its hex value, then raise the
            ' event.
            My.Computer.FileSystem.WriteAllText(Me.Label1.Text & ".NM", Me.TextBox1.Text, False)
            DisDotStr1.SetCharValue(Me.TextBox1.Text)
            Me.Button1.Text = "SET"
            Me.Panel2.Visible = False

            _HexValue = DisDotStr1._HexValue
            RaiseEvent HexChanged(_HexValue)
        End If
    End Sub

End Class
