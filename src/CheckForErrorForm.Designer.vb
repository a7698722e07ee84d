<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckForErrorForm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.ErrorText = New System.Windows.Forms.TextBox
        Me.CopyAll = New System.Windows.Forms.Button
        Me.ErrorList = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 12)
        Me.Label1.TabIndex = 0
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(396, 4)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(67, 23)
        Me.RefreshButton.TabIndex = 4
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'ErrorText
        '
        Me.ErrorText.BackColor = System.Drawing.SystemColors.Window
        Me.ErrorText.Location = New System.Drawing.Point(11, 329)
        Me.ErrorText.Name = "ErrorText"
        Me.ErrorText.ReadOnly = True
        Me.ErrorText.Size = New System.Drawing.Size(451, 21)
        Me.ErrorText.TabIndex = 2
        '
        'CopyAll
        '
        Me.CopyAll.Location = New System.Drawing.Point(324, 4)
        Me.CopyAll.Name = "CopyAll"
        Me.CopyAll.Size = New System.Drawing.Size(66, 23)
        Me.CopyAll.TabIndex = 3
        Me.CopyAll.UseVisualStyleBackColor = True
        '
        'ErrorList
        '
        Me.ErrorList.FormattingEnabled = True
        Me.ErrorList.ItemHeight = 12
        Me.ErrorList.Location = New System.Drawing.Point(11, 31)
        Me.ErrorList.Name = "ErrorList"
        Me.ErrorList.Size = New System.Drawing.Size(450, 292)
        Me.ErrorList.TabIndex = 5
        '
        'CheckForErrorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 353)
        Me.Controls.Add(Me.ErrorList)
        Me.Controls.Add(Me.CopyAll)
        Me.Controls.Add(Me.ErrorText)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "CheckForErrorForm"
        Me.Text = "错误"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents ErrorText As System.Windows.Forms.TextBox
    Friend WithEvents CopyAll As System.Windows.Forms.Button
    Friend WithEvents ErrorList As System.Windows.Forms.ListBox
End Class
