<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AITriggerTypesForm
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
        Me.List = New System.Windows.Forms.Label()
        Me.AITriggerTypesListBox = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Name1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TeamTypess = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DeleteTable = New System.Windows.Forms.Button()
        Me.AddTable = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TechLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.XValue = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Mode2 = New System.Windows.Forms.TextBox()
        Me.Mode = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ListBox = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Number = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Specific = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MinSpecific = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MaxSpecific = New System.Windows.Forms.NumericUpDown()
        Me.Skirmish = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Defend = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TeamTypess2 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Easy = New System.Windows.Forms.CheckBox()
        Me.Medium = New System.Windows.Forms.CheckBox()
        Me.Hard = New System.Windows.Forms.CheckBox()
        Me.StartFind = New System.Windows.Forms.Button()
        Me.FindBox = New System.Windows.Forms.ComboBox()
        Me.Country = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.More1 = New System.Windows.Forms.Button()
        Me.TaskForcesNote = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TeamTypesNote = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.More2 = New System.Windows.Forms.Button()
        Me.TaskForcesNote2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TeamTypesNote2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Copy = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.AutoSave = New System.Windows.Forms.CheckBox()
        Me.Side = New System.Windows.Forms.ComboBox()
        Me.Type = New System.Windows.Forms.ComboBox()
        CType(Me.TechLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Specific, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinSpecific, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxSpecific, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'List
        '
        Me.List.AutoSize = True
        Me.List.Location = New System.Drawing.Point(10, 9)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(137, 12)
        Me.List.TabIndex = 5
        Me.List.Text = "已注册的AITriggerTypes"
        '
        'AITriggerTypesListBox
        '
        Me.AITriggerTypesListBox.FormattingEnabled = True
        Me.AITriggerTypesListBox.ItemHeight = 12
        Me.AITriggerTypesListBox.Location = New System.Drawing.Point(12, 25)
        Me.AITriggerTypesListBox.Name = "AITriggerTypesListBox"
        Me.AITriggerTypesListBox.Size = New System.Drawing.Size(111, 328)
        Me.AITriggerTypesListBox.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(131, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "注释:"
        '
        'Name1
        '
        Me.Name1.AcceptsReturn = True
        Me.Name1.BackColor = System.Drawing.SystemColors.Window
        Me.Name1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Name1.Location = New System.Drawing.Point(169, 133)
        Me.Name1.MaxLength = 0
        Me.Name1.Name = "Name1"
        Me.Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Name1.Size = New System.Drawing.Size(151, 21)
        Me.Name1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "TeamTypes:"
        '
        'TeamTypess
        '
        Me.TeamTypess.BackColor = System.Drawing.SystemColors.Window
        Me.TeamTypess.Cursor = System.Windows.Forms.Cursors.Default
        Me.TeamTypess.DropDownWidth = 200
        Me.TeamTypess.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TeamTypess.Location = New System.Drawing.Point(71, 14)
        Me.TeamTypess.Name = "TeamTypess"
        Me.TeamTypess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TeamTypess.Size = New System.Drawing.Size(109, 20)
        Me.TeamTypess.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 253)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "国家:"
        '
        'DeleteTable
        '
        Me.DeleteTable.Enabled = False
        Me.DeleteTable.Location = New System.Drawing.Point(283, 23)
        Me.DeleteTable.Name = "DeleteTable"
        Me.DeleteTable.Size = New System.Drawing.Size(37, 20)
        Me.DeleteTable.TabIndex = 4
        Me.DeleteTable.UseVisualStyleBackColor = True
        '
        'AddTable
        '
        Me.AddTable.Enabled = False
        Me.AddTable.Location = New System.Drawing.Point(244, 23)
        Me.AddTable.Name = "AddTable"
        Me.AddTable.Size = New System.Drawing.Size(38, 20)
        Me.AddTable.TabIndex = 3
        Me.AddTable.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(131, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "标签:"
        '
        'TableName
        '
        Me.TableName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TableName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TableName.Location = New System.Drawing.Point(169, 23)
        Me.TableName.MaxLength = 10
        Me.TableName.Name = "TableName"
        Me.TableName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TableName.Size = New System.Drawing.Size(69, 21)
        Me.TableName.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(131, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "科技等级:"
        '
        'TechLevel
        '
        Me.TechLevel.Location = New System.Drawing.Point(203, 275)
        Me.TechLevel.Name = "TechLevel"
        Me.TechLevel.Size = New System.Drawing.Size(117, 21)
        Me.TechLevel.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(131, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "触发类型:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(201, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "[X]的值:"
        '
        'XValue
        '
        Me.XValue.AcceptsReturn = True
        Me.XValue.BackColor = System.Drawing.SystemColors.Window
        Me.XValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.XValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.XValue.Location = New System.Drawing.Point(256, 324)
        Me.XValue.MaxLength = 0
        Me.XValue.Name = "XValue"
        Me.XValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XValue.Size = New System.Drawing.Size(63, 21)
        Me.XValue.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(338, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "触发模式:"
        '
        'Mode2
        '
        Me.Mode2.AcceptsReturn = True
        Me.Mode2.BackColor = System.Drawing.SystemColors.Window
        Me.Mode2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Mode2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Mode2.Location = New System.Drawing.Point(448, 16)
        Me.Mode2.MaxLength = 0
        Me.Mode2.Name = "Mode2"
        Me.Mode2.ReadOnly = True
        Me.Mode2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Mode2.Size = New System.Drawing.Size(81, 21)
        Me.Mode2.TabIndex = 14
        '
        'Mode
        '
        Me.Mode.Location = New System.Drawing.Point(412, 16)
        Me.Mode.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Mode.Name = "Mode"
        Me.Mode.Size = New System.Drawing.Size(35, 21)
        Me.Mode.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(131, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "分解列表:"
        '
        'ListBox
        '
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.ItemHeight = 12
        Me.ListBox.Location = New System.Drawing.Point(133, 65)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(186, 64)
        Me.ListBox.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(411, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "数量:"
        '
        'Number
        '
        Me.Number.Location = New System.Drawing.Point(449, 38)
        Me.Number.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(80, 21)
        Me.Number.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(340, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "触发比重:"
        '
        'Specific
        '
        Me.Specific.DecimalPlaces = 6
        Me.Specific.Location = New System.Drawing.Point(412, 65)
        Me.Specific.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.Specific.Name = "Specific"
        Me.Specific.Size = New System.Drawing.Size(117, 21)
        Me.Specific.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(340, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 12)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "触发最低比重:"
        '
        'MinSpecific
        '
        Me.MinSpecific.DecimalPlaces = 6
        Me.MinSpecific.Location = New System.Drawing.Point(429, 93)
        Me.MinSpecific.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.MinSpecific.Name = "MinSpecific"
        Me.MinSpecific.Size = New System.Drawing.Size(100, 21)
        Me.MinSpecific.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(340, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "触发最高比重:"
        '
        'MaxSpecific
        '
        Me.MaxSpecific.DecimalPlaces = 6
        Me.MaxSpecific.Location = New System.Drawing.Point(429, 121)
        Me.MaxSpecific.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.MaxSpecific.Name = "MaxSpecific"
        Me.MaxSpecific.Size = New System.Drawing.Size(100, 21)
        Me.MaxSpecific.TabIndex = 18
        '
        'Skirmish
        '
        Me.Skirmish.AutoSize = True
        Me.Skirmish.Location = New System.Drawing.Point(342, 146)
        Me.Skirmish.Name = "Skirmish"
        Me.Skirmish.Size = New System.Drawing.Size(108, 16)
        Me.Skirmish.TabIndex = 19
        Me.Skirmish.Text = My.Resources.Form_AITriggerTypesForm_SkirmishLabel
        Me.Skirmish.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(340, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "触发所有者:"
        '
        'Defend
        '
        Me.Defend.AutoSize = True
        Me.Defend.Location = New System.Drawing.Point(342, 194)
        Me.Defend.Name = "Defend"
        Me.Defend.Size = New System.Drawing.Size(120, 16)
        Me.Defend.TabIndex = 23
        Me.Defend.Text = My.Resources.Form_AITriggerTypesForm_DefendLabel
        Me.Defend.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(6, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "TeamTypes:"
        '
        'TeamTypess2
        '
        Me.TeamTypess2.BackColor = System.Drawing.SystemColors.Window
        Me.TeamTypess2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TeamTypess2.DropDownWidth = 200
        Me.TeamTypess2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TeamTypess2.Location = New System.Drawing.Point(77, 13)
        Me.TeamTypess2.Name = "TeamTypess2"
        Me.TeamTypess2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TeamTypess2.Size = New System.Drawing.Size(105, 20)
        Me.TeamTypess2.TabIndex = 24
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(340, 316)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(131, 12)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "什么类型的电脑使用它:"
        '
        'Easy
        '
        Me.Easy.AutoSize = True
        Me.Easy.Location = New System.Drawing.Point(342, 331)
        Me.Easy.Name = "Easy"
        Me.Easy.Size = New System.Drawing.Size(48, 16)
        Me.Easy.TabIndex = 25
        Me.Easy.Text = My.Resources.Form_AITriggerTypesForm_AIEasyLabel
        Me.Easy.UseVisualStyleBackColor = True
        '
        'Medium
        '
        Me.Medium.AutoSize = True
        Me.Medium.Location = New System.Drawing.Point(396, 331)
        Me.Medium.Name = "Medium"
        Me.Medium.Size = New System.Drawing.Size(48, 16)
        Me.Medium.TabIndex = 26
        Me.Medium.TabStop = False
        Me.Medium.Text = My.Resources.Form_AITriggerTypesForm_AIMediumLabel
        Me.Medium.UseVisualStyleBackColor = True
        '
        'Hard
        '
        Me.Hard.AutoSize = True
        Me.Hard.Location = New System.Drawing.Point(449, 331)
        Me.Hard.Name = "Hard"
        Me.Hard.Size = New System.Drawing.Size(48, 16)
        Me.Hard.TabIndex = 27
        Me.Hard.Text = My.Resources.Form_AITriggerTypesForm_AIHardLabel
        Me.Hard.UseVisualStyleBackColor = True
        '
        'StartFind
        '
        Me.StartFind.Location = New System.Drawing.Point(141, 354)
        Me.StartFind.Name = "StartFind"
        Me.StartFind.Size = New System.Drawing.Size(27, 20)
        Me.StartFind.TabIndex = 29
        Me.StartFind.Text = "OK"
        Me.StartFind.UseVisualStyleBackColor = True
        '
        'FindBox
        '
        Me.FindBox.FormattingEnabled = True
        Me.FindBox.Location = New System.Drawing.Point(11, 354)
        Me.FindBox.MaxLength = 100
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(131, 20)
        Me.FindBox.TabIndex = 28
        '
        'Country
        '
        Me.Country.FormattingEnabled = True
        Me.Country.Location = New System.Drawing.Point(169, 250)
        Me.Country.Name = "Country"
        Me.Country.Size = New System.Drawing.Size(149, 20)
        Me.Country.TabIndex = 48
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.More1)
        Me.GroupBox1.Controls.Add(Me.TaskForcesNote)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TeamTypesNote)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TeamTypess)
        Me.GroupBox1.Location = New System.Drawing.Point(133, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 90)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        '
        'More1
        '
        Me.More1.Location = New System.Drawing.Point(119, 69)
        Me.More1.Name = "More1"
        Me.More1.Size = New System.Drawing.Size(55, 19)
        Me.More1.TabIndex = 37
        Me.More1.Text = "More..."
        Me.More1.UseVisualStyleBackColor = True
        '
        'TaskForcesNote
        '
        Me.TaskForcesNote.BackColor = System.Drawing.SystemColors.Window
        Me.TaskForcesNote.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TaskForcesNote.Location = New System.Drawing.Point(83, 54)
        Me.TaskForcesNote.Name = "TaskForcesNote"
        Me.TaskForcesNote.ReadOnly = True
        Me.TaskForcesNote.Size = New System.Drawing.Size(95, 14)
        Me.TaskForcesNote.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Window
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(7, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "TaskForces:"
        '
        'TeamTypesNote
        '
        Me.TeamTypesNote.BackColor = System.Drawing.SystemColors.Window
        Me.TeamTypesNote.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TeamTypesNote.Location = New System.Drawing.Point(47, 38)
        Me.TeamTypesNote.Name = "TeamTypesNote"
        Me.TeamTypesNote.ReadOnly = True
        Me.TeamTypesNote.Size = New System.Drawing.Size(131, 14)
        Me.TeamTypesNote.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "注释:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.More2)
        Me.GroupBox2.Controls.Add(Me.TaskForcesNote2)
        Me.GroupBox2.Controls.Add(Me.TeamTypess2)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TeamTypesNote2)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Location = New System.Drawing.Point(343, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(186, 90)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        '
        'More2
        '
        Me.More2.Enabled = False
        Me.More2.Location = New System.Drawing.Point(116, 69)
        Me.More2.Name = "More2"
        Me.More2.Size = New System.Drawing.Size(60, 19)
        Me.More2.TabIndex = 38
        Me.More2.Text = "More..."
        Me.More2.UseVisualStyleBackColor = True
        '
        'TaskForcesNote2
        '
        Me.TaskForcesNote2.BackColor = System.Drawing.SystemColors.Window
        Me.TaskForcesNote2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TaskForcesNote2.Location = New System.Drawing.Point(84, 53)
        Me.TaskForcesNote2.Name = "TaskForcesNote2"
        Me.TaskForcesNote2.ReadOnly = True
        Me.TaskForcesNote2.Size = New System.Drawing.Size(98, 14)
        Me.TaskForcesNote2.TabIndex = 36
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Window
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(7, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 12)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "TaskForces:"
        '
        'TeamTypesNote2
        '
        Me.TeamTypesNote2.BackColor = System.Drawing.SystemColors.Window
        Me.TeamTypesNote2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TeamTypesNote2.Location = New System.Drawing.Point(44, 37)
        Me.TeamTypesNote2.Name = "TeamTypesNote2"
        Me.TeamTypesNote2.ReadOnly = True
        Me.TeamTypesNote2.Size = New System.Drawing.Size(138, 14)
        Me.TeamTypesNote2.TabIndex = 34
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 12)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "注释:"
        '
        'Copy
        '
        Me.Copy.Enabled = False
        Me.Copy.Location = New System.Drawing.Point(244, 42)
        Me.Copy.Name = "Copy"
        Me.Copy.Size = New System.Drawing.Size(38, 20)
        Me.Copy.TabIndex = 51
        Me.Copy.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Enabled = False
        Me.Save.Location = New System.Drawing.Point(169, 354)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(175, 20)
        Me.Save.TabIndex = 53
        Me.Save.UseVisualStyleBackColor = True
        '
        'AutoSave
        '
        Me.AutoSave.AutoSize = True
        Me.AutoSave.Checked = True
        Me.AutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSave.Location = New System.Drawing.Point(350, 357)
        Me.AutoSave.Name = "AutoSave"
        Me.AutoSave.Size = New System.Drawing.Size(15, 14)
        Me.AutoSave.TabIndex = 52
        Me.AutoSave.UseVisualStyleBackColor = True
        '
        'Side
        '
        Me.Side.FormattingEnabled = True
        Me.Side.Location = New System.Drawing.Point(410, 168)
        Me.Side.Name = "Side"
        Me.Side.Size = New System.Drawing.Size(119, 20)
        Me.Side.TabIndex = 20
        '
        'Type
        '
        Me.Type.FormattingEnabled = True
        Me.Type.Location = New System.Drawing.Point(204, 302)
        Me.Type.Name = "Type"
        Me.Type.Size = New System.Drawing.Size(115, 20)
        Me.Type.TabIndex = 54
        '
        'AITriggerTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 383)
        Me.Controls.Add(Me.Type)
        Me.Controls.Add(Me.Side)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.AutoSave)
        Me.Controls.Add(Me.Copy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FindBox)
        Me.Controls.Add(Me.Country)
        Me.Controls.Add(Me.StartFind)
        Me.Controls.Add(Me.Hard)
        Me.Controls.Add(Me.Medium)
        Me.Controls.Add(Me.Easy)
        Me.Controls.Add(Me.Defend)
        Me.Controls.Add(Me.Skirmish)
        Me.Controls.Add(Me.Number)
        Me.Controls.Add(Me.ListBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Mode)
        Me.Controls.Add(Me.MaxSpecific)
        Me.Controls.Add(Me.MinSpecific)
        Me.Controls.Add(Me.Specific)
        Me.Controls.Add(Me.TechLevel)
        Me.Controls.Add(Me.DeleteTable)
        Me.Controls.Add(Me.AddTable)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TableName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.XValue)
        Me.Controls.Add(Me.Mode2)
        Me.Controls.Add(Me.Name1)
        Me.Controls.Add(Me.List)
        Me.Controls.Add(Me.AITriggerTypesListBox)
        Me.MaximizeBox = False
        Me.Name = "AITriggerTypesForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑 AITriggerTypes"
        CType(Me.TechLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Specific, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinSpecific, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxSpecific, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List As System.Windows.Forms.Label
    Friend WithEvents AITriggerTypesListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Name1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TeamTypess As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DeleteTable As System.Windows.Forms.Button
    Friend WithEvents AddTable As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TableName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TechLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents XValue As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Mode2 As System.Windows.Forms.TextBox
    Friend WithEvents Mode As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Number As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Specific As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MinSpecific As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MaxSpecific As System.Windows.Forms.NumericUpDown
    Friend WithEvents Skirmish As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Defend As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents TeamTypess2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Easy As System.Windows.Forms.CheckBox
    Friend WithEvents Medium As System.Windows.Forms.CheckBox
    Friend WithEvents Hard As System.Windows.Forms.CheckBox
    Friend WithEvents StartFind As System.Windows.Forms.Button
    Friend WithEvents FindBox As System.Windows.Forms.ComboBox
    Friend WithEvents Country As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TeamTypesNote As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TaskForcesNote As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TaskForcesNote2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TeamTypesNote2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Copy As System.Windows.Forms.Button
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents AutoSave As System.Windows.Forms.CheckBox
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents More1 As System.Windows.Forms.Button
    Friend WithEvents More2 As System.Windows.Forms.Button
    Friend WithEvents Side As System.Windows.Forms.ComboBox
    Friend WithEvents Type As System.Windows.Forms.ComboBox
End Class
