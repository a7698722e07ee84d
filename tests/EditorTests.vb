''' <summary>
''' The four editors, Find and the error check, each on the sample AI file opened through File >
''' Open, driven through their own controls on the forms' thread.
''' </summary>
Public Class EditorTests
    <Fact>
    Public Sub TaskForceEditorWritesUnitsAndGroup()
        Ui.LoadRulesFile()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditTaskForces2.PerformClick()
                   With My.Forms.TaskForcesForm
                       .TaskForcesListBox.SelectedIndex = 0
                       ' Each row is the count and unit ID from the task force's numbered entries,
                       ' followed by a display name. The saved entries checked below keep only
                       ' count,ID.
                       Assert.Equal({"4,E1 美国大兵", "1,MTNK 灰熊坦克"}, .UnitListBox.Items.Cast(Of String)())
                       Assert.Equal("-1 无编组(默认)", .Typec.Text)
                       .UnitNumber.Text = "3"
                       .UnitName.Text = "E2 动员兵"
                       .AddUnit.PerformClick()
                       .Group.Text = "2"
                       ' Setting Group to a number outside the known list switches the shown group
                       ' text to the unknown-group label.
                       Assert.Equal("未知编组", .Typec.Text)
                       .Save.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' GetSection without NeedNote strips comments and trims, so this compares the saved keys
        ' exactly. The added unit becomes entry 2 after the existing 0 and 1, and Group follows
        ' the unit entries.
        Assert.Equal(Join({"[0A000001-G]", "Name=Rifle Squad", "0=4,E1", "1=1,MTNK", "2=3,E2", "Group=2"}, vbCrLf),
                     GetSection(TaskForces, "0A000001-G"))
    End Sub

    <Fact>
    Public Sub NewTaskForceGoesOnALineOfItsOwnAndNamesStayUnique()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditTaskForces2.PerformClick()
                   With My.Forms.TaskForcesForm
                       .TableName.Text = "0A000002-G"
                       .AddTable.PerformClick()
                       ' The sample holds one task force, so a single add makes two.
                       Assert.Equal(2, .TaskForcesListBox.Items.Count)
                       .TableName.Text = "0A000003-G"
                       .AddTable.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' The index list keeps its header as the first line and ends with a line break, which is
        ' the trailing empty element. Repeat joins the lists with no separator and relies on that
        ' break.
        Assert.Equal(Join({"[TaskForces]", "0A000001-G", "0A000002-G", "0A000003-G", ""}, vbCrLf), TaskForcesList)
        ' A new task force's section is only its header, because GetSection stops at the next line
        ' starting with '[' or at the end of the text.
        Assert.Equal("[0A000003-G]", GetSection(TaskForces, "0A000003-G"))
    End Sub

    <Fact>
    Public Sub ScriptEditorFillsTheParameterByKindAndWritesActionsInOrder()
        Ui.LoadRulesFile()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditScriptTypes2.PerformClick()
                   With My.Forms.ScriptTypesForm
                       .ScriptTypesListBox.SelectedIndex = 0
                       ' Each action shows as "command,parameter", read from the script's numbered
                       ' keys in order.
                       Assert.Equal({"0,2", "5,30", "49,0", "46,131073"}, .ScriptBox.Items.Cast(Of String)())
                       ' A pick list from the information file.
                       .ScriptBox.SelectedIndex = 0
                       Assert.Equal("0 攻击目标", .CommandA.Text)
                       Assert.Equal("2 建筑", .CommandB.Text)
                       Assert.Equal(8, .CommandB.Items.Count)
                       ' A number, with its own label.
                       .ScriptBox.SelectedIndex = 1
                       Assert.Equal("30", .CommandB.Text)
                       Assert.Equal("时间:", .Label3.Text)
                       ' A fixed parameter.
                       .ScriptBox.SelectedIndex = 2
                       Assert.Equal("0", .CommandB.Text)
                       Assert.False(.CommandB.Enabled)
                       ' A building of the rules file.
                       .ScriptBox.SelectedIndex = 3
                       ' LoadRules numbers buildings from 131072 by non-empty entry, so 131073 is
                       ' the second building listed in BuildingTypes.
                       Assert.Equal("131073 盟军兵营", .CommandB.Text)
                       .CommandA.Text = "6 跳到第N行"
                       .CommandB.Text = "1"
                       .ChangeUnit.PerformClick()
                       .ScriptBox.SelectedIndex = 1
                       .cmdUp.PerformClick()
                       .Save.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' Trace: the list was 0,2 / 5,30 / 49,0 / 46,131073. ChangeUnit rewrites action 3 as 6,1,
        ' and moving action 1 up swaps the first two. That gives 5,30 / 0,2 / 49,0 / 6,1, numbered
        ' from 0 when saved.
        Assert.Equal(Join({"[0B000001-G]", "Name=Attack Base", "0=5,30", "1=0,2", "2=49,0", "3=6,1"}, vbCrLf),
                     GetSection(ScriptTypes, "0B000001-G"))
        ' Delete with nothing selected, a script added under a short name, and a script of more
        ' than 21 actions saved, selected again and saved.
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditScriptTypes2.PerformClick()
                   With My.Forms.ScriptTypesForm
                       .TableName.Text = "AB-G"
                       ' With no script selected the click removes nothing; the list check after
                       ' this run still holds 0B000001-G.
                       .DeleteTable.PerformClick()
                       .AddTable.PerformClick()
                       .ScriptTypesListBox.SelectedIndex = 1
                       Assert.Equal("AB-G", .TableName.Text)
                       .ScriptTypesListBox.SelectedIndex = 0
                       .CommandA.Text = "0"
                       .CommandB.Text = "2"
                       ' Eighteen adds on top of the four existing actions make 22 actions,
                       ' numbered 0 to 21.
                       For Action As Integer = 4 To 21
                           .AddUnit.PerformClick()
                       Next
                       ' Moving away and back refills the action list for the script, so the count
                       ' below is taken from the script as reselected.
                       .ScriptTypesListBox.SelectedIndex = 1
                       .ScriptTypesListBox.SelectedIndex = 0
                       Assert.Equal(22, .ScriptBox.Items.Count)
                       .Close()
                   End With
               End Sub)
        Assert.Equal(Join({"[ScriptTypes]", "0B000001-G", "AB-G", ""}, vbCrLf), ScriptTypesList)
        ' Key 21 exists only if all 22 actions were written. Its value is the command and
        ' parameter typed before the adds.
        Assert.Equal("0,2", GetIni(ScriptTypes, "0B000001-G", "21"))
    End Sub

    <Fact>
    Public Sub TeamEditorWritesAValue()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditTeamTypes2.PerformClick()
                   With My.Forms.TeamTypesForm
                       .TeamTypesListBox.SelectedIndex = 0
                       Dim Priority As ListViewItem = .TeamTypesSet.FindItemWithText("Priority")
                       ' The Priority row holds the key, its current value and a description
                       ' column.
                       Assert.Equal("5", Priority.SubItems(1).Text)
                       Assert.Equal("优先级", Priority.SubItems(2).Text)
                       ' Selecting Script fills Value with script entries in "ID | name" form.
                       .TeamTypesSet.FindItemWithText("Script").Selected = True
                       Assert.Contains("0B000001-G | Attack Base", .Value.Items.Cast(Of String)())
                       ' Priority is selected after Script, so the new value goes to Priority.
                       Priority.Selected = True
                       .Value.Focus()
                       .Value.Text = "9"
                       .Save.Focus()
                       .Save.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' Only the Priority line changes. SetINI replaces a single Key=Value line inside the
        ' section, so Script keeps its value.
        Assert.Equal("9", GetIni(TeamTypes, "0C000001-G", "Priority"))
        Assert.Equal("0B000001-G", GetIni(TeamTypes, "0C000001-G", "Script"))
    End Sub

    <Fact>
    Public Sub TriggerEditorWritesFieldsAndAddsAndCopiesTriggers()
        Ui.LoadRulesFile()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditAITriggerTypes2.PerformClick()
                   With My.Forms.AITriggerTypesForm
                       .AITriggerTypesListBox.SelectedIndex = 0
                       ' These are the sample's values for the first trigger, read before any
                       ' edit.
                       Assert.Equal(5D, .Number.Value)
                       Assert.Equal(3D, .Mode.Value)
                       Assert.Equal("大于或等于", .Mode2.Text)
                       Assert.Equal("0 敌方拥有[X]", .Type.Text)
                       Assert.Equal("1 GDI", .Side.Text)
                       .Number.Focus()
                       .Number.Value = 10
                       .Mode.Focus()
                       .Mode.Value = 2
                       .Save.Focus()
                       .Save.PerformClick()
                       ' Three new triggers are added one after another under distinct names.
                       For Each Name As String In {"0D000003-G", "0D000004-G", "0D000005-G"}
                           .TableName.Text = Name
                           .AddTable.PerformClick()
                       Next
                       .AITriggerTypesListBox.SelectedIndex = 4
                       ' A newly added trigger shows the default name and the unconditional type.
                       Assert.Equal("New AI Trigger", .Name1.Text)
                       Assert.Equal("-1 无条件", .Type.Text)
                       .AITriggerTypesListBox.SelectedIndex = 0
                       .TableName.Text = "0D000006-G"
                       ' Copy stores the selected trigger's saved line under the name in
                       ' TableName.
                       .Copy.PerformClick()
                       .Close()
                   End With
               End Sub)
        ' This is the first trigger's expected line after Number and Mode were changed and saved.
        ' The copy must equal it exactly.
        Dim Edited As String = "Rifle Attack,0C000001-G,<all>,1,0,<none>,0A00000002000000" & New String("0"c, 48) &
            ",50.000000,30.000000,50.000000,1,0,1,0,<none>,1,1,1"
        Assert.Equal(Edited, GetIni(AITriggerTypes, "AITriggerTypes", "0D000001-G"))
        Assert.Equal(Edited, GetIni(AITriggerTypes, "AITriggerTypes", "0D000006-G"))
        For Each Name As String In {"0D000003-G", "0D000004-G", "0D000005-G"}
            ' Each added trigger holds the resource example from its second character on, as
            ' Mid(..., 2) takes it.
            Assert.Equal(Mid(My.Resources.AITriggerTypes_Add_Example, 2), GetIni(AITriggerTypes, "AITriggerTypes", Name))
        Next
    End Sub

    <Fact>
    Public Sub DeletingATeamRemovesItsSectionAndEntryOnlyWhenOneIsSelected()
        Ui.OpenAi("aimd.ini")
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditTeamTypes2.PerformClick()
                   With My.Forms.TeamTypesForm
                       ' Nothing is selected yet, so Delete removes nothing.
                       .TableName.Text = "AB-G"
                       .DeleteTable.PerformClick()
                       ' A team added under a short name is selected by its whole ID.
                       .AddTable.PerformClick()
                       .TeamTypesListBox.SelectedIndex = 2
                       Assert.Equal("AB-G", .TableName.Text)
                       .TeamTypesListBox.SelectedIndex = 1
                       .DeleteTable.PerformClick()
                       ' After the delete the second sample team is gone, and the added team shows
                       ' an empty name after " | ".
                       Assert.Equal({"0C000001-G | Rifle Team", "AB-G | "}, .TeamTypesListBox.Items.Cast(Of String)())
                       .Close()
                   End With
               End Sub)
        Assert.Equal(Join({"[TeamTypes]", "0C000001-G", "AB-G", ""}, vbCrLf), TeamTypesList)
        ' GetSection returns Nothing for a section that no longer exists. This confirms the
        ' section text was removed, not only its list entry.
        Assert.Null(GetSection(TeamTypes, "0C000002-G"))
    End Sub

    <Fact>
    Public Sub SearchAfterAnAddReportsAMissingName()
        Ui.OpenAi("aimd.ini")
        Ui.Said.Clear()
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditTaskForces2.PerformClick()
                   My.Forms.RaAiEditMidForm.EditScriptTypes2.PerformClick()
                   My.Forms.RaAiEditMidForm.EditTeamTypes2.PerformClick()
                   For Each Editor As Form In {My.Forms.TaskForcesForm, My.Forms.ScriptTypesForm, My.Forms.TeamTypesForm}
                       ' Each control is reached through Controls.Find by name, with child
                       ' containers searched too, so one loop serves all three editors.
                       Editor.Controls.Find("TableName", True)(0).Text = "0E000001-G"
                       CType(Editor.Controls.Find("AddTable", True)(0), Button).PerformClick()
                       Editor.Controls.Find("FindBox", True)(0).Text = "Missing"
                       ' With InfoBoxs on, Message shows a message box instead of a tray balloon.
                       Settings.Default.InfoBoxs = True
                       Ui.Answer("OK")
                       Try
                           ' Find reads Split(item, "|")(1) for each item it passes. The added
                           ' entry must therefore be listed with its separator for the search to
                           ' reach the end.
                           CType(Editor.Controls.Find("StartFind", True)(0), Button).PerformClick()
                       Finally
                           ' Finally turns InfoBoxs off even if the click throws, so later code
                           ' gets balloons again.
                           Settings.Default.InfoBoxs = False
                       End Try
                       Editor.Close()
                   Next
               End Sub)
        ' Find's not-found message is the resource text followed by the untrimmed search text. One
        ' message per editor gives three.
        Assert.Equal(Enumerable.Repeat(My.Resources.Info_Having_Not_Found & "Missing", 3), Ui.Said)
    End Sub

    <Fact>
    Public Sub TeamNotesFollowTheTriggerAndMoreAndTheLabelShowThePickedTeam()
        ' The sample is altered so that the first trigger's second team slot names 0C000002-G.
        Ui.OpenAi("aimd.ini", Replace(Ui.Sample, "1,0,1,0,<none>", "1,0,1,0,0C000002-G"))
        Ui.Said.Clear()
        ' These texts are read before the editors run, so the expected messages reflect the sample
        ' as loaded.
        Dim Shown As String() = {GetSection(TeamTypes, "0C000001-G"), GetSection(TaskForces, "0A000001-G") & vbCrLf & GetSection(ScriptTypes, "0B000001-G")}
        Dim Team As String = Nothing
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.EditAITriggerTypes2.PerformClick()
                   With My.Forms.AITriggerTypesForm
                       .AITriggerTypesListBox.SelectedIndex = 0
                       ' Each note pair shows a team's name and its task force. The second team
                       ' points at 0A000009-G.
                       Assert.Equal({"Rifle Team", "0A000001-G", "Broken Team", "0A000009-G"}, {.TeamTypesNote.Text, .TaskForcesNote.Text, .TeamTypesNote2.Text, .TaskForcesNote2.Text})
                       Assert.True(.More2.Enabled)
                       .AITriggerTypesListBox.SelectedIndex = 1
                       ' More2 is disabled for the second trigger.
                       Assert.False(.More2.Enabled)
                       .TeamTypess.SelectedIndex = 0
                       .TeamTypess2.SelectedIndex = 1
                       Ui.Answer("OK", "OK", "OK", "OK")
                       .More1.PerformClick()
                       .More2.PerformClick()
                       ' OnDoubleClick is protected, so reflection is used to raise Label1's
                       ' DoubleClick as a user double-click would.
                       GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.Label1, {EventArgs.Empty})
                       .Close()
                   End With
                   Team = My.Forms.TeamTypesForm.TableName.Text
                   My.Forms.TeamTypesForm.Close()
               End Sub)
        ' The expected messages are the team section, then the task force and script sections
        ' together, with that pair repeated once in order.
        Assert.Equal(Shown.Concat(Shown), Ui.Said)
        ' The double-click left TeamTypesForm open on the first trigger's team.
        Assert.Equal("0C000001-G", Team)
    End Sub

    <Fact>
    Public Sub FindListsTheTeamsOfAScriptOrTaskForceAndOpensOne()
        Ui.OpenAi("aimd.ini")
        Dim Team As String = Nothing
        Ui.Run(Sub()
                   My.Forms.RaAiEditMidForm.FindMenuItem.PerformClick()
                   With My.Forms.FindFrm
                       .TabControl1.SelectedTab = .ScriptTypesFind
                       ' DoEvents processes the messages pending from the tab change before that
                       ' tab's controls are used.
                       Application.DoEvents()
                       .ScriptTypesText.Text = "0B000001-G"
                       .ScriptTypesStart.PerformClick()
                       ' Team 0C000001-G is the only one that uses script 0B000001-G.
                       Assert.Equal({"0C000001-G"}, .ScriptTypesResult.Items.Cast(Of String)())
                       .TabControl1.SelectedTab = .TaskForcesFind
                       Application.DoEvents()
                       .TaskForceText.Text = "0A000009-G"
                       .TaskForceStart.PerformClick()
                       Assert.Equal({"0C000002-G"}, .TaskForceResult.Items.Cast(Of String)())
                       .TaskForceResult.SelectedIndex = 0
                       ' Double-clicking a result opens TeamTypesForm on that team.
                       GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.TaskForceResult, {EventArgs.Empty})
                       .Close()
                   End With
                   Team = My.Forms.TeamTypesForm.TableName.Text
                   My.Forms.TeamTypesForm.Close()
               End Sub)
        Assert.Equal("0C000002-G", Team)
    End Sub

    <Fact>
    Public Sub ErrorCheckListsThePlantedFaults()
        Ui.LoadRulesFile()
        Ui.OpenAi("aimd.ini")
        Dim Check As Threading.Thread = Nothing
        Dim Writers As New List(Of Threading.Thread)
        Ui.Run(Sub()
                   ' Records the current thread each time Label1's text changes.
                   AddHandler My.Forms.CheckForErrorForm.Label1.TextChanged, Sub() Writers.Add(Threading.Thread.CurrentThread)
                   My.Forms.RaAiEditMidForm.ToolCheckError.PerformClick()
                   ' The form's scan thread is taken here so the test can wait on it outside the
                   ' forms' thread.
                   Check = My.Forms.CheckForErrorForm.Check
               End Sub)
        ' Join returns False if the scan has not ended within 30 seconds.
        Assert.True(Check.Join(30000))
        Dim Found As String() = Nothing
        Ui.Run(Sub()
                   Found = My.Forms.CheckForErrorForm.ErrorList.Items.Cast(Of String)().ToArray()
                   My.Forms.CheckForErrorForm.Close()
               End Sub)
        ' Faults are expected in this order: the trigger faults first, then the team faults, then
        ' the task force fault. In each resource, %1 is the owner and %2 the bad value.
        Assert.Equal({Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_TeamTypes_Not_Exist, "%1", "0D000002-G"), "%2", "0C000099-G"),
                      Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_Trigger_Wrong, "%1", "0D000002-G"), "%2", "9"),
                      Replace(Replace(My.Resources.CheckForError_Info_Error_TeamType_Script_Not_Exist, "%1", "0C000002-G"), "%2", "0B000009-G"),
                      Replace(Replace(My.Resources.CheckForError_Info_Error_TeamType_TaskForce_Not_Exist, "%1", "0C000002-G"), "%2", "0A000009-G"),
                      Replace(Replace(My.Resources.CheckForError_Info_Error_TaskForce_Unit, "%1", "0A000002-G"), "%2", "ZZZZ")}, Found)
        ' The scan thread changed the form's label only through the form's own thread.
        Assert.DoesNotContain(Check, Writers)
    End Sub
End Class
