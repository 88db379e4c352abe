<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisDotStr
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
        Me.NAME_CR01 = New System.Windows.Forms.Label()
        Me.Label_CR01 = New System.Windows.Forms.Label()
        Me.BG_CR01 = New System.Windows.Forms.PictureBox()
        CType(Me.BG_CR01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NAME_CR01
        '
        Me.NAME_CR01.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NAME_CR01.Location = New System.Drawing.Point(1, 2)
        Me.NAME_CR01.Name = "NAME_CR01"
        Me.NAME_CR01.Size = New System.Drawing.Size(150, 22)
        Me.NAME_CR01.TabIndex = 217
        Me.NAME_CR01.Text = "CR01"
        Me.NAME_CR01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CR01
        '
        Me.Label_CR01.BackColor = System.Drawing.Color.Black
        Me.Label_CR01.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CR01.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label_CR01.Location = New System.Drawing.Point(1, 35)
        Me.Label_CR01.Name = "Label_CR01"
        Me.Label_CR01.Size = New System.Drawing.Size(150, 25)
        Me.Label_CR01.TabIndex = 216
        Me.Label_CR01.Text = "TNAME_CR01"
        '
        'BG_CR01
        '
        Me.BG_CR01.BackColor = System.Drawing.Color.Black
        Me.BG_CR01.Location = New System.Drawing.Point(1, 26)
        Me.BG_CR01.Name = "BG_CR01"
        Me.BG_CR01.Size = New System.Drawing.Size(172, 43)
        Me.BG_CR01.TabIndex = 218
        Me.BG_CR01.TabStop = False
        '
        'DisDotStr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NAME_CR01)
        Me.Controls.Add(Me.Label_CR01)
        Me.Controls.Add(Me.BG_CR01)
        Me.Name = "DisDotStr"
        Me.Size = New System.Drawing.Size(175, 71)
        CType(Me.BG_CR01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NAME_CR01 As System.Windows.Forms.Label
    Friend WithEvents Label_CR01 As System.Windows.Forms.Label
    Friend WithEvents BG_CR01 As System.Windows.Forms.PictureBox

End Class
