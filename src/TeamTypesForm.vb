''' <summary>
''' Edits team type entries held as INI text in the shared TeamTypes string, with their IDs listed
''' one per line in TeamTypesList. The list box shows each ID with its Name. Selecting one loads its
''' keys into the TeamTypesSet rows. Selecting a row fills the editor boxes and offers choices based
''' on the row's value type. Edited values go back into the rows, and Save_Click rebuilds the
''' section from those rows and splices it into TeamTypes. With AutoSave checked, switching tables
''' or closing the form saves the table that was shown before.
''' </summary>
Public Class TeamTypesForm
    Private Sub TeamTypesForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs the selection handler so that AutoSave can store the table still shown before the
        ' form closes.
        Call TeamTypesListBox_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub TeamTypesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MinimumSize = Size
        MaximumSize = Size
        DeleteTable.Text = My.Resources.Form_DeleteButton
        AddTable.Text = My.Resources.Form_AddButton
        FindBox.Text = My.Resources.Form_FindBoxLabel

        ColumnHeader1.Text = My.Resources.Form_TeamTypes_ItemLabel
        ColumnHeader2.Text = My.Resources.Form_TeamTypes_ValueLabel
        ColumnHeader3.Text = My.Resources.Form_TeamTypes_NoteLabel
        ColumnHeader4.Text = My.Resources.Form_TeamTypes_ValueTypeLabel
        Label1.Text = My.Resources.Form_TeamTypes_ValueLabel
        Label2.Text = My.Resources.Form_TeamTypes_ItemLabel
        Label3.Text = My.Resources.Form_TeamTypes_NoteLabel
        Label4.Text = My.Resources.Form_TeamTypes_ValueTypeLabel

        AutoSave.Text = My.Resources.Form_AutoSaveLabel
        Save.Text = My.Resources.Form_SaveButton
        List.Text = My.Resources.Form_TeamTypes_ListLabel

        Dim TempList() As String = Split(TeamTypesList, vbCrLf)
        Dim num As Long
        ' Starting at index 1 skips the text before the first line break. AddTable_Click appends
        ' "ID" plus a line break, and DeleteTable_Click removes a line break plus "ID", so each ID
        ' follows a break.
        For num = 1 To UBound(TempList)
            If TempList(num) <> "" Then TeamTypesListBox.Items.Add(TempList(num) & " | " & GetIni(TeamTypes, TempList(num), "Name"))
        Next
        ' Without Yuri, the row at index 2 is dropped before the notes are filled. Later loops
        ' then see one row fewer.
        If Yuri = False Then TeamTypesSet.Items.RemoveAt(2)

        Dim Num1 As Short
        For Num1 = 0 To TeamTypesSet.Items.Count - 1
            ' Each row's note is read from the TeamTypesNote section of InfoFile, keyed by the
            ' row's item name.
            TeamTypesSet.Items(Num1).SubItems.Item(2).Text = GetIni(InfoFile, "TeamTypesNote", TeamTypesSet.Items(Num1).SubItems.Item(0).Text)
        Next
    End Sub

    Private Sub TeamTypesListBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypesListBox.GotFocus
        On Error Resume Next
        ' If the text has fewer than 10 characters, Substring raises an error. On Error Resume
        ' Next then leaves TableName unchanged.
        TableName.Text = TeamTypesListBox.Text.Substring(0, 10)
    End Sub

    Private Sub TeamTypesListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TeamTypesListBox.SelectedIndexChanged
        On Error Resume Next
        ' Saving runs before TableName is reassigned, so it writes the values of the previously
        ' shown table, not the newly selected one.
        If AutoSave.Checked Then Save_Click(sender, e)
        Dim Num1 As Short
        ' The text before " | " is taken as the section name, so an ID shorter than TableName's
        ' MaxLength of 10 is read whole.
        Dim TempStr As String = Split(TeamTypesListBox.Text, " | ")(0)
        TableName.Text = TempStr
        For Num1 = 0 To TeamTypesSet.Items.Count - 1
            ' Each row's key is looked up in the selected section. Missing keys come back as
            ' whatever GetIni returns for them.
            TeamTypesSet.Items(Num1).SubItems.Item(1).Text = GetIni(TeamTypes, TempStr, TeamTypesSet.Items(Num1).Text)
        Next
    End Sub

    Private Sub FindBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindBox.Click
        FindBox.Text = ""
    End Sub

    Public Sub StartFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartFind.Click
        Call Find(TeamTypesListBox, FindBox)
    End Sub

    Private Sub AddTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTable.Click
        ' IDs must end in "-G". For example, "ABC-G" passes, while "ABC" and "G" fail here.
        If TableName.Text.Length < 2 OrElse TableName.Text.Substring(TableName.Text.Length - 2, 2) <> "-G" Then
            Infoerr(My.Resources.Info_Add_Table_Error_Format, 5000)
        ElseIf Repeat(TableName.Text) Then
            Infoerr(My.Resources.Info_Add_Table_Error_Repeat, 5000)
            ' Width 151 marks the placeholder state. TableName_Click checks for it, then shrinks
            ' the box and clears the text.
            TableName.Width = 151
            TableName.Text = "单击此处以便输入新名称"
        Else
            TeamTypesListBox.Items.Add(TableName.Text & " | ")
            TeamTypesList = TeamTypesList & TableName.Text & vbCrLf
            TeamTypes = TeamTypes & vbCrLf & "[" & TableName.Text & "]" & vbCrLf
            Info(My.Resources.Info_Add_Table_Successful, 5000)
            ' Items.Add does not change the selection, so TableName goes back to the ID that is
            ' still selected.
            TableName.Text = Split(TeamTypesListBox.Text, " | ")(0)
        End If
    End Sub

    Private Sub TableName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.Click
        If TableName.Width = 151 Then
            TableName.Width = 69
            TableName.Text = Nothing
        End If
    End Sub

    Private Sub DeleteTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTable.Click
        If TeamTypesListBox.SelectedIndex < 0 Then Exit Sub
        ' The ID is removed from the list text together with the line break before it, matching
        ' how AddTable_Click stored it.
        TeamTypesList = Replace(TeamTypesList, vbCrLf & Split(TeamTypesListBox.Text, " | ")(0), "")
        TeamTypes = DeleteIniApp(TeamTypes, Split(TeamTypesListBox.Text, " | ")(0))
        TeamTypesListBox.Items.RemoveAt(TeamTypesListBox.SelectedIndex)
    End Sub

    Private Sub TableName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.LostFocus
        ' "abc -g" becomes "ABC-G" before AddTable_Click checks the suffix.
        TableName.Text = UCase(TableName.Text.Replace(" ", ""))
    End Sub

    Private Sub TableName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.TextChanged
        ' An empty name disables Add, Delete and Save together, so none of them acts on a blank
        ' section name.
        If TableName.Text = "" Then
            AddTable.Enabled = False
            DeleteTable.Enabled = False
            Save.Enabled = False
        Else
            AddTable.Enabled = True
            Save.Enabled = True
            DeleteTable.Enabled = True
        End If
    End Sub

    Private Sub TeamTypesSet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamTypesSet.SelectedIndexChanged
        If TeamTypesSet.SelectedItems.Count > 0 Then
            Item.Text = TeamTypesSet.Items(TeamTypesSet.SelectedIndices(0)).SubItems(0).Text
            Value.Items.Clear()
            Value.Text = Nothing

            Dim ValueType As String = TeamTypesSet.Items(TeamTypesSet.SelectedIndices(0)).SubItems(3).Text
            ' The value type in column 3 picks the choices. Boolean gets yes and no, TaskForce and
            ' Script list "ID | Name" entries, and other types get free text only.
            If ValueType = "Boolean" Then
                Value.Items.Add("yes")
                Value.Items.Add("no")
            ElseIf ValueType = "TaskForce" Then
                Dim TempList() As String = Split(TaskForcesList, vbCrLf)
                Dim num As Integer
                For num = 1 To UBound(TempList)
                    Value.Items.Add(TempList(num) & " | " & GetIni(TaskForces, TempList(num), "Name"))
                Next
            ElseIf ValueType = "Script" Then
                Dim TempList() As String = Split(ScriptTypesList, vbCrLf)
                Dim num As Integer
                For num = 1 To UBound(TempList)
                    Value.Items.Add(TempList(num) & " | " & GetIni(ScriptTypes, TempList(num), "Name"))
                Next
            End If

            With TeamTypesSet.Items(TeamTypesSet.SelectedIndices(0))
                Value.Text = .SubItems(1).Text
                ' Notes store line breaks as the literal "\n", which is expanded here for display.
                Note.Text = Replace(.SubItems(2).Text, "\n", vbNewLine)
                Type.Text = .SubItems(3).Text
            End With
        End If
    End Sub

    Private Sub Value_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Value.LostFocus
        If TeamTypesSet.SelectedItems.Count > 0 Then
            ' Only the part before " | " is kept, so picking "ABC-G | Name" stores "ABC-G".
            TeamTypesSet.SelectedItems.Item(0).SubItems.Item(1).Text = Split(Value.Text, " | ")(0)
        End If
    End Sub

    Private Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save.Click
        On Error GoTo L0
        Dim Num1 As Short
        Dim SectionParameter As String = "[" & TableName.Text & "]" & vbCrLf
        For Num1 = 0 To TeamTypesSet.Items.Count - 1
            SectionParameter = SectionParameter & TeamTypesSet.Items(Num1).Text & "=" & TeamTypesSet.Items(Num1).SubItems(1).Text & vbCrLf
        Next
        ' The trimmed old section text is swapped for "[ID]" followed by one "Key=Value" line per
        ' row, including empty values. Any error jumps to L0 and leaves TeamTypes unchanged.
        TeamTypes = Replace(TeamTypes, GetSection(TeamTypes, TableName.Text, False).Trim, SectionParameter.Trim & vbCrLf)
L0:
    End Sub

End Class
