<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerCtrlA
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.Timeoff_check = New System.Windows.Forms.CheckBox()
		Me.game_sta = New System.Windows.Forms.Panel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label_GAME_STATUS = New System.Windows.Forms.Label()
		Me.ComboBox_RTC = New System.Windows.Forms.ComboBox()
		Me.BT_Reset = New System.Windows.Forms.Button()
		Me.BT_Start = New System.Windows.Forms.Button()
		Me.RadioButton_RTC = New System.Windows.Forms.RadioButton()
		Me.RadioButton_UP = New System.Windows.Forms.RadioButton()
		Me.RadioButton_DW = New System.Windows.Forms.RadioButton()
		Me.ComboBox_UP = New System.Windows.Forms.ComboBox()
		Me.ComboBox_DW = New System.Windows.Forms.ComboBox()
		Me.Label_RTC_SS = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.Label_RTC_MM = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label_RTC_HH = New System.Windows.Forms.Label()
		Me.Label_SUPTIME_SS = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label_SUPTIME_MM = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label_SUPTIME_HH = New System.Windows.Forms.Label()
		Me.Label_SDWTIME_SS = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label_SDWTIME_MM = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.Label_SDWTIME_HH = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.game_sta.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Timeoff_check)
		Me.GroupBox1.Controls.Add(Me.game_sta)
		Me.GroupBox1.Controls.Add(Me.ComboBox_RTC)
		Me.GroupBox1.Controls.Add(Me.BT_Reset)
		Me.GroupBox1.Controls.Add(Me.BT_Start)
		Me.GroupBox1.Controls.Add(Me.RadioButton_RTC)
		Me.GroupBox1.Controls.Add(Me.RadioButton_UP)
		Me.GroupBox1.Controls.Add(Me.RadioButton_DW)
		Me.GroupBox1.Controls.Add(Me.ComboBox_UP)
		Me.GroupBox1.Controls.Add(Me.ComboBox_DW)
		Me.GroupBox1.Controls.Add(Me.Label_RTC_SS)
		Me.GroupBox1.Controls.Add(Me.Label30)
		Me.GroupBox1.Controls.Add(Me.Label_RTC_MM)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label_RTC_HH)
		Me.GroupBox1.Controls.Add(Me.Label_SUPTIME_SS)
		Me.GroupBox1.Controls.Add(Me.Label12)
		Me.GroupBox1.Controls.Add(Me.Label_SUPTIME_MM)
		Me.GroupBox1.Controls.Add(Me.Label14)
		Me.GroupBox1.Controls.Add(Me.Label_SUPTIME_HH)
		Me.GroupBox1.Controls.Add(Me.Label_SDWTIME_SS)
		Me.GroupBox1.Controls.Add(Me.Label18)
		Me.GroupBox1.Controls.Add(Me.Label_SDWTIME_MM)
		Me.GroupBox1.Controls.Add(Me.Label23)
		Me.GroupBox1.Controls.Add(Me.Label_SDWTIME_HH)
		Me.GroupBox1.Location = New System.Drawing.Point(1, 3)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(182, 147)
		Me.GroupBox1.TabIndex = 118
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Game Time"
		'
		'Timeoff_check
		'
		Me.Timeoff_check.AutoSize = True
		Me.Timeoff_check.Location = New System.Drawing.Point(15, 110)
		Me.Timeoff_check.Name = "Timeoff_check"
		Me.Timeoff_check.Size = New System.Drawing.Size(120, 16)
		Me.Timeoff_check.TabIndex = 145
		Me.Timeoff_check.Text = "Time Run Offline"
		Me.Timeoff_check.UseVisualStyleBackColor = True
		Me.Timeoff_check.Visible = False
		'
		'game_sta
		'
		Me.game_sta.Controls.Add(Me.Label1)
		Me.game_sta.Controls.Add(Me.Label_GAME_STATUS)
		Me.game_sta.Location = New System.Drawing.Point(14, 96)
		Me.game_sta.Name = "game_sta"
		Me.game_sta.Size = New System.Drawing.Size(146, 20)
		Me.game_sta.TabIndex = 144
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(7, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(47, 12)
		Me.Label1.TabIndex = 142
		Me.Label1.Text = "Time Is"
		'
		'Label_GAME_STATUS
		'
		Me.Label_GAME_STATUS.AutoSize = True
		Me.Label_GAME_STATUS.Location = New System.Drawing.Point(59, 4)
		Me.Label_GAME_STATUS.Name = "Label_GAME_STATUS"
		Me.Label_GAME_STATUS.Size = New System.Drawing.Size(29, 12)
		Me.Label_GAME_STATUS.TabIndex = 143
		Me.Label_GAME_STATUS.Text = "Stop"
		'
		'ComboBox_RTC
		'
		Me.ComboBox_RTC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox_RTC.FormattingEnabled = True
		Me.ComboBox_RTC.Items.AddRange(New Object() {"24 Hours", "12 Hours"})
		Me.ComboBox_RTC.Location = New System.Drawing.Point(14, 74)
		Me.ComboBox_RTC.Name = "ComboBox_RTC"
		Me.ComboBox_RTC.Size = New System.Drawing.Size(146, 20)
		Me.ComboBox_RTC.TabIndex = 105
		Me.ComboBox_RTC.Visible = False
		'
		'BT_Reset
		'
		Me.BT_Reset.Location = New System.Drawing.Point(98, 120)
		Me.BT_Reset.Name = "BT_Reset"
		Me.BT_Reset.Size = New System.Drawing.Size(75, 20)
		Me.BT_Reset.TabIndex = 120
		Me.BT_Reset.Text = "Reset"
		Me.BT_Reset.UseVisualStyleBackColor = True
		'
		'BT_Start
		'
		Me.BT_Start.Location = New System.Drawing.Point(9, 120)
		Me.BT_Start.Name = "BT_Start"
		Me.BT_Start.Size = New System.Drawing.Size(75, 20)
		Me.BT_Start.TabIndex = 119
		Me.BT_Start.Text = "Start"
		Me.BT_Start.UseVisualStyleBackColor = True
		'
		'RadioButton_RTC
		'
		Me.RadioButton_RTC.AutoSize = True
		Me.RadioButton_RTC.Location = New System.Drawing.Point(14, 53)
		Me.RadioButton_RTC.Name = "RadioButton_RTC"
		Me.RadioButton_RTC.Size = New System.Drawing.Size(65, 16)
		Me.RadioButton_RTC.TabIndex = 2
		Me.RadioButton_RTC.Text = "PC Time"
		Me.RadioButton_RTC.UseVisualStyleBackColor = True
		'
		'RadioButton_UP
		'
		Me.RadioButton_UP.AutoSize = True
		Me.RadioButton_UP.Location = New System.Drawing.Point(14, 33)
		Me.RadioButton_UP.Name = "RadioButton_UP"
		Me.RadioButton_UP.Size = New System.Drawing.Size(71, 16)
		Me.RadioButton_UP.TabIndex = 1
		Me.RadioButton_UP.Text = "Count Up"
		Me.RadioButton_UP.UseVisualStyleBackColor = True
		'
		'RadioButton_DW
		'
		Me.RadioButton_DW.AutoSize = True
		Me.RadioButton_DW.Location = New System.Drawing.Point(14, 14)
		Me.RadioButton_DW.Name = "RadioButton_DW"
		Me.RadioButton_DW.Size = New System.Drawing.Size(83, 16)
		Me.RadioButton_DW.TabIndex = 0
		Me.RadioButton_DW.Text = "Count Down"
		Me.RadioButton_DW.UseVisualStyleBackColor = True
		'
		'ComboBox_UP
		'
		Me.ComboBox_UP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox_UP.FormattingEnabled = True
		Me.ComboBox_UP.Items.AddRange(New Object() {" 0 Minutes", " 3 Minutes", " 5 Minutes", "10 Minutes", "20 Minutes", "40 Minutes", "45 Minutes", "90 Minutes"})
		Me.ComboBox_UP.Location = New System.Drawing.Point(14, 74)
		Me.ComboBox_UP.Name = "ComboBox_UP"
		Me.ComboBox_UP.Size = New System.Drawing.Size(146, 20)
		Me.ComboBox_UP.TabIndex = 104
		Me.ComboBox_UP.Visible = False
		'
		'ComboBox_DW
		'
		Me.ComboBox_DW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox_DW.FormattingEnabled = True
		Me.ComboBox_DW.Items.AddRange(New Object() {" 0 Minutes", " 3 Minutes", " 5 Minutes", "10 Minutes", "20 Minutes", "40 Minutes", "45 Minutes"})
		Me.ComboBox_DW.Location = New System.Drawing.Point(14, 74)
		Me.ComboBox_DW.Name = "ComboBox_DW"
		Me.ComboBox_DW.Size = New System.Drawing.Size(146, 20)
		Me.ComboBox_DW.TabIndex = 3
		'
		'Label_RTC_SS
		'
		Me.Label_RTC_SS.AutoSize = True
		Me.Label_RTC_SS.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_RTC_SS.ForeColor = System.Drawing.Color.Red
		Me.Label_RTC_SS.Location = New System.Drawing.Point(147, 51)
		Me.Label_RTC_SS.Name = "Label_RTC_SS"
		Me.Label_RTC_SS.Size = New System.Drawing.Size(23, 19)
		Me.Label_RTC_SS.TabIndex = 131
		Me.Label_RTC_SS.Text = "00"
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.Color.Red
		Me.Label30.Location = New System.Drawing.Point(141, 50)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(12, 19)
		Me.Label30.TabIndex = 130
		Me.Label30.Text = ":"
		'
		'Label_RTC_MM
		'
		Me.Label_RTC_MM.AutoSize = True
		Me.Label_RTC_MM.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_RTC_MM.ForeColor = System.Drawing.Color.Red
		Me.Label_RTC_MM.Location = New System.Drawing.Point(124, 51)
		Me.Label_RTC_MM.Name = "Label_RTC_MM"
		Me.Label_RTC_MM.Size = New System.Drawing.Size(23, 19)
		Me.Label_RTC_MM.TabIndex = 129
		Me.Label_RTC_MM.Text = "00"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Red
		Me.Label5.Location = New System.Drawing.Point(118, 50)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(12, 19)
		Me.Label5.TabIndex = 128
		Me.Label5.Text = ":"
		'
		'Label_RTC_HH
		'
		Me.Label_RTC_HH.AutoSize = True
		Me.Label_RTC_HH.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_RTC_HH.ForeColor = System.Drawing.Color.Red
		Me.Label_RTC_HH.Location = New System.Drawing.Point(101, 51)
		Me.Label_RTC_HH.Name = "Label_RTC_HH"
		Me.Label_RTC_HH.Size = New System.Drawing.Size(23, 19)
		Me.Label_RTC_HH.TabIndex = 127
		Me.Label_RTC_HH.Text = "00"
		'
		'Label_SUPTIME_SS
		'
		Me.Label_SUPTIME_SS.AutoSize = True
		Me.Label_SUPTIME_SS.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SUPTIME_SS.ForeColor = System.Drawing.Color.Red
		Me.Label_SUPTIME_SS.Location = New System.Drawing.Point(147, 32)
		Me.Label_SUPTIME_SS.Name = "Label_SUPTIME_SS"
		Me.Label_SUPTIME_SS.Size = New System.Drawing.Size(23, 19)
		Me.Label_SUPTIME_SS.TabIndex = 136
		Me.Label_SUPTIME_SS.Text = "00"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Red
		Me.Label12.Location = New System.Drawing.Point(141, 31)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(12, 19)
		Me.Label12.TabIndex = 135
		Me.Label12.Text = ":"
		'
		'Label_SUPTIME_MM
		'
		Me.Label_SUPTIME_MM.AutoSize = True
		Me.Label_SUPTIME_MM.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SUPTIME_MM.ForeColor = System.Drawing.Color.Red
		Me.Label_SUPTIME_MM.Location = New System.Drawing.Point(124, 32)
		Me.Label_SUPTIME_MM.Name = "Label_SUPTIME_MM"
		Me.Label_SUPTIME_MM.Size = New System.Drawing.Size(23, 19)
		Me.Label_SUPTIME_MM.TabIndex = 134
		Me.Label_SUPTIME_MM.Text = "00"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.Color.Red
		Me.Label14.Location = New System.Drawing.Point(118, 31)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(12, 19)
		Me.Label14.TabIndex = 133
		Me.Label14.Text = ":"
		'
		'Label_SUPTIME_HH
		'
		Me.Label_SUPTIME_HH.AutoSize = True
		Me.Label_SUPTIME_HH.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SUPTIME_HH.ForeColor = System.Drawing.Color.Red
		Me.Label_SUPTIME_HH.Location = New System.Drawing.Point(101, 32)
		Me.Label_SUPTIME_HH.Name = "Label_SUPTIME_HH"
		Me.Label_SUPTIME_HH.Size = New System.Drawing.Size(23, 19)
		Me.Label_SUPTIME_HH.TabIndex = 132
		Me.Label_SUPTIME_HH.Text = "00"
		'
		'Label_SDWTIME_SS
		'
		Me.Label_SDWTIME_SS.AutoSize = True
		Me.Label_SDWTIME_SS.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SDWTIME_SS.ForeColor = System.Drawing.Color.Red
		Me.Label_SDWTIME_SS.Location = New System.Drawing.Point(147, 13)
		Me.Label_SDWTIME_SS.Name = "Label_SDWTIME_SS"
		Me.Label_SDWTIME_SS.Size = New System.Drawing.Size(23, 19)
		Me.Label_SDWTIME_SS.TabIndex = 141
		Me.Label_SDWTIME_SS.Text = "00"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.Color.Red
		Me.Label18.Location = New System.Drawing.Point(141, 12)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(12, 19)
		Me.Label18.TabIndex = 140
		Me.Label18.Text = ":"
		'
		'Label_SDWTIME_MM
		'
		Me.Label_SDWTIME_MM.AutoSize = True
		Me.Label_SDWTIME_MM.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SDWTIME_MM.ForeColor = System.Drawing.Color.Red
		Me.Label_SDWTIME_MM.Location = New System.Drawing.Point(124, 13)
		Me.Label_SDWTIME_MM.Name = "Label_SDWTIME_MM"
		Me.Label_SDWTIME_MM.Size = New System.Drawing.Size(23, 19)
		Me.Label_SDWTIME_MM.TabIndex = 139
		Me.Label_SDWTIME_MM.Text = "00"
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.Color.Red
		Me.Label23.Location = New System.Drawing.Point(118, 12)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(12, 19)
		Me.Label23.TabIndex = 138
		Me.Label23.Text = ":"
		'
		'Label_SDWTIME_HH
		'
		Me.Label_SDWTIME_HH.AutoSize = True
		Me.Label_SDWTIME_HH.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_SDWTIME_HH.ForeColor = System.Drawing.Color.Red
		Me.Label_SDWTIME_HH.Location = New System.Drawing.Point(101, 13)
		Me.Label_SDWTIME_HH.Name = "Label_SDWTIME_HH"
		Me.Label_SDWTIME_HH.Size = New System.Drawing.Size(23, 19)
		Me.Label_SDWTIME_HH.TabIndex = 137
		Me.Label_SDWTIME_HH.Text = "00"
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'TimerCtrlA
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.GroupBox1)
		Me.Name = "TimerCtrlA"
		Me.Size = New System.Drawing.Size(185, 152)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.game_sta.ResumeLayout(False)
		Me.game_sta.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label_SDWTIME_SS As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label_SDWTIME_MM As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label_SDWTIME_HH As System.Windows.Forms.Label
	Friend WithEvents Label_SUPTIME_SS As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label_SUPTIME_MM As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label_SUPTIME_HH As System.Windows.Forms.Label
	Friend WithEvents Label_RTC_SS As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label_RTC_MM As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label_RTC_HH As System.Windows.Forms.Label
	Friend WithEvents RadioButton_RTC As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton_UP As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton_DW As System.Windows.Forms.RadioButton
	Friend WithEvents ComboBox_DW As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox_RTC As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox_UP As System.Windows.Forms.ComboBox
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents BT_Reset As System.Windows.Forms.Button
	Friend WithEvents BT_Start As System.Windows.Forms.Button
	Friend WithEvents Label_GAME_STATUS As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents game_sta As System.Windows.Forms.Panel
	Friend WithEvents Timeoff_check As System.Windows.Forms.CheckBox
End Class
