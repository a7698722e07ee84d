<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScriptTypesForm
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
        Me.List = New System.Windows.Forms.Label
        Me.ScriptTypesListBox = New System.Windows.Forms.ListBox
        Me.DeleteTable = New System.Windows.Forms.Button
        Me.AddTable = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Name1 = New System.Windows.Forms.TextBox
        Me.TableName = New System.Windows.Forms.TextBox
        Me.FScriptTypesList = New System.Windows.Forms.GroupBox
        Me.Line = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Action = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DelUnit = New System.Windows.Forms.Button
        Me.ChangeUnit = New System.Windows.Forms.Button
        Me.AddUnit = New System.Windows.Forms.Button
        Me.cmdDown = New System.Windows.Forms.Button
        Me.cmdUp = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CommandB = New System.Windows.Forms.ComboBox
        Me.CommandA = New System.Windows.Forms.ComboBox
        Me.ScriptBox = New System.Windows.Forms.ListBox
        Me.ScriptToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StartFind = New System.Windows.Forms.Button
        Me.FindBox = New System.Windows.Forms.ComboBox
        Me.Save = New System.Windows.Forms.Button
        Me.AutoSave = New System.Windows.Forms.CheckBox
        Me.FScriptTypesList.SuspendLayout()
        Me.SuspendLayout()
        '
        'List
        '
        Me.List.AutoSize = True
        Me.List.Location = New System.Drawing.Point(10, 7)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(0, 12)
        Me.List.TabIndex = 3
        '
        'ScriptTypesListBox
        '
        Me.ScriptTypesListBox.FormattingEnabled = True
        Me.ScriptTypesListBox.HorizontalScrollbar = True
        Me.ScriptTypesListBox.ItemHeight = 12
        Me.ScriptTypesListBox.Location = New System.Drawing.Point(12, 22)
        Me.ScriptTypesListBox.Name = "ScriptTypesListBox"
        Me.ScriptTypesListBox.Size = New System.Drawing.Size(168, 268)
        Me.ScriptTypesListBox.TabIndex = 0
        '
        'DeleteTable
        '
        Me.DeleteTable.Enabled = False
        Me.DeleteTable.Location = New System.Drawing.Point(336, 4)
        Me.DeleteTable.Name = "DeleteTable"
        Me.DeleteTable.Size = New System.Drawing.Size(37, 20)
        Me.DeleteTable.TabIndex = 42
        Me.DeleteTable.UseVisualStyleBackColor = True
        '
        'AddTable
        '
        Me.AddTable.Enabled = False
        Me.AddTable.Location = New System.Drawing.Point(297, 4)
        Me.AddTable.Name = "AddTable"
        Me.AddTable.Size = New System.Drawing.Size(38, 20)
        Me.AddTable.TabIndex = 41
        Me.AddTable.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "注释:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(184, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "标签:"
        '
        'Name1
        '
        Me.Name1.AcceptsReturn = True
        Me.Name1.BackColor = System.Drawing.SystemColors.Window
        Me.Name1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Name1.Location = New System.Drawing.Point(222, 28)
        Me.Name1.MaxLength = 0
        Me.Name1.Name = "Name1"
        Me.Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Name1.Size = New System.Drawing.Size(151, 21)
        Me.Name1.TabIndex = 2
        '
        'TableName
        '
        Me.TableName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TableName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TableName.Location = New System.Drawing.Point(222, 3)
        Me.TableName.MaxLength = 10
        Me.TableName.Name = "TableName"
        Me.TableName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TableName.Size = New System.Drawing.Size(69, 21)
        Me.TableName.TabIndex = 1
        '
        'FScriptTypesList
        '
        Me.FScriptTypesList.BackColor = System.Drawing.SystemColors.Control
        Me.FScriptTypesList.Controls.Add(Me.Line)
        Me.FScriptTypesList.Controls.Add(Me.Label6)
        Me.FScriptTypesList.Controls.Add(Me.Action)
        Me.FScriptTypesList.Controls.Add(Me.Label4)
        Me.FScriptTypesList.Controls.Add(Me.DelUnit)
        Me.FScriptTypesList.Controls.Add(Me.ChangeUnit)
        Me.FScriptTypesList.Controls.Add(Me.AddUnit)
        Me.FScriptTypesList.Controls.Add(Me.cmdDown)
        Me.FScriptTypesList.Controls.Add(Me.cmdUp)
        Me.FScriptTypesList.Controls.Add(Me.Label3)
        Me.FScriptTypesList.Controls.Add(Me.Label2)
        Me.FScriptTypesList.Controls.Add(Me.CommandB)
        Me.FScriptTypesList.Controls.Add(Me.CommandA)
        Me.FScriptTypesList.Controls.Add(Me.ScriptBox)
        Me.FScriptTypesList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FScriptTypesList.Location = New System.Drawing.Point(186, 52)
        Me.FScriptTypesList.Name = "FScriptTypesList"
        Me.FScriptTypesList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FScriptTypesList.Size = New System.Drawing.Size(187, 216)
        Me.FScriptTypesList.TabIndex = 43
        Me.FScriptTypesList.TabStop = False
        '
        'Line
        '
        Me.Line.AutoSize = True
        Me.Line.Location = New System.Drawing.Point(119, 101)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(0, 12)
        Me.Line.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(85, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "行数:"
        '
        'Action
        '
        Me.Action.AutoSize = True
        Me.Action.Location = New System.Drawing.Point(68, 101)
        Me.Action.Name = "Action"
        Me.Action.Size = New System.Drawing.Size(0, 12)
        Me.Action.TabIndex = 49
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "动作序号:"
        '
        'DelUnit
        '
        Me.DelUnit.Enabled = False
        Me.DelUnit.Location = New System.Drawing.Point(128, 186)
        Me.DelUnit.Name = "DelUnit"
        Me.DelUnit.Size = New System.Drawing.Size(51, 23)
        Me.DelUnit.TabIndex = 12
        Me.DelUnit.Text = Global.Ra2AIEdit.My.Resources.Resources.Form_DeleteButton
        Me.DelUnit.UseVisualStyleBackColor = True
        '
        'ChangeUnit
        '
        Me.ChangeUnit.Enabled = False
        Me.ChangeUnit.Location = New System.Drawing.Point(68, 186)
        Me.ChangeUnit.Name = "ChangeUnit"
        Me.ChangeUnit.Size = New System.Drawing.Size(51, 23)
        Me.ChangeUnit.TabIndex = 11
        Me.ChangeUnit.Text = Global.Ra2AIEdit.My.Resources.Resources.Form_ChangeButton
        Me.ChangeUnit.UseVisualStyleBackColor = True
        '
        'AddUnit
        '
        Me.AddUnit.Location = New System.Drawing.Point(8, 186)
        Me.AddUnit.Name = "AddUnit"
        Me.AddUnit.Size = New System.Drawing.Size(51, 23)
        Me.AddUnit.TabIndex = 10
        Me.AddUnit.Text = Global.Ra2AIEdit.My.Resources.Resources.Form_AddButton
        Me.AddUnit.UseVisualStyleBackColor = True
        '
        'cmdDown
        '
        Me.cmdDown.Location = New System.Drawing.Point(155, 48)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(22, 20)
        Me.cmdDown.TabIndex = 5
        Me.cmdDown.Text = "↓"
        Me.cmdDown.UseVisualStyleBackColor = True
        '
        'cmdUp
        '
        Me.cmdUp.Location = New System.Drawing.Point(155, 20)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(22, 21)
        Me.cmdUp.TabIndex = 4
        Me.cmdUp.Text = "↑"
        Me.cmdUp.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 12)
        Me.Label2.TabIndex = 34
        '
        'CommandB
        '
        Me.CommandB.BackColor = System.Drawing.SystemColors.Window
        Me.CommandB.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandB.DropDownWidth = 200
        Me.CommandB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CommandB.Location = New System.Drawing.Point(8, 164)
        Me.CommandB.Name = "CommandB"
        Me.CommandB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandB.Size = New System.Drawing.Size(168, 20)
        Me.CommandB.TabIndex = 9
        '
        'CommandA
        '
        Me.CommandA.BackColor = System.Drawing.SystemColors.Window
        Me.CommandA.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandA.DropDownWidth = 200
        Me.CommandA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CommandA.Location = New System.Drawing.Point(8, 129)
        Me.CommandA.Name = "CommandA"
        Me.CommandA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandA.Size = New System.Drawing.Size(168, 20)
        Me.CommandA.TabIndex = 7
        '
        'ScriptBox
        '
        Me.ScriptBox.BackColor = System.Drawing.SystemColors.Window
        Me.ScriptBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScriptBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ScriptBox.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ScriptBox.IntegralHeight = False
        Me.ScriptBox.ItemHeight = 12
        Me.ScriptBox.Location = New System.Drawing.Point(8, 16)
        Me.ScriptBox.Name = "ScriptBox"
        Me.ScriptBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ScriptBox.Size = New System.Drawing.Size(141, 82)
        Me.ScriptBox.TabIndex = 3
        '
        'StartFind
        '
        Me.StartFind.Location = New System.Drawing.Point(154, 290)
        Me.StartFind.Name = "StartFind"
        Me.StartFind.Size = New System.Drawing.Size(27, 20)
        Me.StartFind.TabIndex = 14
        Me.StartFind.Text = "OK"
        Me.StartFind.UseVisualStyleBackColor = True
        '
        'FindBox
        '
        Me.FindBox.FormattingEnabled = True
        Me.FindBox.Location = New System.Drawing.Point(12, 290)
        Me.FindBox.MaxLength = 100
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(142, 20)
        Me.FindBox.TabIndex = 13
        Me.FindBox.Text = "查找标签或注释"
        '
        'Save
        '
        Me.Save.Enabled = False
        Me.Save.Location = New System.Drawing.Point(186, 290)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(186, 20)
        Me.Save.TabIndex = 45
        Me.Save.UseVisualStyleBackColor = True
        '
        'AutoSave
        '
        Me.AutoSave.AutoSize = True
        Me.AutoSave.Checked = True
        Me.AutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSave.Location = New System.Drawing.Point(186, 272)
        Me.AutoSave.Name = "AutoSave"
        Me.AutoSave.Size = New System.Drawing.Size(15, 14)
        Me.AutoSave.TabIndex = 44
        Me.AutoSave.UseVisualStyleBackColor = True
        '
        'ScriptTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 313)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.AutoSave)
        Me.Controls.Add(Me.StartFind)
        Me.Controls.Add(Me.FindBox)
        Me.Controls.Add(Me.FScriptTypesList)
        Me.Controls.Add(Me.DeleteTable)
        Me.Controls.Add(Me.AddTable)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Name1)
        Me.Controls.Add(Me.TableName)
        Me.Controls.Add(Me.List)
        Me.Controls.Add(Me.ScriptTypesListBox)
        Me.MaximizeBox = False
        Me.Name = "ScriptTypesForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑 ScriptTypes"
        Me.FScriptTypesList.ResumeLayout(False)
        Me.FScriptTypesList.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List As System.Windows.Forms.Label
    Friend WithEvents ScriptTypesListBox As System.Windows.Forms.ListBox
    Friend WithEvents DeleteTable As System.Windows.Forms.Button
    Friend WithEvents AddTable As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Name1 As System.Windows.Forms.TextBox
    Public WithEvents TableName As System.Windows.Forms.TextBox
    Public WithEvents FScriptTypesList As System.Windows.Forms.GroupBox
    Public WithEvents CommandB As System.Windows.Forms.ComboBox
    Public WithEvents CommandA As System.Windows.Forms.ComboBox
    Public WithEvents ScriptBox As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents DelUnit As System.Windows.Forms.Button
    Friend WithEvents ChangeUnit As System.Windows.Forms.Button
    Friend WithEvents AddUnit As System.Windows.Forms.Button
    Friend WithEvents ScriptToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StartFind As System.Windows.Forms.Button
    Friend WithEvents FindBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Action As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents AutoSave As System.Windows.Forms.CheckBox
End Class
