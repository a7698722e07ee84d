<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RaAiEditMidForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RaAiEditMidForm))
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RulesToolMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EditTaskForces = New System.Windows.Forms.ToolStripMenuItem
        Me.EditScriptTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.EditTeamTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.EditAITriggerTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolCheckError = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.单位列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.国家列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.建筑列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.阵营列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TaskForces列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TaskForcesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScriptTypes列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScriptTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamTypes列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AITriggerTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DigestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.信息文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.EditTaskForces2 = New System.Windows.Forms.ToolStripButton
        Me.EditScriptTypes2 = New System.Windows.Forms.ToolStripButton
        Me.EditTeamTypes2 = New System.Windows.Forms.ToolStripButton
        Me.EditAITriggerTypes2 = New System.Windows.Forms.ToolStripButton
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem, Me.RulesToolMenuItem, Me.CSFToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator7, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(58, 21)
        Me.FileMenu.Text = My.Resources.Resources.Form_Mid_Menu_File
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OpenToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_Open
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Enabled = False
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CloseToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_Close
        '
        'RulesToolMenuItem
        '
        Me.RulesToolMenuItem.Image = My.Resources.Resources.OpenRulesToolStripMenuItem
        Me.RulesToolMenuItem.Name = "RulesToolMenuItem"
        Me.RulesToolMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RulesToolMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_RulesFile
        '
        'CSFToolStripMenuItem
        '
        Me.CSFToolStripMenuItem.Image = My.Resources.Resources.OpenRulesToolStripMenuItem
        Me.CSFToolStripMenuItem.Name = "CSFToolStripMenuItem"
        Me.CSFToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(213, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_Save
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveAsToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_SaveAs
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(213, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExitToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_File_Exit
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditTaskForces, Me.EditScriptTypes, Me.EditTeamTypes, Me.EditAITriggerTypes})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(59, 21)
        Me.EditMenu.Text = My.Resources.Resources.Form_Mid_Menu_Edit
        '
        'EditTaskForces
        '
        Me.EditTaskForces.Name = "EditTaskForces"
        Me.EditTaskForces.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.EditTaskForces.Size = New System.Drawing.Size(226, 22)
        Me.EditTaskForces.Text = My.Resources.Resources.Form_Mid_Menu_Edit_TaskForces
        '
        'EditScriptTypes
        '
        Me.EditScriptTypes.Name = "EditScriptTypes"
        Me.EditScriptTypes.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.EditScriptTypes.Size = New System.Drawing.Size(226, 22)
        Me.EditScriptTypes.Text = My.Resources.Resources.Form_Mid_Menu_Edit_ScriptTypes
        '
        'EditTeamTypes
        '
        Me.EditTeamTypes.Name = "EditTeamTypes"
        Me.EditTeamTypes.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.EditTeamTypes.Size = New System.Drawing.Size(226, 22)
        Me.EditTeamTypes.Text = My.Resources.Resources.Form_Mid_Menu_Edit_TeamTypes
        '
        'EditAITriggerTypes
        '
        Me.EditAITriggerTypes.Name = "EditAITriggerTypes"
        Me.EditAITriggerTypes.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.EditAITriggerTypes.Size = New System.Drawing.Size(226, 22)
        Me.EditAITriggerTypes.Text = My.Resources.Resources.Form_Mid_Menu_Edit_AITriggerTypes
        '
        'ToolMenu
        '
        Me.ToolMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenuItem, Me.ToolCheckError, Me.ToolStripSeparator5, Me.OptionToolStripMenuItem, Me.ToolStripSeparator1, Me.DebugToolStripMenuItem})
        Me.ToolMenu.Name = "ToolMenu"
        Me.ToolMenu.Size = New System.Drawing.Size(59, 21)
        Me.ToolMenu.Text = My.Resources.Resources.Form_Mid_Menu_Tool
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Name = "FindMenuItem"
        Me.FindMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FindMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_Tool_Find
        '
        'ToolCheckError
        '
        Me.ToolCheckError.Name = "ToolCheckError"
        Me.ToolCheckError.Size = New System.Drawing.Size(152, 22)
        Me.ToolCheckError.Text = My.Resources.Resources.Form_Mid_Menu_Tool_CheckError
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(149, 6)
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionToolStripMenuItem.Text = My.Resources.Resources.Form_Mid_Menu_Tool_Option
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileNameToolStripMenuItem, Me.单位列表ToolStripMenuItem, Me.国家列表ToolStripMenuItem, Me.建筑列表ToolStripMenuItem, Me.阵营列表ToolStripMenuItem, Me.CSFToolStripMenuItem1, Me.TaskForces列表ToolStripMenuItem, Me.TaskForcesToolStripMenuItem, Me.ScriptTypes列表ToolStripMenuItem, Me.ScriptTypesToolStripMenuItem, Me.TeamTypes列表ToolStripMenuItem, Me.TeamTypesToolStripMenuItem, Me.AITriggerTypesToolStripMenuItem, Me.DigestToolStripMenuItem, Me.信息文件ToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DebugToolStripMenuItem.Text = "Debug"
        '
        'FileNameToolStripMenuItem
        '
        Me.FileNameToolStripMenuItem.Name = "FileNameToolStripMenuItem"
        Me.FileNameToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.FileNameToolStripMenuItem.Text = "AI文件路径"
        '
        '单位列表ToolStripMenuItem
        '
        Me.单位列表ToolStripMenuItem.Name = "单位列表ToolStripMenuItem"
        Me.单位列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.单位列表ToolStripMenuItem.Text = "单位列表"
        '
        '国家列表ToolStripMenuItem
        '
        Me.国家列表ToolStripMenuItem.Name = "国家列表ToolStripMenuItem"
        Me.国家列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.国家列表ToolStripMenuItem.Text = "国家列表"
        '
        '建筑列表ToolStripMenuItem
        '
        Me.建筑列表ToolStripMenuItem.Name = "建筑列表ToolStripMenuItem"
        Me.建筑列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.建筑列表ToolStripMenuItem.Text = "建筑列表"
        '
        '阵营列表ToolStripMenuItem
        '
        Me.阵营列表ToolStripMenuItem.Name = "阵营列表ToolStripMenuItem"
        Me.阵营列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.阵营列表ToolStripMenuItem.Text = "阵营列表"
        '
        'CSFToolStripMenuItem1
        '
        Me.CSFToolStripMenuItem1.Name = "CSFToolStripMenuItem1"
        Me.CSFToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.CSFToolStripMenuItem1.Text = "CSF文件"
        '
        'TaskForces列表ToolStripMenuItem
        '
        Me.TaskForces列表ToolStripMenuItem.Name = "TaskForces列表ToolStripMenuItem"
        Me.TaskForces列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.TaskForces列表ToolStripMenuItem.Text = "TaskForces列表"
        '
        'TaskForcesToolStripMenuItem
        '
        Me.TaskForcesToolStripMenuItem.Name = "TaskForcesToolStripMenuItem"
        Me.TaskForcesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.TaskForcesToolStripMenuItem.Text = "TaskForces"
        '
        'ScriptTypes列表ToolStripMenuItem
        '
        Me.ScriptTypes列表ToolStripMenuItem.Name = "ScriptTypes列表ToolStripMenuItem"
        Me.ScriptTypes列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ScriptTypes列表ToolStripMenuItem.Text = "ScriptTypes列表"
        '
        'ScriptTypesToolStripMenuItem
        '
        Me.ScriptTypesToolStripMenuItem.Name = "ScriptTypesToolStripMenuItem"
        Me.ScriptTypesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ScriptTypesToolStripMenuItem.Text = "ScriptTypes"
        '
        'TeamTypes列表ToolStripMenuItem
        '
        Me.TeamTypes列表ToolStripMenuItem.Name = "TeamTypes列表ToolStripMenuItem"
        Me.TeamTypes列表ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.TeamTypes列表ToolStripMenuItem.Text = "TeamTypes列表"
        '
        'TeamTypesToolStripMenuItem
        '
        Me.TeamTypesToolStripMenuItem.Name = "TeamTypesToolStripMenuItem"
        Me.TeamTypesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.TeamTypesToolStripMenuItem.Text = "TeamTypes"
        '
        'AITriggerTypesToolStripMenuItem
        '
        Me.AITriggerTypesToolStripMenuItem.Name = "AITriggerTypesToolStripMenuItem"
        Me.AITriggerTypesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AITriggerTypesToolStripMenuItem.Text = "AITriggerTypes"
        '
        'DigestToolStripMenuItem
        '
        Me.DigestToolStripMenuItem.Name = "DigestToolStripMenuItem"
        Me.DigestToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DigestToolStripMenuItem.Text = "Digest"
        '
        '信息文件ToolStripMenuItem
        '
        Me.信息文件ToolStripMenuItem.Name = "信息文件ToolStripMenuItem"
        Me.信息文件ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.信息文件ToolStripMenuItem.Text = "信息文件"
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator2, Me.EditTaskForces2, Me.EditScriptTypes2, Me.EditTeamTypes2, Me.EditAITriggerTypes2})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1008, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = My.Resources.Resources.Form_Mid_Menu_File_Open
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Enabled = False
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = My.Resources.Resources.Form_Mid_Menu_File_Save
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'EditTaskForces2
        '
        Me.EditTaskForces2.BackColor = System.Drawing.SystemColors.Control
        Me.EditTaskForces2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditTaskForces2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditTaskForces2.Name = "EditTaskForces2"
        Me.EditTaskForces2.Size = New System.Drawing.Size(115, 22)
        Me.EditTaskForces2.Text = My.Resources.Resources.Form_Mid_Menu_Edit_TaskForces
        '
        'EditScriptTypes2
        '
        Me.EditScriptTypes2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditScriptTypes2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditScriptTypes2.Name = "EditScriptTypes2"
        Me.EditScriptTypes2.Size = New System.Drawing.Size(118, 22)
        Me.EditScriptTypes2.Text = My.Resources.Resources.Form_Mid_Menu_Edit_ScriptTypes
        '
        'EditTeamTypes2
        '
        Me.EditTeamTypes2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditTeamTypes2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditTeamTypes2.Name = "EditTeamTypes2"
        Me.EditTeamTypes2.Size = New System.Drawing.Size(117, 22)
        Me.EditTeamTypes2.Text = My.Resources.Resources.Form_Mid_Menu_Edit_TeamTypes
        '
        'EditAITriggerTypes2
        '
        Me.EditAITriggerTypes2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditAITriggerTypes2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditAITriggerTypes2.Name = "EditAITriggerTypes2"
        Me.EditAITriggerTypes2.Size = New System.Drawing.Size(141, 22)
        Me.EditAITriggerTypes2.Text = My.Resources.Resources.Form_Mid_Menu_Edit_AITriggerTypes
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Visible = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ToolMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1008, 25)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        '
        'RaAiEditMidForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 732)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "RaAiEditMidForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTaskForces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditScriptTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTeamTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditAITriggerTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditTaskForces2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditScriptTypes2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditTeamTypes2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditAITriggerTypes2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolCheckError As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RulesToolMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CSFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DebugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 单位列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 国家列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 建筑列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 阵营列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSFToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskForces列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskForcesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScriptTypes列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScriptTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeamTypes列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeamTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AITriggerTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 信息文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
