''' <summary>
''' Keeps a brightness level in _Brightness, returned by BrightValue and shown in Label_Brightness.
''' The two buttons step the level through 0 to 7 with wraparound. The auto checkbox disables the
''' manual controls and sets level 8, one past the manual range. Unchecking it re-enables the
''' controls and restarts at 0.
''' </summary>
Public Class BrightCtrl
    Dim _Brightness As Integer = 0

    Public Property BrightValue() As Integer
        Get
            Return _Brightness
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Private Sub Button_Brightness_ADD_Click(sender As Object, e As EventArgs) Handles Button_Brightness_ADD.Click
        ' Steps down and wraps below zero to the top, e.g. 3 becomes 2 and 0 becomes 7.
        If _Brightness > 0 Then
            _Brightness = _Brightness - 1
        Else
            _Brightness = 7
        End If
        Me.Label_Brightness.Text = _Brightness.ToString
    End Sub

    Private Sub Button_Brightness_SUB_Click(sender As Object, e As EventArgs) Handles Button_Brightness_SUB.Click
        ' Steps up and wraps past 7 back to 0, e.g. 6 becomes 7 and 7 becomes 0.
        If _Brightness < 7 Then
            _Brightness = _Brightness + 1
        Else
            _Brightness = 0
        End If
        Me.Label_Brightness.Text = _Brightness.ToString
    End Sub

    Private Sub CheckBox_Brightness_auto_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Brightness_auto.CheckedChanged
        If CheckBox_Brightness_auto.Checked Then
            Me.Button_Brightness_ADD.Enabled = False
            Me.Button_Brightness_SUB.Enabled = False
            Me.Label_Brightness.Enabled = False
            ' 8 marks automatic mode; the buttons cannot reach it, so it never collides with a
            ' manual level.
            _Brightness = 8
        Else
            Me.Button_Brightness_ADD.Enabled = True
            Me.Button_Brightness_SUB.Enabled = True
            Me.Label_Brightness.Enabled = True
            ' Leaving auto mode does not restore the earlier manual level.
            _Brightness = 0
        End If
        Me.Label_Brightness.Text = _Brightness.ToString
    End Sub
End Class
