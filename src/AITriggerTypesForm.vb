''' <summary>
''' Edits the AI trigger entries held as key=value lines under the "AITriggerTypes" section of the
''' shared AITriggerTypes text, one entry at a time. Picking an entry splits its comma-separated
''' value into the 20 items of ListBox, and each editor control reads its own item from there. When
''' a control gains focus, it selects its item, which highlights the matching label. When a control
''' loses focus or a check box changes, it writes its value back into that item. Save_Click then
''' joins the 20 items back into one line and puts it in place of the old line in AITriggerTypes,
''' and AutoSave does the same whenever the selection changes or the form closes.
''' </summary>
Public Class AITriggerTypesForm
    Private Sub AITriggerTypesForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are ignored here so that a failed save of a malformed or empty entry cannot stop
        ' the form from closing.
        On Error Resume Next
        ' Calling the selection handler runs its AutoSave step, so the entry being edited is
        ' written back before the form goes away.
        AITriggerTypesListBox_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub AITriggerTypesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting both limits to the current size stops the user from resizing the form.
        MinimumSize = Size
        MaximumSize = Size
        List.Text = My.Resources.Form_AITriggerTypesForm_ListLabel
        Label5.Text = My.Resources.Form_NoteLabel
        Label2.Text = My.Resources.Form_AITriggerTypesForm_CountryLabel
        DeleteTable.Text = My.Resources.Form_DeleteButton
        AddTable.Text = My.Resources.Form_AddButton
        Label3.Text = My.Resources.Form_TableLabel
        Label4.Text = My.Resources.Form_AITriggerTypesForm_TechLevelLabel
        Label6.Text = My.Resources.Form_AITriggerTypesForm_TypeLabel
        Label7.Text = My.Resources.Form_AITriggerTypesForm_XValueLabel
        Label8.Text = My.Resources.Form_AITriggerTypesForm_ModeLabel
        Label9.Text = My.Resources.Form_AITriggerTypesForm_DivideLabel
        Label10.Text = My.Resources.Form_AITriggerTypesForm_NumberLabel
        Label11.Text = My.Resources.Form_AITriggerTypesForm_SpecificLabel
        Label12.Text = My.Resources.Form_AITriggerTypesForm_MinSpecificLabel
        Label13.Text = My.Resources.Form_AITriggerTypesForm_MaxSpecificLabel
        Skirmish.Text = My.Resources.Form_AITriggerTypesForm_SkirmishLabel
        Label14.Text = My.Resources.Form_AITriggerTypesForm_HouseLabel
        Defend.Text = My.Resources.Form_AITriggerTypesForm_DefendLabel
        Label15.Text = My.Resources.Form_AITriggerTypesForm_TeamTypesLabel
        Label16.Text = My.Resources.Form_AITriggerTypesForm_AIUseLabel
        Easy.Text = My.Resources.Form_AITriggerTypesForm_AIEasyLabel
        Medium.Text = My.Resources.Form_AITriggerTypesForm_AIMediumLabel
        Hard.Text = My.Resources.Form_AITriggerTypesForm_AIHardLabel
        GroupBox1.Text = My.Resources.Form_AITriggerTypesForm_TeamTypesLabel
        GroupBox2.Text = My.Resources.Form_AITriggerTypesForm_TeamTypes2Label
        FindBox.Text = My.Resources.Form_FindBoxLabel
        Copy.Text = My.Resources.Form_CopyButton
        AutoSave.Text = My.Resources.Form_AutoSaveLabel
        Save.Text = My.Resources.Form_SaveButton
        ' GetIniAllKey returns the section's keys separated by CRLF, and each non-empty key
        ' becomes one entry name in the list.
        Dim TempArray() As String = Split(GetIniAllKey(AITriggerTypes, "AITriggerTypes"), vbCrLf)
        Dim LoopCount As Long
        ' The loop starts at 1, so element 0 of the split result is never shown.
        For LoopCount = 1 To UBound(TempArray)
            If TempArray(LoopCount) <> "" Then
                AITriggerTypesListBox.Items.Add(TempArray(LoopCount))
            End If
        Next
        TeamTypess2.Items.Add("<none>")
        TempArray = Split(TeamTypesList, vbCrLf)
        For LoopCount = 1 To UBound(TempArray)
            If TempArray(LoopCount) <> "" Then
                ' Each team is shown as "ID Name". The handlers that store or look up a team take
                ' only the first space-separated word, which is the ID.
                TeamTypess.Items.Add(TempArray(LoopCount) & " " & GetIni(TeamTypes, TempArray(LoopCount), "Name"))
                TeamTypess2.Items.Add(TempArray(LoopCount) & " " & GetIni(TeamTypes, TempArray(LoopCount), "Name"))
            End If
        Next
        ' The country box is left empty when no countries were loaded, and the user is only told
        ' so.
        If RulesFileCountries Is Nothing Then
            Info(My.Resources.Info_Rules_File_Not_Exist, 5000)
        Else
            Country.Items.AddRange(RulesFileCountries)
        End If
        If RulesFileSides Is Nothing Then
            ' When no sides were loaded, the box falls back to the "Sides" section of InfoFile.
            ' The regex removes the "[Sides]" header line and its CRLF, so only the value lines
            ' are left to split into items.
            Side.Items.AddRange(Split(System.Text.RegularExpressions.Regex.Replace(GetIniAllValue(InfoFile, "Sides"), "\[Sides\].*\r\n", ""), vbCrLf))
        Else
            Side.Items.AddRange(RulesFileSides)
        End If
        ' Trigger type choices come from the "AITriggerTypes1" section of InfoFile, with the
        ' header line stripped the same way as for Sides.
        Type.Items.AddRange(Split(System.Text.RegularExpressions.Regex.Replace(GetIniAllValue(InfoFile, "AITriggerTypes1"), "\[AITriggerTypes1\].*\r\n", ""), vbCrLf))
    End Sub

    ''' <summary>
    ''' Resets every field label to black and then colours the label of the selected item red, so
    ''' the user can see which field the focused control edits. Items 8 and 13 have no case, so
    ''' selecting them highlights nothing.
    ''' </summary>
    Private Sub ListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox.SelectedIndexChanged
        Label5.ForeColor = Color.Black
        Label1.ForeColor = Color.Black
        Label2.ForeColor = Color.Black
        Label4.ForeColor = Color.Black
        Label6.ForeColor = Color.Black
        Label7.ForeColor = Color.Black
        Label8.ForeColor = Color.Black
        Label10.ForeColor = Color.Black
        Label11.ForeColor = Color.Black
        Label12.ForeColor = Color.Black
        Label13.ForeColor = Color.Black
        Skirmish.ForeColor = Color.Black
        Label14.ForeColor = Color.Black
        Defend.ForeColor = Color.Black
        Label15.ForeColor = Color.Black
        Easy.ForeColor = Color.Black
        Medium.ForeColor = Color.Black
        Hard.ForeColor = Color.Black
        Select Case ListBox.SelectedIndex
            Case 0
                Label5.ForeColor = Color.Red
            Case 1
                Label1.ForeColor = Color.Red
            Case 2
                Label2.ForeColor = Color.Red
            Case 3
                Label4.ForeColor = Color.Red
            Case 4
                Label6.ForeColor = Color.Red
            Case 5
                Label7.ForeColor = Color.Red
            Case 6
                Label10.ForeColor = Color.Red
            Case 7
                Label8.ForeColor = Color.Red
            Case 9
                Label11.ForeColor = Color.Red
            Case 10
                Label12.ForeColor = Color.Red
            Case 11
                Label13.ForeColor = Color.Red
            Case 12
                Skirmish.ForeColor = Color.Red
            Case 14
                Label14.ForeColor = Color.Red
            Case 15
                Defend.ForeColor = Color.Red
            Case 16
                Label15.ForeColor = Color.Red
            Case 17
                Easy.ForeColor = Color.Red
            Case 18
                Medium.ForeColor = Color.Red
            Case 19
                Hard.ForeColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' On focus, TableName shows the selected entry, so the Add, Copy and Save buttons act on it.
    ''' The error trap covers the case where nothing is selected.
    ''' </summary>
    Private Sub AITriggerTypesListBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AITriggerTypesListBox.GotFocus
        On Error Resume Next
        TableName.Text = AITriggerTypesListBox.SelectedItem
    End Sub

    ''' <summary>
    ''' Loads the selected entry into ListBox and the editor controls. The entry must have at least
    ''' 18 comma-separated values, because indexes 0 to 17 are read with no error trap here.
    ''' </summary>
    Private Sub AITriggerTypesListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AITriggerTypesListBox.SelectedIndexChanged
        If AITriggerTypesListBox.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The save runs before TableName and ListBox are overwritten, so it still writes the
        ' previous entry's edited values under the previous entry's name. If the order were
        ' reversed, the old values would be written under the new name.
        If AutoSave.Checked = True Then
            Save_Click(sender, e)
        End If
        ' TableName is set from the list before Save_Click can run again, because Save_Click
        ' builds the key from TableName.
        TableName.Text = AITriggerTypesListBox.Text
        Dim TempString As String = GetIni(AITriggerTypes, "AITriggerTypes", AITriggerTypesListBox.Text)
        Dim i As Short
        ListBox.Items.Clear()
        For i = 0 To 5
            ListBox.Items.Add(Split(TempString, ",")(i))
        Next
        ' The seventh value is split by position into three items: characters 1-8 become item 6
        ' (Number), 9-16 become item 7 (Mode), and 17-64 become item 8. Item 8 has no control and
        ' is written back unchanged on save.
        ListBox.Items.Add(Mid(Split(TempString, ",")(6), 1, 8))
        ListBox.Items.Add(Mid(Split(TempString, ",")(6), 9, 8))
        ListBox.Items.Add(Mid(Split(TempString, ",")(6), 17, 48))
        ' Values 7 to 17 shift up to items 9 to 19, because the seventh value took three item
        ' slots.
        For i = 7 To 17
            ListBox.Items.Add(Split(TempString, ",")(i))
        Next
        Name1.Text = ListBox.Items.Item(0)
        ' Only the team ID is stored, so the box shows the bare ID rather than "ID Name".
        TeamTypess.Text = ListBox.Items(1)
        ' The handler is called directly so that the team name and task force notes update for the
        ' ID just set.
        TeamTypess_SelectedIndexChanged(sender, e)
        Country.Text = ListBox.Items(2)
        TechLevel.Value = ListBox.Items(3)
        ' Item 4 holds the stored type key, and the box shows that key's description from
        ' InfoFile. Type_LostFocus takes the first word back out of the box.
        Type.Text = GetIni(InfoFile, "AITriggerTypes1", ListBox.Items(4))
        XValue.Text = ListBox.Items(5)
        ' Mode is read from the second character of item 7. For example, "03000000" gives 3.
        Mode.Value = Mid(CStr(ListBox.Items(7)), 2, 1)
        ' Number is read from the first two characters of item 6, taken as hexadecimal.
        Number.Value = HEX_to_DEC(Mid(CStr(ListBox.Items(6)), 1, 2))
        Specific.Value = ListBox.Items(9)
        MinSpecific.Value = ListBox.Items(10)
        MaxSpecific.Value = ListBox.Items(11)
        ' Only "0" and "1" change a check box, so any other value leaves its previous state.
        ' Setting CheckState raises CheckedChanged, which writes the same "0" or "1" back into the
        ' item.
        If ListBox.Items.Item(12) = "0" Then
            Skirmish.CheckState = CheckState.Unchecked
        End If
        If ListBox.Items.Item(12) = "1" Then
            Skirmish.CheckState = CheckState.Checked
        End If
        ' The raw side value is shown first. The loop below then replaces it with the full box
        ' entry whose first word matches, if such an entry exists.
        Side.Text = ListBox.Items.Item(14)
        For i = 0 To Side.Items.Count - 1
            If Split(Side.Items.Item(i), " ")(0) = ListBox.Items.Item(14) Then
                Side.Text = Side.Items.Item(i)
            End If
        Next
        If ListBox.Items.Item(15) = "0" Then
            Defend.CheckState = CheckState.Unchecked
        End If
        If ListBox.Items.Item(15) = "1" Then
            Defend.CheckState = CheckState.Checked
        End If
        TeamTypess2.Text = ListBox.Items(16)
        ConnectedTeamTypes_SelectedIndexChanged(sender, e)
        If ListBox.Items.Item(17) = "0" Then
            Easy.CheckState = CheckState.Unchecked
        End If
        If ListBox.Items.Item(17) = "1" Then
            Easy.CheckState = CheckState.Checked
        End If
        If ListBox.Items.Item(18) = "0" Then
            Medium.CheckState = CheckState.Unchecked
        End If
        If ListBox.Items.Item(18) = "1" Then
            Medium.CheckState = CheckState.Checked
        End If
        If ListBox.Items.Item(19) = "0" Then
            Hard.CheckState = CheckState.Unchecked
        End If
        If ListBox.Items.Item(19) = "1" Then
            Hard.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Each GotFocus handler selects the ListBox item that its control edits, which triggers the
    ''' label highlight. The error trap covers a ListBox that is still empty.
    ''' </summary>
    Private Sub Name1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Name1.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 0
    End Sub

    Private Sub TeamTypes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypess.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 1
    End Sub

    Private Sub Country_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Country.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 2
    End Sub

    Private Sub TechLevel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TechLevel.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 3
    End Sub

    Private Sub Type_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Type.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 4
    End Sub

    Private Sub XValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles XValue.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 5
    End Sub

    ''' <summary>
    ''' Both the number box and its description box map to item 7.
    ''' </summary>
    Private Sub Mode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mode2.GotFocus, Mode.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 7
    End Sub

    Private Sub Number_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 6
    End Sub

    Private Sub Specific_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Specific.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 9
    End Sub

    Private Sub MinSpecific_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinSpecific.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 10
    End Sub

    Private Sub MaxSpecific_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxSpecific.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 11
    End Sub

    Private Sub Skirmish_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Skirmish.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 12
    End Sub

    Private Sub Side_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Side.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 14
    End Sub

    Private Sub Defend_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Defend.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 15
    End Sub

    Private Sub ConnectedTeamTypes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypess2.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 16
    End Sub

    Private Sub Easy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Easy.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 17
    End Sub

    Private Sub Medium_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medium.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 18
    End Sub

    Private Sub Hard_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hard.GotFocus
        On Error Resume Next
        ListBox.SelectedIndex = 19
    End Sub

    Private Sub FindBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindBox.Click
        FindBox.Text = Nothing
    End Sub

    ''' <summary>
    ''' Searches entries first by key and then by the first value of the entry. The first match in
    ''' list order is selected.
    ''' </summary>
    Private Sub StartFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartFind.Click
        Dim i As Short
        For i = 0 To AITriggerTypesListBox.Items.Count - 1
            ' The key comparison upper-cases the search text, matching the upper-case names that
            ' TableName_LostFocus produces. For example, "ai01-g" finds "AI01-G".
            If UCase(FindBox.Text.Trim) = AITriggerTypesListBox.Items.Item(i) Then
                ' Each successful search adds the text to the find box's drop-down, even if it is
                ' already listed.
                FindBox.Items.Add(FindBox.Text)
                Info(My.Resources.Info_Having_Found_Table & FindBox.Text, 5000)
                AITriggerTypesListBox.SelectedIndex = i
                Exit Sub
            ElseIf FindBox.Text.Trim = Split(GetIni(AITriggerTypes, "AITriggerTypes", AITriggerTypesListBox.Items.Item(i)), ",")(0).Trim Then
                FindBox.Items.Add(FindBox.Text)
                Info(My.Resources.Info_Having_Found_Table & FindBox.Text, 5000)
                AITriggerTypesListBox.SelectedIndex = i
                Exit Sub
            End If
        Next
        Info(My.Resources.Info_Having_Not_Found & FindBox.Text, 5000)
    End Sub

    ''' <summary>
    ''' Each LostFocus handler copies its control's value into the matching ListBox item. Nothing
    ''' reaches AITriggerTypes until Save_Click runs, and the error trap covers an empty ListBox.
    ''' </summary>
    Private Sub Name1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Name1.LostFocus
        On Error Resume Next
        ListBox.Items.Item(0) = Name1.Text
    End Sub

    ''' <summary>
    ''' Only the ID, the first word of "ID Name", is stored.
    ''' </summary>
    Private Sub TeamTypess_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypess.LostFocus
        On Error Resume Next
        ListBox.Items.Item(1) = Split(TeamTypess.Text, " ")(0)
    End Sub

    Private Sub Country_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Country.LostFocus
        On Error Resume Next
        ListBox.Items.Item(2) = Country.Text
    End Sub

    Private Sub TechLevel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TechLevel.LostFocus
        On Error Resume Next
        ListBox.Items.Item(3) = TechLevel.Value
    End Sub

    Private Sub XValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles XValue.LostFocus
        On Error Resume Next
        ListBox.Items.Item(5) = XValue.Text
    End Sub

    ''' <summary>
    ''' Mode is written as an 8-character field, padded to two digits and followed by "000000". For
    ''' example, 3 becomes "03000000", which the loader reads back as 3 from its second character.
    ''' </summary>
    Private Sub Mode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mode2.LostFocus, Mode.LostFocus
        On Error Resume Next
        If Len(Str(Mode.Value).Trim) = 2 Then
            ListBox.Items.Item(7) = Str(Mode.Value).Trim & "000000"
        End If
        If Len(Str(Mode.Value).Trim) = 1 Then
            ListBox.Items.Item(7) = "0" & Str(Mode.Value).Trim & "000000"
        End If
    End Sub

    ''' <summary>
    ''' Number is stored as two hex digits followed by "000000". When DEC_to_HEX returns one
    ''' character, such as "5", a "0" is added in front, giving "05000000".
    ''' </summary>
    Private Sub Number_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number.LostFocus
        On Error Resume Next
        If Len(DEC_to_HEX(Number.Value).Trim) = 2 Then
            ListBox.Items.Item(6) = DEC_to_HEX(Number.Value).Trim & "000000"
        End If
        If Len(DEC_to_HEX(Number.Value).Trim) = 1 Then
            ListBox.Items.Item(6) = "0" & DEC_to_HEX(Number.Value).Trim & "000000"
        End If
    End Sub

    Private Sub Specific_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Specific.LostFocus
        On Error Resume Next
        ListBox.Items.Item(9) = Specific.Value
    End Sub

    Private Sub MinSpecific_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinSpecific.LostFocus
        On Error Resume Next
        ListBox.Items.Item(10) = MinSpecific.Value
    End Sub

    Private Sub MaxSpecific_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxSpecific.LostFocus
        On Error Resume Next
        ListBox.Items.Item(11) = MaxSpecific.Value
    End Sub

    ''' <summary>
    ''' Each check box stores "1" when checked and "0" when unchecked. The indeterminate state
    ''' writes nothing.
    ''' </summary>
    Private Sub Skirmish_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Skirmish.CheckedChanged
        If Skirmish.CheckState = CheckState.Checked Then
            ListBox.Items.Item(12) = "1"
        End If
        If Skirmish.CheckState = CheckState.Unchecked Then
            ListBox.Items.Item(12) = "0"
        End If
    End Sub

    ''' <summary>
    ''' Only the first word of the side box text is stored, matching the lookup the loader uses to
    ''' show it.
    ''' </summary>
    Private Sub Side_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Side.LostFocus
        On Error Resume Next
        ListBox.Items.Item(14) = Split(Side.Text, " ")(0)
    End Sub

    Private Sub Defend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Defend.CheckedChanged
        If Defend.CheckState = CheckState.Checked Then
            ListBox.Items.Item(15) = "1"
        End If
        If Defend.CheckState = CheckState.Unchecked Then
            ListBox.Items.Item(15) = "0"
        End If
    End Sub

    Private Sub ConnectedTeamTypes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypess2.LostFocus
        On Error Resume Next
        ListBox.Items.Item(16) = Split(TeamTypess2.Text, " ")(0)
    End Sub

    Private Sub Easy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Easy.CheckedChanged
        If Easy.CheckState = CheckState.Checked Then
            ListBox.Items.Item(17) = "1"
        End If
        If Easy.CheckState = CheckState.Unchecked Then
            ListBox.Items.Item(17) = "0"
        End If
    End Sub

    Private Sub Medium_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medium.CheckedChanged
        If Medium.CheckState = CheckState.Checked Then
            ListBox.Items.Item(18) = "1"
        End If
        If Medium.CheckState = CheckState.Unchecked Then
            ListBox.Items.Item(18) = "0"
        End If
    End Sub

    Private Sub Hard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hard.CheckedChanged
        If Hard.CheckState = CheckState.Checked Then
            ListBox.Items.Item(19) = "1"
        End If
        If Hard.CheckState = CheckState.Unchecked Then
            ListBox.Items.Item(19) = "0"
        End If
    End Sub

    ''' <summary>
    ''' Shows the description of the current mode number from the "AITriggerTypes2" section of
    ''' InfoFile. Numbers with no entry use the text stored under the key "U".
    ''' </summary>
    Private Sub Mode_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mode.ValueChanged
        If GetIni(InfoFile, "AITriggerTypes2", Mode.Value) <> "" Then
            Mode2.Text = GetIni(InfoFile, "AITriggerTypes2", Mode.Value)
        Else
            Mode2.Text = GetIni(InfoFile, "AITriggerTypes2", "U")
        End If
    End Sub

    ''' <summary>
    ''' Appends a new entry built from TableName and a template from the resources.
    ''' </summary>
    Private Sub AddTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTable.Click
        ' Names must end with "-G". Shorter names are rejected by the length check before
        ' Substring, so Substring never gets a negative start.
        If TableName.Text.Length < 2 OrElse TableName.Text.Substring(TableName.Text.Length - 2, 2) <> "-G" Then
            Infoerr(My.Resources.Info_Add_Table_Error_Format, 5000)
            Exit Sub
        End If
        ' The add is refused when Repeat reports the name.
        If Repeat(TableName.Text) = True Then
            Infoerr(My.Resources.Info_Add_Table_Error_Repeat, 5000)
            Exit Sub
        End If
        ' Doubled CRLFs are collapsed once before the new line is added, so entries added over
        ' time do not pile up blank lines. The template text follows the name directly, with no
        ' "=" added here.
        AITriggerTypes = Replace(AITriggerTypes, vbCrLf & vbCrLf, vbCrLf) & vbCrLf & TableName.Text & My.Resources.AITriggerTypes_Add_Example & vbCrLf
        AITriggerTypesListBox.Items.Add(TableName.Text)
        Info(My.Resources.Info_Add_Table_Successful, 5000)
        ' TableName is reset to the still-selected entry, because the new entry is added to the
        ' list but not selected.
        TableName.Text = AITriggerTypesListBox.Text
    End Sub

    ''' <summary>
    ''' Removes the selected entry's line from AITriggerTypes and from the list.
    ''' </summary>
    Private Sub DeleteTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTable.Click
        If AITriggerTypesListBox.SelectedIndex < 0 Then
            Exit Sub
        End If
        TableName.Text = AITriggerTypesListBox.Text
        ' The removed text is the line break plus "name=value", so the whole line goes and no
        ' blank line is left behind.
        Dim TempString As String = vbCrLf & TableName.Text & "=" & GetIni(AITriggerTypes, "AITriggerTypes", TableName.Text)
        AITriggerTypes = Replace(AITriggerTypes, TempString, "")
        AITriggerTypesListBox.Items.RemoveAt(AITriggerTypesListBox.SelectedIndex)
        TableName.Text = Nothing
        ' ListBox is emptied before the first entry is reselected. If AutoSave then calls
        ' Save_Click, it fails on the empty ListBox and its error trap skips the write, so no
        ' stale values are saved under an empty name.
        ListBox.Items.Clear()
        If AITriggerTypesListBox.Items.Count > 0 Then
            AITriggerTypesListBox.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Add, Delete, Copy and Save all need a table name, so they are enabled only while TableName
    ''' has text.
    ''' </summary>
    Private Sub TableName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.TextChanged
        If TableName.Text = "" Then
            AddTable.Enabled = False
            DeleteTable.Enabled = False
            Copy.Enabled = False
            Save.Enabled = False
        Else
            AddTable.Enabled = True
            DeleteTable.Enabled = True
            Copy.Enabled = True
            Save.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Spaces are removed and the name is upper-cased, so "ai 01-g" becomes "AI01-G". This matches
    ''' how StartFind_Click compares keys.
    ''' </summary>
    Private Sub TableName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.LostFocus
        TableName.Text = UCase(TableName.Text.Replace(" ", ""))
    End Sub

    ''' <summary>
    ''' Uses the team ID, the first word of the box, to look up the team's Name and TaskForce values
    ''' in TeamTypes.
    ''' </summary>
    Private Sub TeamTypess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamTypess.SelectedIndexChanged
        TeamTypesNote.Text = GetIni(TeamTypes, Split(TeamTypess.Text, " ")(0), "Name")
        TaskForcesNote.Text = GetIni(TeamTypes, Split(TeamTypess.Text, " ")(0), "TaskForce")
    End Sub

    Private Sub ConnectedTeamTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamTypess2.SelectedIndexChanged
        If TeamTypess2.Text = "<none>" Then
            TeamTypesNote2.Text = Nothing
            TaskForcesNote2.Text = Nothing
            More2.Enabled = False
        Else
            TeamTypesNote2.Text = GetIni(TeamTypes, Split(TeamTypess2.Text, " ")(0), "Name")
            TaskForcesNote2.Text = GetIni(TeamTypes, Split(TeamTypess2.Text, " ")(0), "TaskForce")
            More2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the team editor and runs its search with the first word (the ID) of this box's text.
    ''' </summary>
    Private Sub Label1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.DoubleClick
        ' The team editor is opened before its find box is filled, so the search runs in the
        ' opened form.
        RaAiEditMidForm.EditTeamTypes_Click(sender, e)
        ' Only the ID is passed, because the team box text may be "ID Name".
        TeamTypesForm.FindBox.Text = Split(TeamTypess.Text, " ")(0)
        TeamTypesForm.StartFind_Click(sender, e)
    End Sub

    Private Sub Label15_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.DoubleClick
        RaAiEditMidForm.EditTeamTypes_Click(sender, e)
        TeamTypesForm.FindBox.Text = Split(TeamTypess2.Text, " ")(0)
        TeamTypesForm.StartFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the task force editor and searches for the task force ID shown in the first team's
    ''' note.
    ''' </summary>
    Private Sub Label18_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.DoubleClick
        RaAiEditMidForm.EditTaskForces_Click(sender, e)
        TaskForcesForm.FindBox.Text = TaskForcesNote.Text
        TaskForcesForm.StartFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same as Label18 but for the second team's task force.
    ''' </summary>
    Private Sub Label20_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label20.DoubleClick
        RaAiEditMidForm.EditTaskForces_Click(sender, e)
        TaskForcesForm.FindBox.Text = TaskForcesNote2.Text
        TaskForcesForm.StartFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the selected entry's value under a new name, with the same checks as AddTable_Click.
    ''' </summary>
    Private Sub Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copy.Click
        If TableName.Text.Length < 2 OrElse TableName.Text.Substring(TableName.Text.Length - 2, 2) <> "-G" Then
            Infoerr(My.Resources.Info_Add_Table_Error_Format, 5000)
            Exit Sub
        End If
        If Repeat(TableName.Text) = True Then
            Infoerr(My.Resources.Info_Add_Table_Error_Repeat, 5000)
            Exit Sub
        End If
        ' The value is read from AITriggerTypes, not from ListBox, so edits that have not been
        ' saved yet are not copied.
        AITriggerTypes = Replace(AITriggerTypes, vbCrLf & vbCrLf, vbCrLf) & vbCrLf & TableName.Text & "=" & GetIni(AITriggerTypes, "AITriggerTypes", AITriggerTypesListBox.SelectedItem) & vbCrLf
        AITriggerTypesListBox.Items.Add(TableName.Text)
        Info(My.Resources.Info_Add_Table_Successful, 5000)
        TableName.Text = AITriggerTypesListBox.Text
    End Sub

    ''' <summary>
    ''' Rebuilds the entry line from the 20 ListBox items and writes it into AITriggerTypes in place
    ''' of the line currently stored under TableName.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        ' Any error, such as a ListBox emptied by a delete, jumps to the end without changing
        ' AITriggerTypes.
        On Error GoTo L0
        Dim i As Short
        ' Items 0 to 5 each get a trailing comma.
        Dim TempString As String = TableName.Text & "="
        For i = 0 To 5
            TempString &= ListBox.Items.Item(i) & ","
        Next
        ' Items 6, 7 and 8 are joined without separators, rebuilding the single seventh value that
        ' the loader split by position. For example, "05000000" and "03000000" followed by item 8
        ' become "0500000003000000…".
        For i = 6 To 8
            TempString &= ListBox.Items.Item(i)
        Next
        ' Items 9 to 19 each get a leading comma, so the rebuilt line has the same 18 values the
        ' loader expects.
        For i = 9 To 19
            TempString &= "," & CStr(ListBox.Items.Item(i))
        Next
        ' The current line is rebuilt from the stored value so it can be found as text inside
        ' AITriggerTypes.
        Dim TempValue As String = TableName.Text & "=" & GetIni(AITriggerTypes, "AITriggerTypes", TableName.Text)
        ' When nothing changed, the text is left alone.
        If TempValue <> TempString Then
            ' Replace with count -1 changes every place where the old "name=value" text occurs,
            ' not just the first.
            AITriggerTypes = Replace(AITriggerTypes, TempValue, TempString, 1, -1)
        End If
