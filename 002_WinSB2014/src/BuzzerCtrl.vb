''' <summary>
''' Keeps a buzzer code in _Buzzer, returned by BuzzerValue and driven by the ComboBox_Buzzer
''' selection. Clicking Button_BUZZER, directly or through BuzzerOnce, sets code 2 or 4, locks the
''' controls and starts Timer1. The timer's first tick resets the code to 0 and unlocks the
''' controls. Selecting index 2 sets code 1 and keeps the button disabled until another index is
''' chosen.
''' </summary>
Public Class BuzzerCtrl
    Dim _Buzzer As Integer = 0

    Public Property BuzzerValue() As Integer
        Get
            Return _Buzzer
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Sub BuzzerOnce(ByVal bztype As Integer)
        ' Setting the index runs SelectedIndexChanged first, so bztype 2 disables the button and
        ' PerformClick then raises no click.
        Me.ComboBox_Buzzer.SelectedIndex = bztype
        Me.Button_BUZZER.PerformClick()
    End Sub

    Private Sub BuzzerCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs SelectedIndexChanged, so the code starts at 0 with the button enabled.
        Me.ComboBox_Buzzer.SelectedIndex = 0
    End Sub

    Private Sub Button_BUZZER_Click(sender As Object, e As EventArgs) Handles Button_BUZZER.Click
        Dim selidx As Integer = Me.ComboBox_Buzzer.SelectedIndex
        ' Index 0 falls into Case Else, giving code 4, the same as any index other than 1.
        Select Case selidx
            Case 1 '0.5S
                _Buzzer = 2
            Case Else '3S
                _Buzzer = 4
        End Select

        Me.Button_BUZZER.Text = "Buzzer=" & _Buzzer.ToString

        Me.Timer1.Enabled = True
        Me.Button_BUZZER.Enabled = False
        Me.ComboBox_Buzzer.Enabled = False

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer inside its own tick makes it fire once per click.
        Me.Timer1.Enabled = False
        _Buzzer = 0
        Me.Button_BUZZER.Text = "Buzzer=" & _Buzzer.ToString
        Me.Button_BUZZER.Enabled = True
        Me.ComboBox_Buzzer.Enabled = True

    End Sub

    Private Sub ComboBox_Buzzer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Buzzer.SelectedIndexChanged
        If Me.ComboBox_Buzzer.SelectedIndex = 2 Then '构造Alarm  
            Me.Button_BUZZER.Enabled = False
            _Buzzer = 1
            Me.Button_BUZZER.Text = "Buzzer=" & _Buzzer.ToString
        Else
            _Buzzer = 0
            Me.Button_BUZZER.Text = "Buzzer=" & _Buzzer.ToString
            Me.Button_BUZZER.Enabled = True
            Me.Button_BUZZER.Focus()
        End If
    End Sub
End Class
