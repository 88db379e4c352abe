<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrightCtrl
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Brightness_auto = New System.Windows.Forms.CheckBox()
        Me.Button_Brightness_SUB = New System.Windows.Forms.Button()
        Me.Label_Brightness = New System.Windows.Forms.Label()
        Me.Button_Brightness_ADD = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox_Brightness_auto)
        Me.GroupBox2.Controls.Add(Me.Button_Brightness_SUB)
        Me.GroupBox2.Controls.Add(Me.Label_Brightness)
        Me.GroupBox2.Controls.Add(Me.Button_Brightness_ADD)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(89, 72)
        Me.GroupBox2.TabIndex = 286
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bright"
        '
        'CheckBox_Brightness_auto
        '
        Me.CheckBox_Brightness_auto.AutoSize = True
        Me.CheckBox_Brightness_auto.Location = New System.Drawing.Point(12, 17)
        Me.CheckBox_Brightness_auto.Name = "CheckBox_Brightness_auto"
        Me.CheckBox_Brightness_auto.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox_Brightness_auto.TabIndex = 3
        Me.CheckBox_Brightness_auto.Text = "Auto"
        Me.CheckBox_Brightness_auto.UseVisualStyleBackColor = True
        '
        'Button_Brightness_SUB
        '
        Me.Button_Brightness_SUB.Location = New System.Drawing.Point(58, 39)
        Me.Button_Brightness_SUB.Name = "Button_Brightness_SUB"
        Me.Button_Brightness_SUB.Size = New System.Drawing.Size(18, 23)
        Me.Button_Brightness_SUB.TabIndex = 2
        Me.Button_Brightness_SUB.Text = ">"
        Me.Button_Brightness_SUB.UseVisualStyleBackColor = True
        '
        'Label_Brightness
        '
        Me.Label_Brightness.Font = New System.Drawing.Font("Segoe Condensed", 18.0!)
        Me.Label_Brightness.Location = New System.Drawing.Point(34, 38)
        Me.Label_Brightness.Name = "Label_Brightness"
        Me.Label_Brightness.Size = New System.Drawing.Size(20, 28)
        Me.Label_Brightness.TabIndex = 1
        Me.Label_Brightness.Text = "0"
        Me.Label_Brightness.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Brightness_ADD
        '
        Me.Button_Brightness_ADD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button_Brightness_ADD.Location = New System.Drawing.Point(11, 40)
        Me.Button_Brightness_ADD.Name = "Button_Brightness_ADD"
        Me.Button_Brightness_ADD.Size = New System.Drawing.Size(18, 23)
        Me.Button_Brightness_ADD.TabIndex = 0
        Me.Button_Brightness_ADD.Text = "<"
        Me.Button_Brightness_ADD.UseVisualStyleBackColor = True
        '
        'BrightCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "BrightCtrl"
        Me.Size = New System.Drawing.Size(90, 73)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Brightness_auto As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Brightness_SUB As System.Windows.Forms.Button
    Friend WithEvents Label_Brightness As System.Windows.Forms.Label
    Friend WithEvents Button_Brightness_ADD As System.Windows.Forms.Button

End Class
