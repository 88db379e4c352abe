<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dis8Seg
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
        Me.BT_SUB = New System.Windows.Forms.Button()
        Me.BT_ADD = New System.Windows.Forms.Button()
        Me.LB_NAME = New System.Windows.Forms.Label()
        Me.LB_Value = New System.Windows.Forms.Label()
        Me.BG_DS = New System.Windows.Forms.PictureBox()
        CType(Me.BG_DS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BT_SUB
        '
        Me.BT_SUB.Location = New System.Drawing.Point(0, 84)
        Me.BT_SUB.Name = "BT_SUB"
        Me.BT_SUB.Size = New System.Drawing.Size(70, 17)
        Me.BT_SUB.TabIndex = 270
        Me.BT_SUB.Text = "-"
        Me.BT_SUB.UseVisualStyleBackColor = True
        '
        'BT_ADD
        '
        Me.BT_ADD.Location = New System.Drawing.Point(0, 26)
        Me.BT_ADD.Name = "BT_ADD"
        Me.BT_ADD.Size = New System.Drawing.Size(70, 17)
        Me.BT_ADD.TabIndex = 269
        Me.BT_ADD.Text = "+"
        Me.BT_ADD.UseVisualStyleBackColor = True
        '
        'LB_NAME
        '
        Me.LB_NAME.Font = New System.Drawing.Font("Segoe Condensed", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LB_NAME.Location = New System.Drawing.Point(0, 2)
        Me.LB_NAME.Name = "LB_NAME"
        Me.LB_NAME.Size = New System.Drawing.Size(70, 22)
        Me.LB_NAME.TabIndex = 266
        Me.LB_NAME.Text = "DS01"
        Me.LB_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Value
        '
        Me.LB_Value.BackColor = System.Drawing.Color.Black
        Me.LB_Value.Font = New System.Drawing.Font("DigifaceWide", 35.0!)
        Me.LB_Value.ForeColor = System.Drawing.Color.Gold
        Me.LB_Value.Location = New System.Drawing.Point(0, 26)
        Me.LB_Value.Name = "LB_Value"
        Me.LB_Value.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_Value.Size = New System.Drawing.Size(70, 71)
        Me.LB_Value.TabIndex = 267
        Me.LB_Value.Text = "0"
        Me.LB_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BG_DS
        '
        Me.BG_DS.BackColor = System.Drawing.Color.Black
        Me.BG_DS.Location = New System.Drawing.Point(0, 26)
        Me.BG_DS.Name = "BG_DS"
        Me.BG_DS.Size = New System.Drawing.Size(70, 75)
        Me.BG_DS.TabIndex = 268
        Me.BG_DS.TabStop = False
        '
        'Dis8Seg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BT_SUB)
        Me.Controls.Add(Me.BT_ADD)
        Me.Controls.Add(Me.LB_NAME)
        Me.Controls.Add(Me.LB_Value)
        Me.Controls.Add(Me.BG_DS)
        Me.Name = "Dis8Seg"
        Me.Size = New System.Drawing.Size(70, 101)
        CType(Me.BG_DS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BT_SUB As System.Windows.Forms.Button
    Friend WithEvents BT_ADD As System.Windows.Forms.Button
    Friend WithEvents LB_NAME As System.Windows.Forms.Label
    Friend WithEvents LB_Value As System.Windows.Forms.Label
    Friend WithEvents BG_DS As System.Windows.Forms.PictureBox

End Class
