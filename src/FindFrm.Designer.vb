<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindFrm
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
        Me.ScriptTypesFind = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.ScriptTypesText = New System.Windows.Forms.TextBox
        Me.ScriptTypesStart = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ScriptTypesResult = New System.Windows.Forms.ListBox
        Me.TaskForcesFind = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.TaskForceText = New System.Windows.Forms.TextBox
        Me.TaskForceStart = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TaskForceResult = New System.Windows.Forms.ListBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.ScriptTypesFind.SuspendLayout()
        Me.TaskForcesFind.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScriptTypesFind
        '
        Me.ScriptTypesFind.Controls.Add(Me.ScriptTypesResult)
        Me.ScriptTypesFind.Controls.Add(Me.Label3)
        Me.ScriptTypesFind.Controls.Add(Me.ScriptTypesStart)
        Me.ScriptTypesFind.Controls.Add(Me.ScriptTypesText)
        Me.ScriptTypesFind.Controls.Add(Me.Label2)
        Me.ScriptTypesFind.Location = New System.Drawing.Point(4, 22)
        Me.ScriptTypesFind.Name = "ScriptTypesFind"
        Me.ScriptTypesFind.Padding = New System.Windows.Forms.Padding(3)
        Me.ScriptTypesFind.Size = New System.Drawing.Size(254, 172)
        Me.ScriptTypesFind.TabIndex = 1
        Me.ScriptTypesFind.Text = "ScriptTypes"
        Me.ScriptTypesFind.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "查找哪个TeamTypes使用了这个脚本:"
        '
        'ScriptTypesText
        '
        Me.ScriptTypesText.Location = New System.Drawing.Point(8, 21)
        Me.ScriptTypesText.Name = "ScriptTypesText"
        Me.ScriptTypesText.Size = New System.Drawing.Size(188, 21)
        Me.ScriptTypesText.TabIndex = 1
        '
        'ScriptTypesStart
        '
        Me.ScriptTypesStart.Location = New System.Drawing.Point(8, 48)
        Me.ScriptTypesStart.Name = "ScriptTypesStart"
        Me.ScriptTypesStart.Size = New System.Drawing.Size(82, 20)
        Me.ScriptTypesStart.TabIndex = 2
        Me.ScriptTypesStart.Text = "开始查找"
        Me.ScriptTypesStart.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "结果(双击转入相应TeamTypes):"
        '
        'ScriptTypesResult
        '
        Me.ScriptTypesResult.FormattingEnabled = True
        Me.ScriptTypesResult.ItemHeight = 12
        Me.ScriptTypesResult.Location = New System.Drawing.Point(7, 92)
        Me.ScriptTypesResult.Name = "ScriptTypesResult"
        Me.ScriptTypesResult.Size = New System.Drawing.Size(188, 76)
        Me.ScriptTypesResult.TabIndex = 4
        '
        'TaskForcesFind
        '
        Me.TaskForcesFind.Controls.Add(Me.TaskForceResult)
        Me.TaskForcesFind.Controls.Add(Me.Label1)
        Me.TaskForcesFind.Controls.Add(Me.TaskForceStart)
        Me.TaskForcesFind.Controls.Add(Me.TaskForceText)
        Me.TaskForcesFind.Controls.Add(Me.Label4)
        Me.TaskForcesFind.Location = New System.Drawing.Point(4, 22)
        Me.TaskForcesFind.Name = "TaskForcesFind"
        Me.TaskForcesFind.Padding = New System.Windows.Forms.Padding(3)
        Me.TaskForcesFind.Size = New System.Drawing.Size(254, 172)
        Me.TaskForcesFind.TabIndex = 0
        Me.TaskForcesFind.Text = "TaskForces"
        Me.TaskForcesFind.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "查找哪个TeamTypes使用了这个TaskForces:"
        '
        'TaskForceText
        '
        Me.TaskForceText.Location = New System.Drawing.Point(8, 21)
        Me.TaskForceText.Name = "TaskForceText"
        Me.TaskForceText.Size = New System.Drawing.Size(188, 21)
        Me.TaskForceText.TabIndex = 6
        '
        'TaskForceStart
        '
        Me.TaskForceStart.Location = New System.Drawing.Point(8, 48)
        Me.TaskForceStart.Name = "TaskForceStart"
        Me.TaskForceStart.Size = New System.Drawing.Size(82, 20)
        Me.TaskForceStart.TabIndex = 7
        Me.TaskForceStart.Text = "开始查找"
        Me.TaskForceStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "结果(双击转入相应TeamTypes):"
        '
        'TaskForceResult
        '
        Me.TaskForceResult.FormattingEnabled = True
        Me.TaskForceResult.ItemHeight = 12
        Me.TaskForceResult.Location = New System.Drawing.Point(7, 92)
        Me.TaskForceResult.Name = "TaskForceResult"
        Me.TaskForceResult.Size = New System.Drawing.Size(188, 76)
        Me.TaskForceResult.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TaskForcesFind)
        Me.TabControl1.Controls.Add(Me.ScriptTypesFind)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(262, 198)
        Me.TabControl1.TabIndex = 0
        '
        'FindFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(262, 198)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.Name = "FindFrm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "这其实是一个近似脑残的功能"
        Me.ScriptTypesFind.ResumeLayout(False)
        Me.ScriptTypesFind.PerformLayout()
        Me.TaskForcesFind.ResumeLayout(False)
        Me.TaskForcesFind.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ScriptTypesFind As System.Windows.Forms.TabPage
    Friend WithEvents ScriptTypesResult As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ScriptTypesStart As System.Windows.Forms.Button
    Friend WithEvents ScriptTypesText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TaskForcesFind As System.Windows.Forms.TabPage
    Friend WithEvents TaskForceResult As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TaskForceStart As System.Windows.Forms.Button
    Friend WithEvents TaskForceText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
