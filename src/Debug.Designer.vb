<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DebugText = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'DebugText
        '
        Me.DebugText.BackColor = System.Drawing.SystemColors.Window
        Me.DebugText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DebugText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DebugText.Location = New System.Drawing.Point(0, 0)
        Me.DebugText.Multiline = True
        Me.DebugText.Name = "DebugText"
        Me.DebugText.ReadOnly = True
        Me.DebugText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DebugText.Size = New System.Drawing.Size(437, 309)
        Me.DebugText.TabIndex = 0
        Me.DebugText.WordWrap = False
        '
        'Debug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 309)
        Me.Controls.Add(Me.DebugText)
        Me.Name = "Debug"
        Me.ShowIcon = False
        Me.Text = "Debug"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DebugText As System.Windows.Forms.TextBox
End Class
