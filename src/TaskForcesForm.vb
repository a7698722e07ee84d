''' <summary>
''' Edits task-force tables kept in two shared strings: TaskForcesList holds one table ID per line,
''' and TaskForces holds INI-style sections. On load, it lists each ID with its Name and fills the
''' group-type and unit-name choices. Selecting a table copies its Name, its numbered unit entries
''' and its Group into controls. Unit edits change only UnitListBox until Save_Click rebuilds the
''' section text and swaps it into TaskForces. Save_Click runs on closing and, when AutoSave is
''' checked, before another table is loaded, so the previous table's edits are written out first.
''' </summary>
Public Class TaskForcesForm
    ''' <summary>
    ''' Each "ID name" line of RulesFileUnit becomes "ID=name" under a [Unit] header, only its
    ''' first space turning into "=", so GetIni(Unit_, "Unit", ID) can look up a unit's display
    ''' name. This runs when the form is constructed, before Load.
    ''' </summary>
    Dim Unit_ As String = System.Text.RegularExpressions.Regex.Replace("[Unit]" & vbCrLf & Join(RulesFileUnit, vbCrLf), "(?m)^([^ \r\n]*) ", "$1=")
    Private Sub TaskForcesForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing writes the currently shown table back into TaskForces, unless TableName is
        ' empty.
        Call Save_Click(sender, e)
    End Sub

    Private Sub TaskForcesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TaskForces_Array() As String
        Dim i As Long
        Dim Type_ As String

        ' Setting both limits to the current size stops the user from resizing the form.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
        List.Text = My.Resources.Form_TaskForces_ListLabel
        FTaskForcesList.Text = My.Resources.Form_TaskForces_TaskForceListLabel
        DelUnit.Text = My.Resources.Form_DeleteButton
        ChangeUnit.Text = My.Resources.Form_ChangeButton
        AddUnit.Text = My.Resources.Form_AddButton
        Label3.Text = My.Resources.Form_TaskForces_UnitNumberLabel
        Label2.Text = My.Resources.Form_TaskForces_UnitNameLabel
        Label1.Text = My.Resources.Form_TableLabel
        Label5.Text = My.Resources.Form_NoteLabel
        Label4.Text = My.Resources.Form_TaskForces_GroupLabel
        AddTable.Text = My.Resources.Form_AddButton
        DeleteTable.Text = My.Resources.Form_DeleteButton
        FindBox.Text = My.Resources.Form_FindBoxLabel
        AutoSave.Text = My.Resources.Form_AutoSaveLabel
        Save.Text = My.Resources.Form_SaveButton

        TaskForces_Array = Split(TaskForcesList, vbCrLf)
        ' The loop starts at 1, so the first line of TaskForcesList is never listed, and empty
        ' lines are skipped.
        For i = 1 To UBound(TaskForces_Array)
            If TaskForces_Array(i) <> "" Then TaskForcesListBox.Items.Add(TaskForces_Array(i) & " | " & GetIni(TaskForces, TaskForces_Array(i), "Name"))
        Next
        'Unit队列
        Type_ = GetIniAllValue(InfoFile, "TaskForcesS")
        ' Element 0 of the section text is skipped here too, so only the lines after the first
        ' become group types.
        For i = 1 To UBound(Split(Type_, vbCrLf))
            Typec.Items.Add(Split(Type_, vbCrLf)(i))
        Next i

        If RulesFileUnit Is Nothing Then
            Info(My.Resources.Info_Rules_File_Not_Exist, 5000)
            ' With no rules unit list, unit names come from InfoFile's [Unit] section, with its
            ' header line removed.
            Type_ = Replace(GetIniAllValue(InfoFile, "Unit"), "[Unit]" & vbCrLf, "")
            UnitName.Items.AddRange(Split(Type_, vbCrLf))
        Else
            UnitName.Items.AddRange(RulesFileUnit)
        End If

    End Sub

    Private Sub FindBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBox.Click
        FindBox.Text = ""
    End Sub

    Private Sub TaskForcesListBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForcesListBox.GotFocus
        On Error Resume Next
        TableName.Text = Mid(TaskForcesListBox.Text, 1, 10)
    End Sub

    Private Sub TaskForcesListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForcesListBox.SelectedIndexChanged
        Dim Index As Short, Value As String

        ' This runs before TableName changes, so it saves the table being left, not the one just
        ' selected.
        If AutoSave.Checked = True Then Save_Click(sender, e)

        ' Items read "ID | Name", so the text before " | " is taken as the table ID.
        TableName.Text = Split(TaskForcesListBox.Text, " | ")(0)
        Name1.Text = GetIni(TaskForces, TableName.Text, "Name")
        UnitListBox.Items.Clear()
        ' Only keys 0 to 20 are read, and missing keys leave no gap in the list.
        For Index = 0 To 20
            Value = GetIni(TaskForces, TableName.Text, CStr(Index))
            ' A stored value "3,E1" is looked up by its second field "E1" and shown as "3,E1 "
            ' followed by that unit's name from Unit_.
            If Value <> "" Then UnitListBox.Items.Add(Value & " " & GetIni(Unit_, "Unit", Split(Value, ",")(1)))
        Next Index
        Group.Text = GetIni(TaskForces, TableName.Text, "Group")
    End Sub

    Private Sub UnitListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitListBox.SelectedIndexChanged
        On Error Resume Next
        ' For the item "3,E1 Rifleman", UnitName gets "E1 Rifleman" and UnitNumber gets "3".
        UnitName.Text = Split(UnitListBox.Text, ",")(1)
        UnitNumber.Text = Split(UnitListBox.Text, ",")(0)

        If UnitListBox.SelectedIndex >= 0 Then
            ChangeUnit.Enabled = True
            DelUnit.Enabled = True
        Else
            ChangeUnit.Enabled = False
            DelUnit.Enabled = False
        End If
    End Sub

    Public Sub StartFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFind.Click
        Find(TaskForcesListBox, FindBox)
    End Sub

    Private Sub AddTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTable.Click

        ' New table IDs must end in "-G".
        If Strings.Right(TableName.Text, 2) <> "-G" Then
            Infoerr(My.Resources.Info_Add_Table_Error_Format, 5000)
            Exit Sub
        End If

        If Repeat(TableName.Text) Then
            Infoerr(My.Resources.Info_Add_Table_Error_Repeat, 5000)
            ' A width of 151 marks this placeholder text, so TableName_Click knows to clear it.
            TableName.Width = 151
            TableName.Text = "单击此处以便输入新名称"
            Exit Sub
        End If

        With TaskForcesListBox.Items
            .Add(TableName.Text & " | ")
        End With

        ' The ID goes on its own line and gets an empty section, so later GetSection calls and
        ' Save_Click can find it.
        TaskForcesList &= TableName.Text & vbCrLf
        TaskForces &= "[" & TableName.Text & "]" & vbCrLf & vbCrLf

        Info(My.Resources.Info_Add_Table_Successful, 5000)
        TableName.Text = Split(TaskForcesListBox.Text, " | ")(0)
    End Sub
    
    Private Sub Typec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Typec.SelectedIndexChanged
        TypecToolTip.SetToolTip(Typec, Typec.Text)
        ' The "U" entry is the fallback shown for unknown groups, so picking it leaves Group
        ' unchanged.
        If Typec.Text = GetIni(InfoFile, "TaskForcesS", "U") Then Exit Sub
        ' The first word of the type becomes the group. Assigning only when the value differs
        ' keeps Group_TextChanged from setting Typec again in a loop.
        If Group.Text <> Split(Typec.Text, " ")(0) Then Group.Text = Split(Typec.Text, " ")(0)
    End Sub

    Private Sub Group_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Group.TextChanged
        Dim GroupType As String
        GroupType = GetIni(InfoFile, "TaskForcesS", Group.Text)
        ' A group with no entry in TaskForcesS shows the "U" fallback type.
        If GroupType = "" Then
            Typec.Text = GetIni(InfoFile, "TaskForcesS", "U")
            Exit Sub
        End If
        If Typec.Text <> GroupType Then Typec.Text = GroupType
    End Sub

    Private Sub AddUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddUnit.Click
        ' Entries use the form "number,unit". Save_Click later keeps only the text before the
        ' first space.
        UnitListBox.Items.Add(UnitNumber.Text & "," & UnitName.Text)
    End Sub

    Private Sub ChangeUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeUnit.Click
        On Error Resume Next
        UnitListBox.Items(UnitListBox.SelectedIndex) = UnitNumber.Text & "," & UnitName.Text
    End Sub

    Private Sub DelUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelUnit.Click
        On Error Resume Next
        UnitListBox.Items.RemoveAt(UnitListBox.SelectedIndex)
    End Sub

    Private Sub DeleteTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTable.Click
        If TaskForcesListBox.SelectedIndex < 0 Then Exit Sub
        ' Each ID in TaskForcesList is preceded by a line break, so removing the line break and
        ' the ID drops that line.
        TaskForcesList = Replace(TaskForcesList, vbCrLf & Split(TaskForcesListBox.Text, " | ")(0), "")
        TaskForces = DeleteIniApp(TaskForces, Split(TaskForcesListBox.Text, " | ")(0))

        TaskForcesListBox.Items.RemoveAt(TaskForcesListBox.SelectedIndex)
    End Sub

    Private Sub TableName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.Click
        ' The box is only cleared while it shows the placeholder that AddTable_Click sets.
        If TableName.Width = 151 Then
            TableName.Width = 69
            TableName.Text = Nothing
        End If
    End Sub

    Private Sub TableName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.LostFocus
        ' IDs are normalised to upper case with all spaces removed.
        TableName.Text = UCase(TableName.Text.Replace(" ", ""))
    End Sub

    Private Sub TableName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.TextChanged
        ' Without an ID, adding, deleting and saving are disabled.
        If TableName.Text = "" Then
            AddTable.Enabled = False
            DeleteTable.Enabled = False
            Save.Enabled = False
        Else
            AddTable.Enabled = True
            DeleteTable.Enabled = True
            Save.Enabled = True
        End If
    End Sub

    Private Sub Name1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Name1.LostFocus
        On Error Resume Next
        ' Only the list text changes here; the Name key is written by Save_Click.
        TaskForcesListBox.Items(TaskForcesListBox.SelectedIndex) = Split(TaskForcesListBox.Items(TaskForcesListBox.SelectedIndex), " | ")(0) & " | " & Name1.Text
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        '下面是处理TaskForces表
        On Error GoTo L0
        If TableName.Text = "" Then Exit Sub
        Dim k As Short, NewSection As String, LastSection As String
        
        ' The old section is taken trimmed, so it matches the rebuilt text, which has no trailing
        ' line break after Group.
        LastSection = GetSection(TaskForces, TableName.Text, True).Trim

        NewSection = "[" & TableName.Text & "]" & vbCrLf
        NewSection &= "Name=" & Name1.Text & vbCrLf

        For k = 0 To UnitListBox.Items.Count - 1
            ' The item "3,E1 Rifleman" at position 0 is written as "0=3,E1", so entries are
            ' renumbered from 0 in list order.
            NewSection &= k.ToString & "=" & Split(UnitListBox.Items(k), " ")(0) & vbCrLf
        Next k
        NewSection &= "Group=" & Group.Text
        ' The old section text is replaced as plain text, and an unchanged section is left alone.
        If LastSection <> NewSection Then TaskForces = Replace(TaskForces, LastSection, NewSection)
L0:
    End Sub

End Class
