<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskForcesForm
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
        Me.components = New System.ComponentModel.Container
        Me.TaskForcesListBox = New System.Windows.Forms.ListBox
        Me.List = New System.Windows.Forms.Label
        Me.TableName = New System.Windows.Forms.TextBox
        Me.Name1 = New System.Windows.Forms.TextBox
        Me.FTaskForcesList = New System.Windows.Forms.GroupBox
        Me.DelUnit = New System.Windows.Forms.Button
        Me.ChangeUnit = New System.Windows.Forms.Button
        Me.AddUnit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnitListBox = New System.Windows.Forms.ListBox
        Me.UnitName = New System.Windows.Forms.ComboBox
        Me.UnitNumber = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Typec = New System.Windows.Forms.ComboBox
        Me.Group = New System.Windows.Forms.TextBox
        Me.AddTable = New System.Windows.Forms.Button
        Me.DeleteTable = New System.Windows.Forms.Button
        Me.FindBox = New System.Windows.Forms.ComboBox
        Me.StartFind = New System.Windows.Forms.Button
        Me.TypecToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.AutoSave = New System.Windows.Forms.CheckBox
        Me.Save = New System.Windows.Forms.Button
        Me.FTaskForcesList.SuspendLayout()
        Me.SuspendLayout()
        '
        'TaskForcesListBox
        '
        Me.TaskForcesListBox.FormattingEnabled = True
        Me.TaskForcesListBox.HorizontalScrollbar = True
        Me.TaskForcesListBox.ItemHeight = 12
        Me.TaskForcesListBox.Location = New System.Drawing.Point(12, 24)
        Me.TaskForcesListBox.Name = "TaskForcesListBox"
        Me.TaskForcesListBox.Size = New System.Drawing.Size(177, 268)
        Me.TaskForcesListBox.TabIndex = 0
        '
        'List
        '
        Me.List.AutoSize = True
        Me.List.Location = New System.Drawing.Point(10, 9)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(0, 12)
        Me.List.TabIndex = 1
        '
        'TableName
        '
        Me.TableName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TableName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TableName.Location = New System.Drawing.Point(230, 5)
        Me.TableName.MaxLength = 10
        Me.TableName.Name = "TableName"
        Me.TableName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TableName.Size = New System.Drawing.Size(69, 21)
        Me.TableName.TabIndex = 1
        '
        'Name1
        '
        Me.Name1.AcceptsReturn = True
        Me.Name1.BackColor = System.Drawing.SystemColors.Window
        Me.Name1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Name1.Location = New System.Drawing.Point(230, 30)
        Me.Name1.MaxLength = 0
        Me.Name1.Name = "Name1"
        Me.Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Name1.Size = New System.Drawing.Size(151, 21)
        Me.Name1.TabIndex = 4
        '
        'FTaskForcesList
        '
        Me.FTaskForcesList.BackColor = System.Drawing.SystemColors.Control
        Me.FTaskForcesList.Controls.Add(Me.DelUnit)
        Me.FTaskForcesList.Controls.Add(Me.ChangeUnit)
        Me.FTaskForcesList.Controls.Add(Me.AddUnit)
        Me.FTaskForcesList.Controls.Add(Me.Label3)
        Me.FTaskForcesList.Controls.Add(Me.Label2)
        Me.FTaskForcesList.Controls.Add(Me.UnitListBox)
        Me.FTaskForcesList.Controls.Add(Me.UnitName)
        Me.FTaskForcesList.Controls.Add(Me.UnitNumber)
        Me.FTaskForcesList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FTaskForcesList.Location = New System.Drawing.Point(194, 52)
        Me.FTaskForcesList.Name = "FTaskForcesList"
        Me.FTaskForcesList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FTaskForcesList.Size = New System.Drawing.Size(187, 175)
        Me.FTaskForcesList.TabIndex = 15
        Me.FTaskForcesList.TabStop = False
        '
        'DelUnit
        '
        Me.DelUnit.Enabled = False
        Me.DelUnit.Location = New System.Drawing.Point(130, 146)
        Me.DelUnit.Name = "DelUnit"
        Me.DelUnit.Size = New System.Drawing.Size(51, 23)
        Me.DelUnit.TabIndex = 10
        Me.DelUnit.UseVisualStyleBackColor = True
        '
        'ChangeUnit
        '
        Me.ChangeUnit.Enabled = False
        Me.ChangeUnit.Location = New System.Drawing.Point(70, 146)
        Me.ChangeUnit.Name = "ChangeUnit"
        Me.ChangeUnit.Size = New System.Drawing.Size(51, 23)
        Me.ChangeUnit.TabIndex = 9
        Me.ChangeUnit.UseVisualStyleBackColor = True
        '
        'AddUnit
        '
        Me.AddUnit.Location = New System.Drawing.Point(10, 146)
        Me.AddUnit.Name = "AddUnit"
        Me.AddUnit.Size = New System.Drawing.Size(51, 23)
        Me.AddUnit.TabIndex = 8
        Me.AddUnit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 12)
        Me.Label2.TabIndex = 31
        '
        'UnitListBox
        '
        Me.UnitListBox.BackColor = System.Drawing.SystemColors.Window
        Me.UnitListBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitListBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitListBox.ImeMode = System.Windows.Forms.ImeMode.On
        Me.UnitListBox.IntegralHeight = False
        Me.UnitListBox.ItemHeight = 12
        Me.UnitListBox.Location = New System.Drawing.Point(10, 20)
        Me.UnitListBox.Name = "UnitListBox"
        Me.UnitListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitListBox.Size = New System.Drawing.Size(171, 73)
        Me.UnitListBox.TabIndex = 5
        '
        'UnitName
        '
        Me.UnitName.BackColor = System.Drawing.SystemColors.Window
        Me.UnitName.Cursor = System.Windows.Forms.Cursors.Default
        Me.UnitName.DropDownWidth = 150
        Me.UnitName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitName.Location = New System.Drawing.Point(64, 99)
        Me.UnitName.Name = "UnitName"
        Me.UnitName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitName.Size = New System.Drawing.Size(117, 20)
        Me.UnitName.Sorted = True
        Me.UnitName.TabIndex = 6
        '
        'UnitNumber
        '
        Me.UnitNumber.AcceptsReturn = True
        Me.UnitNumber.BackColor = System.Drawing.SystemColors.Window
        Me.UnitNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UnitNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UnitNumber.Location = New System.Drawing.Point(64, 123)
        Me.UnitNumber.MaxLength = 0
        Me.UnitNumber.Name = "UnitNumber"
        Me.UnitNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitNumber.Size = New System.Drawing.Size(117, 21)
        Me.UnitNumber.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(192, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 12)
        Me.Label1.TabIndex = 28
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(192, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 12)
        Me.Label5.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 12)
        Me.Label4.TabIndex = 32
        '
        'Typec
        '
        Me.Typec.BackColor = System.Drawing.SystemColors.Window
        Me.Typec.Cursor = System.Windows.Forms.Cursors.Default
        Me.Typec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Typec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Typec.Location = New System.Drawing.Point(236, 250)
        Me.Typec.Name = "Typec"
        Me.Typec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Typec.Size = New System.Drawing.Size(145, 20)
        Me.Typec.Sorted = True
        Me.Typec.TabIndex = 12
        '
        'Group
        '
        Me.Group.AcceptsReturn = True
        Me.Group.BackColor = System.Drawing.SystemColors.Window
        Me.Group.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Group.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Group.Location = New System.Drawing.Point(194, 249)
        Me.Group.MaxLength = 0
        Me.Group.Name = "Group"
        Me.Group.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Group.Size = New System.Drawing.Size(41, 21)
        Me.Group.TabIndex = 11
        '
        'AddTable
        '
        Me.AddTable.Enabled = False
        Me.AddTable.Location = New System.Drawing.Point(305, 5)
        Me.AddTable.Name = "AddTable"
        Me.AddTable.Size = New System.Drawing.Size(38, 20)
        Me.AddTable.TabIndex = 2
        Me.AddTable.UseVisualStyleBackColor = True
        '
        'DeleteTable
        '
        Me.DeleteTable.Enabled = False
        Me.DeleteTable.Location = New System.Drawing.Point(344, 5)
        Me.DeleteTable.Name = "DeleteTable"
        Me.DeleteTable.Size = New System.Drawing.Size(37, 20)
        Me.DeleteTable.TabIndex = 3
        Me.DeleteTable.UseVisualStyleBackColor = True
        '
        'FindBox
        '
        Me.FindBox.FormattingEnabled = True
        Me.FindBox.Location = New System.Drawing.Point(12, 293)
        Me.FindBox.MaxLength = 100
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(152, 20)
        Me.FindBox.TabIndex = 13
        '
        'StartFind
        '
        Me.StartFind.Location = New System.Drawing.Point(162, 292)
        Me.StartFind.Name = "StartFind"
        Me.StartFind.Size = New System.Drawing.Size(27, 20)
        Me.StartFind.TabIndex = 14
        Me.StartFind.Text = "OK"
        Me.StartFind.UseVisualStyleBackColor = True
        '
        'AutoSave
        '
        Me.AutoSave.AutoSize = True
        Me.AutoSave.Checked = True
        Me.AutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSave.Location = New System.Drawing.Point(195, 275)
        Me.AutoSave.Name = "AutoSave"
        Me.AutoSave.Size = New System.Drawing.Size(15, 14)
        Me.AutoSave.TabIndex = 33
        Me.AutoSave.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Enabled = False
        Me.Save.Location = New System.Drawing.Point(195, 292)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(186, 20)
        Me.Save.TabIndex = 34
        Me.Save.UseVisualStyleBackColor = True
        '
        'TaskForcesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(392, 316)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.AutoSave)
        Me.Controls.Add(Me.TableName)
        Me.Controls.Add(Me.StartFind)
        Me.Controls.Add(Me.FindBox)
        Me.Controls.Add(Me.DeleteTable)
        Me.Controls.Add(Me.AddTable)
        Me.Controls.Add(Me.Typec)
        Me.Controls.Add(Me.Group)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FTaskForcesList)
        Me.Controls.Add(Me.Name1)
        Me.Controls.Add(Me.List)
        Me.Controls.Add(Me.TaskForcesListBox)
        Me.MaximizeBox = False
        Me.Name = "TaskForcesForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑 TaskForces"
        Me.FTaskForcesList.ResumeLayout(False)
        Me.FTaskForcesList.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TaskForcesListBox As System.Windows.Forms.ListBox
    Friend WithEvents List As System.Windows.Forms.Label
    Public WithEvents TableName As System.Windows.Forms.TextBox
    Public WithEvents Name1 As System.Windows.Forms.TextBox
    Public WithEvents FTaskForcesList As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents UnitListBox As System.Windows.Forms.ListBox
    Public WithEvents UnitName As System.Windows.Forms.ComboBox
    Public WithEvents UnitNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Typec As System.Windows.Forms.ComboBox
    Public WithEvents Group As System.Windows.Forms.TextBox
    Friend WithEvents AddTable As System.Windows.Forms.Button
    Friend WithEvents DeleteTable As System.Windows.Forms.Button
    Friend WithEvents FindBox As System.Windows.Forms.ComboBox
    Friend WithEvents DelUnit As System.Windows.Forms.Button
    Friend WithEvents ChangeUnit As System.Windows.Forms.Button
    Friend WithEvents AddUnit As System.Windows.Forms.Button
    Friend WithEvents StartFind As System.Windows.Forms.Button
    Friend WithEvents TypecToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents AutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents Save As System.Windows.Forms.Button

End Class
