''' <summary>
''' Runs a countdown, a count-up and a wall-clock display inside one control, and reports the times
''' to the host through Time_Change. Timer1 rewrites the seconds label on every tick. That label's
''' TextChanged fires only when the second actually changes, so it acts as the once-per-second step
''' that moves _Run_Time or reads the clock. The state lives in the texts of Label_GAME_STATUS and
''' BT_Start: the click handlers and Time_Pause change those texts, and the status label's
''' TextChanged handler then locks or unlocks the mode controls and raises Time_Start. Times are
''' held as DateTime offsets from DateTime.MinValue, so a 300-second preset reads 00:05:00.
''' </summary>
Public Class TimerCtrlA

	Private _Run_Seconds As Integer
	Private _Run_Time_H As String
	Private _Run_Time_M As String
	Private _Run_Time_S As String

	Private _Set_Seconds As Integer
	Private _Set_Time_H As Integer
	Private _Set_Time_M As Integer
	Private _Set_Time_S As Integer

	''' <summary>
	''' Public so the host can read it: 8 while Timeoff_check is ticked, 0 otherwise.
	''' </summary>
	Public _AUTORTC As Integer = 0

	''' <summary>
	''' Preset lengths in seconds, indexed by ComboBox_DW.SelectedIndex; the array has 11 slots and
	''' Load fills 0 to 6, e.g. index 3 gives 600 seconds, shown as 00:10:00.
	''' </summary>
	Dim _Set_Dw_Time_List(10) As Integer
	''' <summary>
	''' Same idea for ComboBox_UP, filled 0 to 7; index 7 gives 5400 seconds, shown as 01:30:00.
	''' </summary>
	Dim _Set_Up_Time_List(10) As Integer

	''' <summary>
	''' Nothing for a DateTime is DateTime.MinValue, which serves as zero: the countdown ends there
	''' and the count-up starts there.
	''' </summary>
	Dim _Run_Time As DateTime = Nothing
	Dim _Set_Up_Time As DateTime = Nothing
	Dim _Set_Dw_Time As DateTime = Nothing

	''' <summary>
	''' IsStart is True for any status other than Stop, Reset or Paused, which in this control means
	''' Running.
	''' </summary>
	Public Event Time_Start(ByVal IsStart As Boolean, ByVal Status As String)
	''' <summary>
	''' timeMode is DW_RUN or UP_RUN for a step, DW_SET or UP_SET for a preset, RUN_SET when only
	''' the run time is replaced, and RTC_RUN for the clock.
	''' </summary>
	Public Event Time_Change(ByVal timeMode As String, ByVal ThisTime As DateTime)

	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

		' Written every tick, but TextChanged only follows a new second, giving one step per
		' second however often the timer ticks.
		Me.Label_RTC_SS.Text = String.Format("{0:0#}", Now.Second)

	End Sub

	Private Sub TimerCtrlA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' The tables are filled before the combos are set to index 0 because the combo handlers
		' index into them; those handlers act only if their mode's radio button is already
		' checked.
		_Set_Dw_Time_List(0) = 0
		_Set_Dw_Time_List(1) = 180
		_Set_Dw_Time_List(2) = 300
		_Set_Dw_Time_List(3) = 600
		_Set_Dw_Time_List(4) = 1200
		_Set_Dw_Time_List(5) = 2400
		_Set_Dw_Time_List(6) = 2700

		_Set_Up_Time_List(0) = 0
		_Set_Up_Time_List(1) = 180
		_Set_Up_Time_List(2) = 300
		_Set_Up_Time_List(3) = 600
		_Set_Up_Time_List(4) = 1200
		_Set_Up_Time_List(5) = 2400
		_Set_Up_Time_List(6) = 2700
		_Set_Up_Time_List(7) = 5400

		Me.ComboBox_DW.SelectedIndex = 0
		Me.ComboBox_UP.SelectedIndex = 0
		Me.ComboBox_RTC.SelectedIndex = 0
		Me.RadioButton_DW.Checked = True

	End Sub

	Public Sub Time_Reset()

		' Goes through the button's Click handler so host calls follow the same Start, Pause,
		' ReStart cycle as the user.
		Me.BT_Reset.PerformClick()

	End Sub

	Public Sub Time_Run()

		Me.BT_Start.PerformClick()

	End Sub

	Private Sub Label_RTC_SS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_RTC_SS.TextChanged

		Me.Label_RTC_MM.Text = String.Format("{0:0#}", Now.Minute)
		Me.Label_RTC_HH.Text = String.Format("{0:0#}", Now.Hour)

		' The clock is shown only while not Running; the radio buttons are disabled while Running,
		' so RTC mode cannot be entered then.
		If Me.Label_GAME_STATUS.Text = "Running" Then

			If Me.RadioButton_DW.Checked Then

				Dw_Run_S()

			ElseIf Me.RadioButton_UP.Checked Then

				Up_Run_S()

			End If

		ElseIf Me.RadioButton_RTC.Checked Then

			Rtc_Run_S()

		End If

	End Sub

	Private Sub Dw_Run_S()

		' Counts down to MinValue: from 00:00:03 it sends 2, 1, 0, and the next step finds
		' MinValue, stops and re-sends the preset so the host shows the set time again.
		If _Run_Time > Nothing Then

			_Run_Time = _Run_Time.AddSeconds(-1)
			RaiseEvent Time_Change("DW_RUN", _Run_Time)

		Else
			Me.BT_Start.Text = "Start"
			' Setting Stop lets the status label handler unlock the controls and raise
			' Time_Start(False).
			Me.Label_GAME_STATUS.Text = "Stop"
			RaiseEvent Time_Change("DW_SET", _Set_Dw_Time)
		End If


	End Sub

	Private Sub Up_Run_S()

		' Counts from MinValue up to the preset; with 180 seconds the last UP_RUN carries 00:03:00
		' and the following step stops.
		If _Run_Time < _Set_Up_Time Then
			_Run_Time = _Run_Time.AddSeconds(1)
			RaiseEvent Time_Change("UP_RUN", _Run_Time)

		Else
			Me.BT_Start.Text = "Start"
			Me.Label_GAME_STATUS.Text = "Stop"
			RaiseEvent Time_Change("UP_SET", _Set_Up_Time)
		End If


	End Sub

	Private Sub Rtc_Run_S()
		Dim is12 As Boolean = Me.ComboBox_RTC.SelectedIndex = 1
		Dim t = Now
		' In 12-hour mode (combo index 1) hours 13 to 23 drop by 12, e.g. 15:20 is sent as 03:20;
		' hours 0 and 12 pass unchanged.
		If (is12 And t.Hour > 12) Then
			RaiseEvent Time_Change("RTC_RUN", Now.AddHours(-12))
		Else
			RaiseEvent Time_Change("RTC_RUN", Now)
		End If

	End Sub


	Private Sub RadioButton_DW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_DW.CheckedChanged

		If Me.RadioButton_DW.Checked = True Then

			Me.ComboBox_DW.Visible = True
			Me.ComboBox_UP.Visible = False
			Me.ComboBox_RTC.Visible = False
			' Re-sends the stored preset so the host shows this mode's set time at once.
			RaiseEvent Time_Change("DW_SET", _Set_Dw_Time)

		End If

	End Sub

	Private Sub RadioButton_UP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_UP.CheckedChanged

		If Me.RadioButton_UP.Checked = True Then

			Me.ComboBox_DW.Visible = False
			Me.ComboBox_UP.Visible = True
			Me.ComboBox_RTC.Visible = False
			RaiseEvent Time_Change("UP_SET", _Set_Up_Time)
		End If

	End Sub

	Private Sub RadioButton_RTC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_RTC.CheckedChanged

		If Me.RadioButton_RTC.Checked = True Then
			Me.ComboBox_DW.Visible = False
			Me.ComboBox_UP.Visible = False
			Me.ComboBox_RTC.Visible = True
			Me.BT_Start.Visible = False
			Me.BT_Reset.Visible = False
			Me.game_sta.Visible = False
			Me.Timeoff_check.Visible = True
			' Sends the clock right away rather than waiting for the next second change.
			Rtc_Run_S()

		Else
			' Runs whenever RTC becomes unchecked, bringing back the run controls hidden above.
			Me.BT_Start.Visible = True
			Me.BT_Reset.Visible = True
			Me.game_sta.Visible = True
			Me.Timeoff_check.Visible = False
		End If

	End Sub

	Private Sub Label_GAME_STATUS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_GAME_STATUS.TextChanged


		' TextChanged fires only on a real change, so each branch runs once per state switch; Stop
		' and Reset unlock everything, while Paused keeps the mode locked but allows Reset.
		If Me.Label_GAME_STATUS.Text = "Stop" Then

			Me.BT_Reset.Enabled = True
			Me.RadioButton_DW.Enabled = True
			Me.RadioButton_UP.Enabled = True
			Me.RadioButton_RTC.Enabled = True
			Me.ComboBox_DW.Enabled = True
			Me.ComboBox_UP.Enabled = True
			Me.ComboBox_RTC.Enabled = True
			RaiseEvent Time_Start(False, Me.Label_GAME_STATUS.Text)

		ElseIf Me.Label_GAME_STATUS.Text = "Reset" Then

			Me.BT_Reset.Enabled = True
			Me.RadioButton_DW.Enabled = True
			Me.RadioButton_UP.Enabled = True
			Me.RadioButton_RTC.Enabled = True
			Me.ComboBox_DW.Enabled = True
			Me.ComboBox_UP.Enabled = True
			Me.ComboBox_RTC.Enabled = True
			RaiseEvent Time_Start(False, Me.Label_GAME_STATUS.Text)

		ElseIf Me.Label_GAME_STATUS.Text = "Paused" Then

			Me.BT_Reset.Enabled = True
			Me.RadioButton_DW.Enabled = False
			Me.RadioButton_UP.Enabled = False
			Me.RadioButton_RTC.Enabled = False
			Me.ComboBox_DW.Enabled = False
			Me.ComboBox_UP.Enabled = False
			Me.ComboBox_RTC.Enabled = False
			RaiseEvent Time_Start(False, Me.Label_GAME_STATUS.Text)

		Else
			' Any other status, in practice Running, also locks the Reset button.
			Me.BT_Reset.Enabled = False
			Me.RadioButton_DW.Enabled = False
			Me.RadioButton_UP.Enabled = False
			Me.RadioButton_RTC.Enabled = False
			Me.ComboBox_DW.Enabled = False
			Me.ComboBox_UP.Enabled = False
			Me.ComboBox_RTC.Enabled = False
			RaiseEvent Time_Start(True, Me.Label_GAME_STATUS.Text)

		End If

	End Sub

	Private Sub BT_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Start.Click

		' The caption is the state: Start loads a fresh run time, while Pause and ReStart only
		' toggle, leaving _Run_Time so a resumed run continues where it stopped.
		If Me.BT_Start.Text = "Start" Then

			If Me.RadioButton_DW.Checked = True Then
				_Run_Time = _Set_Dw_Time
			ElseIf Me.RadioButton_UP.Checked = True Then
				' Count-up begins from zero on every Start, whatever Reset left in _Run_Time.
				_Run_Time = Nothing
			End If
			Me.BT_Start.Text = "Pause"
			Me.Label_GAME_STATUS.Text = "Running"

		ElseIf Me.BT_Start.Text = "Pause" Then

			Me.BT_Start.Text = "ReStart"
			Me.Label_GAME_STATUS.Text = "Paused"

		ElseIf Me.BT_Start.Text = "ReStart" Then

			Me.BT_Start.Text = "Pause"
			Me.Label_GAME_STATUS.Text = "Running"

		End If

	End Sub


	Private Sub BT_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Me.Label_GAME_STATUS.Text = "Stop"


	End Sub

	Private Sub ComboBox_UP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_UP.SelectedIndexChanged

		If Me.RadioButton_UP.Checked = True Then
			' Turns the chosen seconds into a DateTime offset from MinValue and stores it as both
			' preset and run time.
			Set_Time_Value(DateTime.MinValue.AddSeconds(_Set_Up_Time_List(Me.ComboBox_UP.SelectedIndex)), True)
			Me.BT_Start.Focus()

		End If

	End Sub

	Private Sub ComboBox_DW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_DW.SelectedIndexChanged

		If Me.RadioButton_DW.Checked = True Then
			Set_Time_Value(DateTime.MinValue.AddSeconds(_Set_Dw_Time_List(Me.ComboBox_DW.SelectedIndex)), True)
			Me.BT_Start.Focus()

		End If

	End Sub

	Private Sub Timeoff_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timeoff_check.CheckedChanged

		If Me.Timeoff_check.Checked = True Then
			_AUTORTC = 8
		Else
			_AUTORTC = 0
		End If

	End Sub

	''' <summary>
	''' With IsUpdataSet True the value becomes the preset as well as the run time and the set-time
	''' labels update; with False only the run time changes and RUN_SET is raised. In RTC mode
	''' nothing happens. The labels show only Hour, Minute and Second.
	''' </summary>
	Public Sub Set_Time_Value(ByVal _thistime As DateTime, ByVal IsUpdataSet As Boolean)

		If Me.RadioButton_DW.Checked Then

			_Run_Time = _thistime

			If IsUpdataSet Then
				_Set_Dw_Time = _thistime
				Me.Label_SDWTIME_HH.Text = String.Format("{0:0#}", _Set_Dw_Time.Hour)
				Me.Label_SDWTIME_MM.Text = String.Format("{0:0#}", _Set_Dw_Time.Minute)
				Me.Label_SDWTIME_SS.Text = String.Format("{0:0#}", _Set_Dw_Time.Second)
				RaiseEvent Time_Change("DW_SET", _Set_Dw_Time)
			Else
				RaiseEvent Time_Change("RUN_SET", _Run_Time)
			End If

		ElseIf Me.RadioButton_UP.Checked Then


			_Run_Time = _thistime

			If IsUpdataSet Then
				_Set_Up_Time = _thistime
				Me.Label_SUPTIME_HH.Text = String.Format("{0:0#}", _Set_Up_Time.Hour)
				Me.Label_SUPTIME_MM.Text = String.Format("{0:0#}", _Set_Up_Time.Minute)
				Me.Label_SUPTIME_SS.Text = String.Format("{0:0#}", _Set_Up_Time.Second)
				RaiseEvent Time_Change("UP_SET", _Set_Up_Time)
			Else
				RaiseEvent Time_Change("RUN_SET", _Run_Time)
			End If

		End If


	End Sub

	Private Sub BT_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Reset.Click

		' Putting the caption back to Start makes the next click load a fresh run time.
		Me.BT_Start.Text = "Start"
		Me.Label_GAME_STATUS.Text = "Reset"

		If Me.RadioButton_DW.Checked Then
			_Run_Time = _Set_Dw_Time
			RaiseEvent Time_Change("DW_SET", _Set_Dw_Time)
		ElseIf Me.RadioButton_UP.Checked = True Then
			' The run time is set to the preset here, but Start still restarts count-up from
			' MinValue.
			_Run_Time = _Set_Up_Time
			RaiseEvent Time_Change("UP_SET", _Set_Up_Time)
		End If


	End Sub

	Private Sub ComboBox_RTC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_RTC.SelectedIndexChanged
		' The 12/24-hour choice is read on each Rtc_Run_S call, so a change shows at the next
		' second.
		Me.Timeoff_check.Focus()
	End Sub

	''' <summary>
	''' These set Checked and let CheckedChanged do the switch; setting an already checked button
	''' raises no event.
	''' </summary>
	Public Sub Dw_Checked()
		Me.RadioButton_DW.Checked = True
	End Sub

	Public Sub Up_Checked()
		Me.RadioButton_UP.Checked = True
	End Sub

	Public Sub Rtc_Checked()
		Me.RadioButton_RTC.Checked = True
	End Sub

	Public Sub Time_Pause()
		' Only a running timer pauses. This sets the same state as a Pause click, so the next click
		' resumes without reloading the run time.
		If Me.Label_GAME_STATUS.Text = "Running" Then
			Me.BT_Start.Text = "ReStart"
			Me.Label_GAME_STATUS.Text = "Paused"
		End If
	End Sub

End Class
