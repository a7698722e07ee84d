<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TeamTypesForm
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
        Dim ListViewItem86 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Name", "", "", "String"}, -1)
        Dim ListViewItem87 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"VeteranLevel", "", "", "Integer"}, -1)
        Dim ListViewItem88 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MindControlDecision", "", "", "Integer"}, -1)
        Dim ListViewItem89 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Loadable", "", "", "Boolean"}, -1)
        Dim ListViewItem90 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Full", "", "", "Boolean"}, -1)
        Dim ListViewItem91 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Annoyance", "", "", "Boolean"}, -1)
        Dim ListViewItem92 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"GuardSlower", "", "", "Boolean"}, -1)
        Dim ListViewItem93 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"House", "", "", "String"}, -1)
        Dim ListViewItem94 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Recruiter", "", "", "Boolean"}, -1)
        Dim ListViewItem95 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Autocreate", "", "", "Boolean"}, -1)
        Dim ListViewItem96 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Prebuild", "", "", "Boolean"}, -1)
        Dim ListViewItem97 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Reinforce", "", "", "Boolean"}, -1)
        Dim ListViewItem98 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Droppod", "", "", "Boolean"}, -1)
        Dim ListViewItem99 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"UseTransportOrigin", "", "", "Boolean"}, -1)
        Dim ListViewItem100 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Whiner", "", "", "Boolean"}, -1)
        Dim ListViewItem101 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"LooseRecruit", "", "", "Boolean"}, -1)
        Dim ListViewItem102 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Aggressive", "", "", "Boolean"}, -1)
        Dim ListViewItem103 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Suicide", "", "", "Boolean"}, -1)
        Dim ListViewItem104 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Priority", "", "", "Integer"}, -1)
        Dim ListViewItem105 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Max", "", "", "Integer"}, -1)
        Dim ListViewItem106 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"TechLevel", "", "", "Integer"}, -1)
        Dim ListViewItem107 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Group", "", "", "Integer"}, -1)
        Dim ListViewItem108 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"OnTransOnly", "", "", "Boolean"}, -1)
        Dim ListViewItem109 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"AvoidThreats", "", "", "Boolean"}, -1)
        Dim ListViewItem110 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"IonImmune", "", "", "Boolean"}, -1)
        Dim ListViewItem111 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"TransportsReturnOnUnload", "", "", "Boolean"}, -1)
        Dim ListViewItem112 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"AreTeamMembersRecruitable", "", "", "Boolean"}, -1)
        Dim ListViewItem113 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"IsBaseDefense", "", "", "Boolean"}, -1)
        Dim ListViewItem114 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"OnlyTargetHouseEnemy", "", "", "Boolean"}, -1)
        Dim ListViewItem115 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Script", "", "", "Script"}, -1)
        Dim ListViewItem116 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"TaskForce", "", "", "TaskForce"}, -1)
        Me.List = New System.Windows.Forms.Label
        Me.TeamTypesListBox = New System.Windows.Forms.ListBox
        Me.DeleteTable = New System.Windows.Forms.Button
        Me.AddTable = New System.Windows.Forms.Button
        Me.StartFind = New System.Windows.Forms.Button
        Me.FindBox = New System.Windows.Forms.ComboBox
        Me.TableName = New System.Windows.Forms.TextBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TeamTypesSet = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Value = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Item = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Note = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Type = New System.Windows.Forms.TextBox
        Me.Save = New System.Windows.Forms.Button
        Me.AutoSave = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'List
        '
        Me.List.AutoSize = True
        Me.List.Location = New System.Drawing.Point(10, 9)
        Me.List.Name = "List"
        Me.List.Size = New System.Drawing.Size(89, 12)
        Me.List.TabIndex = 3
        Me.List.Text = "              "
        '
        'TeamTypesListBox
        '
        Me.TeamTypesListBox.FormattingEnabled = True
        Me.TeamTypesListBox.HorizontalScrollbar = True
        Me.TeamTypesListBox.ItemHeight = 12
        Me.TeamTypesListBox.Location = New System.Drawing.Point(12, 24)
        Me.TeamTypesListBox.Name = "TeamTypesListBox"
        Me.TeamTypesListBox.Size = New System.Drawing.Size(164, 340)
        Me.TeamTypesListBox.TabIndex = 0
        '
        'DeleteTable
        '
        Me.DeleteTable.Enabled = False
        Me.DeleteTable.Location = New System.Drawing.Point(299, 9)
        Me.DeleteTable.Name = "DeleteTable"
        Me.DeleteTable.Size = New System.Drawing.Size(37, 20)
        Me.DeleteTable.TabIndex = 3
        Me.DeleteTable.UseVisualStyleBackColor = True
        '
        'AddTable
        '
        Me.AddTable.Enabled = False
        Me.AddTable.Location = New System.Drawing.Point(255, 9)
        Me.AddTable.Name = "AddTable"
        Me.AddTable.Size = New System.Drawing.Size(38, 20)
        Me.AddTable.TabIndex = 2
        Me.AddTable.UseVisualStyleBackColor = True
        '
        'StartFind
        '
        Me.StartFind.Location = New System.Drawing.Point(150, 363)
        Me.StartFind.Name = "StartFind"
        Me.StartFind.Size = New System.Drawing.Size(27, 20)
        Me.StartFind.TabIndex = 10
        Me.StartFind.Text = "OK"
        Me.StartFind.UseVisualStyleBackColor = True
        '
        'FindBox
        '
        Me.FindBox.FormattingEnabled = True
        Me.FindBox.Location = New System.Drawing.Point(12, 364)
        Me.FindBox.MaxLength = 100
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(140, 20)
        Me.FindBox.TabIndex = 9
        '
        'TableName
        '
        Me.TableName.Location = New System.Drawing.Point(182, 9)
        Me.TableName.MaxLength = 10
        Me.TableName.Name = "TableName"
        Me.TableName.Size = New System.Drawing.Size(69, 21)
        Me.TableName.TabIndex = 1
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 0
        Me.ToolTip.ReshowDelay = 10
        '
        'TeamTypesSet
        '
        Me.TeamTypesSet.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.TeamTypesSet.FullRowSelect = True
        Me.TeamTypesSet.GridLines = True
        Me.TeamTypesSet.HideSelection = False
        ListViewItem88.StateImageIndex = 0
        Me.TeamTypesSet.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem86, ListViewItem87, ListViewItem88, ListViewItem89, ListViewItem90, ListViewItem91, ListViewItem92, ListViewItem93, ListViewItem94, ListViewItem95, ListViewItem96, ListViewItem97, ListViewItem98, ListViewItem99, ListViewItem100, ListViewItem101, ListViewItem102, ListViewItem103, ListViewItem104, ListViewItem105, ListViewItem106, ListViewItem107, ListViewItem108, ListViewItem109, ListViewItem110, ListViewItem111, ListViewItem112, ListViewItem113, ListViewItem114, ListViewItem115, ListViewItem116})
        Me.TeamTypesSet.Location = New System.Drawing.Point(182, 34)
        Me.TeamTypesSet.MultiSelect = False
        Me.TeamTypesSet.Name = "TeamTypesSet"
        Me.TeamTypesSet.Size = New System.Drawing.Size(395, 329)
        Me.TeamTypesSet.TabIndex = 4
        Me.TeamTypesSet.UseCompatibleStateImageBehavior = False
        Me.TeamTypesSet.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = My.Resources.Form_TeamTypes_ItemLabel
        Me.ColumnHeader1.Width = 159
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = My.Resources.Form_TeamTypes_ValueLabel
        Me.ColumnHeader2.Width = 97
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = My.Resources.Form_TeamTypes_NoteLabel
        Me.ColumnHeader3.Width = 191
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = My.Resources.Form_TeamTypes_ValueTypeLabel
        Me.ColumnHeader4.Width = 96
        '
        'Value
        '
        Me.Value.DropDownWidth = 210
        Me.Value.FormattingEnabled = True
        Me.Value.Location = New System.Drawing.Point(584, 120)
        Me.Value.Name = "Value"
        Me.Value.Size = New System.Drawing.Size(140, 20)
        Me.Value.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(582, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "           "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(582, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "           "
        '
        'Item
        '
        Me.Item.Location = New System.Drawing.Point(584, 76)
        Me.Item.Name = "Item"
        Me.Item.ReadOnly = True
        Me.Item.Size = New System.Drawing.Size(140, 21)
        Me.Item.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(582, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "       "
        '
        'Note
        '
        Me.Note.Location = New System.Drawing.Point(584, 164)
        Me.Note.Multiline = True
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        Me.Note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Note.Size = New System.Drawing.Size(140, 120)
        Me.Note.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(582, 291)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "         "
        '
        'Type
        '
        Me.Type.Location = New System.Drawing.Point(584, 307)
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        Me.Type.Size = New System.Drawing.Size(140, 21)
        Me.Type.TabIndex = 8
        '
        'Save
        '
        Me.Save.Enabled = False
        Me.Save.Location = New System.Drawing.Point(183, 363)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(186, 20)
        Me.Save.TabIndex = 36
        Me.Save.UseVisualStyleBackColor = True
        '
        'AutoSave
        '
        Me.AutoSave.AutoSize = True
        Me.AutoSave.Checked = True
        Me.AutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSave.Location = New System.Drawing.Point(399, 366)
        Me.AutoSave.Name = "AutoSave"
        Me.AutoSave.Size = New System.Drawing.Size(15, 14)
        Me.AutoSave.TabIndex = 35
        Me.AutoSave.UseVisualStyleBackColor = True
        '
        'TeamTypesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 385)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.AutoSave)
        Me.Controls.Add(Me.Type)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Note)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Item)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Value)
        Me.Controls.Add(Me.TeamTypesSet)
        Me.Controls.Add(Me.TableName)
        Me.Controls.Add(Me.StartFind)
        Me.Controls.Add(Me.FindBox)
        Me.Controls.Add(Me.DeleteTable)
        Me.Controls.Add(Me.AddTable)
        Me.Controls.Add(Me.List)
        Me.Controls.Add(Me.TeamTypesListBox)
        Me.MaximizeBox = False
        Me.Name = "TeamTypesForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑 TeamTypes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List As System.Windows.Forms.Label
    Friend WithEvents TeamTypesListBox As System.Windows.Forms.ListBox
    Friend WithEvents DeleteTable As System.Windows.Forms.Button
    Friend WithEvents AddTable As System.Windows.Forms.Button
    Friend WithEvents StartFind As System.Windows.Forms.Button
    Friend WithEvents FindBox As System.Windows.Forms.ComboBox
    Friend WithEvents TableName As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TeamTypesSet As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Value As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Item As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Note As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Type As System.Windows.Forms.TextBox
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents AutoSave As System.Windows.Forms.CheckBox
End Class
