<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuzzerCtrl
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Buzzer = New System.Windows.Forms.ComboBox()
        Me.Button_BUZZER = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox_Buzzer)
        Me.GroupBox4.Controls.Add(Me.Button_BUZZER)
        Me.GroupBox4.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(89, 72)
        Me.GroupBox4.TabIndex = 284
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Buzzer"
        '
        'ComboBox_Buzzer
        '
        Me.ComboBox_Buzzer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Buzzer.FormattingEnabled = True
        Me.ComboBox_Buzzer.Items.AddRange(New Object() {" 3  S", "0.5 S", "Alarm"})
        Me.ComboBox_Buzzer.Location = New System.Drawing.Point(10, 15)
        Me.ComboBox_Buzzer.Name = "ComboBox_Buzzer"
        Me.ComboBox_Buzzer.Size = New System.Drawing.Size(71, 20)
        Me.ComboBox_Buzzer.TabIndex = 282
        '
        'Button_BUZZER
        '
        Me.Button_BUZZER.Location = New System.Drawing.Point(9, 41)
        Me.Button_BUZZER.Name = "Button_BUZZER"
        Me.Button_BUZZER.Size = New System.Drawing.Size(71, 23)
        Me.Button_BUZZER.TabIndex = 109
        Me.Button_BUZZER.Text = "BUZZER"
        Me.Button_BUZZER.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BuzzerCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "BuzzerCtrl"
        Me.Size = New System.Drawing.Size(90, 72)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Buzzer As System.Windows.Forms.ComboBox
    Friend WithEvents Button_BUZZER As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
