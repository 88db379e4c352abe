<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuTimeClock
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
        Me.Label64 = New System.Windows.Forms.Label
        Me.MaoHao1 = New System.Windows.Forms.Panel
        Me.LB_Name = New System.Windows.Forms.Label
        Me.MaoHao2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.DisHour = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Dis8Seg1 = New LanveFen.Dis8Seg
        Me.DisSec = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Dis8Seg3 = New LanveFen.Dis8Seg
        Me.MaoHao3 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DisMin = New System.Windows.Forms.Panel
        Me.Dis8Seg2 = New LanveFen.Dis8Seg
        Me.Dis8Seg4 = New LanveFen.Dis8Seg
        Me.Label6 = New System.Windows.Forms.Label
        Me.DisMSec = New System.Windows.Forms.Panel
        Me.MaoHao1.SuspendLayout()
        Me.MaoHao2.SuspendLayout()
        Me.DisHour.SuspendLayout()
        Me.DisSec.SuspendLayout()
        Me.MaoHao3.SuspendLayout()
        Me.DisMin.SuspendLayout()
        Me.DisMSec.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Black
        Me.Label64.Font = New System.Drawing.Font("DigifaceWide", 30.0!)
        Me.Label64.ForeColor = System.Drawing.Color.Gold
        Me.Label64.Location = New System.Drawing.Point(-6, -17)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(30, 54)
        Me.Label64.TabIndex = 303
        Me.Label64.Text = ":"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MaoHao1
        '
        Me.MaoHao1.Controls.Add(Me.Label64)
        Me.MaoHao1.Location = New System.Drawing.Point(99, 50)
        Me.MaoHao1.Name = "MaoHao1"
        Me.MaoHao1.Size = New System.Drawing.Size(16, 28)
        Me.MaoHao1.TabIndex = 306
        '
        'LB_Name
        '
        Me.LB_Name.Font = New System.Drawing.Font("Segoe Condensed", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LB_Name.Location = New System.Drawing.Point(1, 3)
        Me.LB_Name.Name = "LB_Name"
        Me.LB_Name.Size = New System.Drawing.Size(429, 22)
        Me.LB_Name.TabIndex = 307
        Me.LB_Name.Text = "GAME TIME"
        Me.LB_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaoHao2
        '
        Me.MaoHao2.Controls.Add(Me.Label1)
        Me.MaoHao2.Location = New System.Drawing.Point(206, 50)
        Me.MaoHao2.Name = "MaoHao2"
        Me.MaoHao2.Size = New System.Drawing.Size(16, 28)
        Me.MaoHao2.TabIndex = 309
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("DigifaceWide", 30.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(-5, -17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 54)
        Me.Label1.TabIndex = 303
        Me.Label1.Text = ":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DisHour
        '
        Me.DisHour.Controls.Add(Me.Label2)
        Me.DisHour.Controls.Add(Me.Dis8Seg1)
        Me.DisHour.Location = New System.Drawing.Point(-1, -1)
        Me.DisHour.Name = "DisHour"
        Me.DisHour.Size = New System.Drawing.Size(108, 103)
        Me.DisHour.TabIndex = 310
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.ForeColor = System.Drawing.Color.Gold
        Me.Label2.Location = New System.Drawing.Point(92, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 305
        Me.Label2.Text = "H"
        '
        'Dis8Seg1
        '
        Me.Dis8Seg1.AddNum = 1
        Me.Dis8Seg1.ButtonEN = True
        Me.Dis8Seg1.DisName = ""
        Me.Dis8Seg1.DisNumBit = 2
        Me.Dis8Seg1.isZeroMask = True
        Me.Dis8Seg1.Location = New System.Drawing.Point(1, 2)
        Me.Dis8Seg1.MaxNum = 99
        Me.Dis8Seg1.MinNum = 0
        Me.Dis8Seg1.Name = "Dis8Seg1"
        Me.Dis8Seg1.Num_Value = 0
        Me.Dis8Seg1.Size = New System.Drawing.Size(108, 101)
        Me.Dis8Seg1.SubNum = 1
        Me.Dis8Seg1.TabIndex = 304
        '
        'DisSec
        '
        Me.DisSec.Controls.Add(Me.Label4)
        Me.DisSec.Controls.Add(Me.Dis8Seg3)
        Me.DisSec.Location = New System.Drawing.Point(214, -1)
        Me.DisSec.Name = "DisSec"
        Me.DisSec.Size = New System.Drawing.Size(108, 103)
        Me.DisSec.TabIndex = 312
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(90, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 313
        Me.Label4.Text = "S"
        '
        'Dis8Seg3
        '
        Me.Dis8Seg3.AddNum = 1
        Me.Dis8Seg3.ButtonEN = True
        Me.Dis8Seg3.DisName = ""
        Me.Dis8Seg3.DisNumBit = 2
        Me.Dis8Seg3.isZeroMask = False
        Me.Dis8Seg3.Location = New System.Drawing.Point(0, 2)
        Me.Dis8Seg3.MaxNum = 59
        Me.Dis8Seg3.MinNum = 0
        Me.Dis8Seg3.Name = "Dis8Seg3"
        Me.Dis8Seg3.Num_Value = 0
        Me.Dis8Seg3.Size = New System.Drawing.Size(108, 101)
        Me.Dis8Seg3.SubNum = 1
        Me.Dis8Seg3.TabIndex = 304
        '
        'MaoHao3
        '
        Me.MaoHao3.Controls.Add(Me.Label44)
        Me.MaoHao3.Location = New System.Drawing.Point(313, 50)
        Me.MaoHao3.Name = "MaoHao3"
        Me.MaoHao3.Size = New System.Drawing.Size(16, 28)
        Me.MaoHao3.TabIndex = 313
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Black
        Me.Label44.Font = New System.Drawing.Font("DigifaceWide", 30.0!)
        Me.Label44.ForeColor = System.Drawing.Color.Gold
        Me.Label44.Location = New System.Drawing.Point(-5, -17)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 54)
        Me.Label44.TabIndex = 303
        Me.Label44.Text = ":"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(90, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 313
        Me.Label3.Text = "M"
        '
        'DisMin
        '
        Me.DisMin.Controls.Add(Me.Label3)
        Me.DisMin.Controls.Add(Me.Dis8Seg2)
        Me.DisMin.Location = New System.Drawing.Point(107, -1)
        Me.DisMin.Name = "DisMin"
        Me.DisMin.Size = New System.Drawing.Size(108, 103)
        Me.DisMin.TabIndex = 311
        '
        'Dis8Seg2
        '
        Me.Dis8Seg2.AddNum = 1
        Me.Dis8Seg2.ButtonEN = True
        Me.Dis8Seg2.DisName = ""
        Me.Dis8Seg2.DisNumBit = 2
        Me.Dis8Seg2.isZeroMask = False
        Me.Dis8Seg2.Location = New System.Drawing.Point(0, 2)
        Me.Dis8Seg2.MaxNum = 59
        Me.Dis8Seg2.MinNum = 0
        Me.Dis8Seg2.Name = "Dis8Seg2"
        Me.Dis8Seg2.Num_Value = 0
        Me.Dis8Seg2.Size = New System.Drawing.Size(108, 101)
        Me.Dis8Seg2.SubNum = 1
        Me.Dis8Seg2.TabIndex = 304
        '
        'Dis8Seg4
        '
        Me.Dis8Seg4.AddNum = 1
        Me.Dis8Seg4.ButtonEN = False
        Me.Dis8Seg4.DisName = ""
        Me.Dis8Seg4.DisNumBit = 2
        Me.Dis8Seg4.isZeroMask = False
        Me.Dis8Seg4.Location = New System.Drawing.Point(0, 2)
        Me.Dis8Seg4.MaxNum = 99
        Me.Dis8Seg4.MinNum = 0
        Me.Dis8Seg4.Name = "Dis8Seg4"
        Me.Dis8Seg4.Num_Value = 0
        Me.Dis8Seg4.Size = New System.Drawing.Size(108, 101)
        Me.Dis8Seg4.SubNum = 1
        Me.Dis8Seg4.TabIndex = 304
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.Color.Gold
        Me.Label6.Location = New System.Drawing.Point(90, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 313
        Me.Label6.Text = "ms"
        '
        'DisMSec
        '
        Me.DisMSec.Controls.Add(Me.Label6)
        Me.DisMSec.Controls.Add(Me.Dis8Seg4)
        Me.DisMSec.Location = New System.Drawing.Point(321, -1)
        Me.DisMSec.Name = "DisMSec"
        Me.DisMSec.Size = New System.Drawing.Size(108, 103)
        Me.DisMSec.TabIndex = 314
        '
        'AuTimeClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MaoHao1)
        Me.Controls.Add(Me.MaoHao2)
        Me.Controls.Add(Me.MaoHao3)
        Me.Controls.Add(Me.DisMSec)
        Me.Controls.Add(Me.LB_Name)
        Me.Controls.Add(Me.DisSec)
        Me.Controls.Add(Me.DisMin)
        Me.Controls.Add(Me.DisHour)
        Me.Name = "AuTimeClock"
        Me.Size = New System.Drawing.Size(430, 103)
        Me.MaoHao1.ResumeLayout(False)
        Me.MaoHao2.ResumeLayout(False)
        Me.DisHour.ResumeLayout(False)
        Me.DisHour.PerformLayout()
        Me.DisSec.ResumeLayout(False)
        Me.DisSec.PerformLayout()
        Me.MaoHao3.ResumeLayout(False)
        Me.DisMin.ResumeLayout(False)
        Me.DisMin.PerformLayout()
        Me.DisMSec.ResumeLayout(False)
        Me.DisMSec.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Dis8Seg1 As LanveFen.Dis8Seg
    Friend WithEvents MaoHao1 As System.Windows.Forms.Panel
    Friend WithEvents LB_Name As System.Windows.Forms.Label
    Friend WithEvents MaoHao2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DisHour As System.Windows.Forms.Panel
    Friend WithEvents DisSec As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MaoHao3 As System.Windows.Forms.Panel
    Friend WithEvents Dis8Seg3 As LanveFen.Dis8Seg
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DisMin As System.Windows.Forms.Panel
    Friend WithEvents Dis8Seg2 As LanveFen.Dis8Seg
    Friend WithEvents Dis8Seg4 As LanveFen.Dis8Seg
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DisMSec As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label

End Class