L0:
    End Sub

    ''' <summary>
    ''' Shows two message boxes: the first team's whole section, then its task force section
    ''' followed by the section of the script named by the team's Script key.
    ''' </summary>
    Private Sub More1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles More1.Click
        Dim ScriptString As String = GetIni(TeamTypes, Split(TeamTypess.Text, " ")(0), "Script")
        MsgBox(GetSection(TeamTypes, Split(TeamTypess.Text, " ")(0), False), , "More")
        MsgBox(GetSection(TaskForces, TaskForcesNote.Text, False) & vbCrLf & GetSection(ScriptTypes, ScriptString, False), , "More")
    End Sub

    ''' <summary>
    ''' Same as More1_Click but for the second team.
    ''' </summary>
    Private Sub More2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles More2.Click
        Dim ScriptString As String = GetIni(TeamTypes, Split(TeamTypess2.Text, " ")(0), "Script")
        MsgBox(GetSection(TeamTypes, Split(TeamTypess2.Text, " ")(0), False), , "More")
        MsgBox(GetSection(TaskForces, TaskForcesNote2.Text, False) & vbCrLf & GetSection(ScriptTypes, ScriptString, False), , "More")
    End Sub

    ''' <summary>
    ''' Only the first word, the type key, is stored. The description shown after it in the box is
    ''' dropped.
    ''' </summary>
    Private Sub Type_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Type.LostFocus
        On Error Resume Next
        ListBox.Items.Item(4) = Split(Type.Text, " ")(0)
    End Sub
End Class
