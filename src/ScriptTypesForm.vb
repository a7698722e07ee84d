''' <summary>
''' Edits script-type tables held in the shared strings ScriptTypes and ScriptTypesList.
''' ScriptTypesListBox picks a table, ScriptBox shows its action lines, and CommandA and CommandB
''' compose a line as "X,Y". Load fills CommandA from the ScriptTypesCommandS section of InfoFile
''' and fills the table list from ScriptTypesList. Selecting a table reloads Name1 and ScriptBox,
''' and selecting a line fills CommandA, which rebuilds CommandB. Edits stay in the boxes until
''' Save_Click rewrites the table's section in ScriptTypes, on the Save button or, with AutoSave
''' checked, before another table loads and on closing.
''' </summary>
Public Class ScriptTypesForm

    ''' <summary>
    ''' Reuses the table-change handler so an AutoSave save happens on close; that handler also
    ''' reloads the same table afterwards.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ScriptTypesListBox_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ScriptTypesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting both limits to the designed size fixes the window size.
        MinimumSize = Size
        MaximumSize = Size

        Me.List.Text = My.Resources.Resources.Form_ScriptTypes_ListLabel
        DeleteTable.Text = My.Resources.Resources.Form_DeleteButton
        AddTable.Text = My.Resources.Resources.Form_AddButton
        Label5.Text = My.Resources.Resources.Form_NoteLabel
        Label1.Text = My.Resources.Resources.Form_TableLabel
        FScriptTypesList.Text = My.Resources.Resources.Form_ScriptTypes_ScriptTypeListLabel
        Label6.Text = My.Resources.Resources.Form_ScriptTypes_LineNumberLabel
        Label4.Text = My.Resources.Resources.Form_ScriptTypes_NumberLabel
        DelUnit.Text = My.Resources.Resources.Form_DeleteButton
        ChangeUnit.Text = My.Resources.Resources.Form_ChangeButton
        AddUnit.Text = My.Resources.Resources.Form_AddButton
        Label3.Text = My.Resources.Resources.Form_ScriptTypes_CommandYLabel
        Label2.Text = My.Resources.Resources.Form_ScriptTypes_CommandXLabel
        FindBox.Text = My.Resources.Resources.Form_FindBoxLabel
        AutoSave.Text = My.Resources.Resources.Form_AutoSaveLabel
        Save.Text = My.Resources.Resources.Form_SaveButton

        Dim Contents As String
        Dim Content() As String
        Dim MyArr() As String
        Dim q As Long
        ' The loop starts at 1, so the first line of the returned text is skipped, and each later
        ' line contributes only its text before the first comma; an empty item is appended last.
        Contents = GetIniAllValue(InfoFile, "ScriptTypesCommandS")
        Content = Split(Contents, vbNewLine)
        CommandA.Items.Clear()

        For q = 1 To UBound(Content)
            MyArr = Split(Content(q), ",")
            CommandA.Items.Add(MyArr(0))
        Next
        CommandA.Items.Add("")

        Dim Type() As String
        ' Index 0 is skipped here too, and blank entries are dropped; each item reads "ID | Name",
        ' with the name from the table's Name key.
        Type = Split(ScriptTypesList, vbNewLine)
        For q = 1 To UBound(Type)
            If Type(q) <> "" Then
                ScriptTypesListBox.Items.Add(Type(q) & " | " & GetIni(ScriptTypes, Type(q), "Name"))
            End If
        Next

    End Sub
    ''' <summary>
    ''' Inserts the selected text one place above, then removes the original, which the insert
    ''' pushed down one. With index 3 selected, the text goes in at 2, the old copy now at 4 is
    ''' removed, and 2 is selected; at index 0 it is inserted at 0 and removed from 1, leaving the
    ''' order unchanged.
    ''' </summary>
    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click

        On Error Resume Next
        With ScriptBox
            Dim i As Short
            Dim pos As Short
            pos = .SelectedIndex
            i = pos

            If pos < 0 Then Exit Sub


            If i = 0 Then
                pos = 0
            Else
                pos = pos - 1
            End If

            ScriptBox.Items.Insert(pos, ScriptBox.Text)

            ScriptBox.Items.RemoveAt(i + 1)

            .SetSelected(pos, True)
        End With

    End Sub
    ''' <summary>
    ''' The copy goes in two places lower, and the original keeps its index because the insert comes
    ''' after it. With index 3 of six lines, the copy goes in at 5, index 3 is removed so the copy
    ''' sits at 4, and 4 is selected; on the last line the order is unchanged.
    ''' </summary>
    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click

        On Error Resume Next
        With ScriptBox
            Dim i As Short
            Dim pos As Short

            pos = .SelectedIndex
            i = pos

            If pos < 0 Then Exit Sub

            If i = .Items.Count - 1 Then
                pos = i
            Else
                pos = pos + 1
            End If

            ScriptBox.Items.Insert(pos + 1, ScriptBox.Text)

            ScriptBox.Items.RemoveAt(i)

            .SetSelected(pos, True)
        End With

    End Sub

    Private Sub ScriptTypesListBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ScriptTypesListBox.GotFocus

        ' Errors are ignored here, and SelectedIndexChanged sets TableName again from the text
        ' before " | ".
        On Error Resume Next
        TableName.Text = ScriptTypesListBox.Text.Substring(0, 10)


    End Sub
    Private Sub ScriptTypesListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ScriptTypesListBox.SelectedIndexChanged
        ' The save runs before TableName and ScriptBox change, so it writes the table that was on
        ' screen.
        If AutoSave.Checked = True Then
            Save_Click(sender, e)
        End If

        On Error Resume Next
        ' List items read "ID | Name", and the text before " | " is taken as the ID, so an ID of
        ' fewer than 10 characters is read whole.
        TableName.Text = Split(ScriptTypesListBox.Text, " | ")(0)

        Name1.Text = GetIni(ScriptTypes, TableName.Text, "Name")
        ScriptBox.Items.Clear()

        Dim i As Short
        ' Keys 0 up to the section's line count are read and empty ones are skipped, so the next
        ' save renumbers the actions from 0 with no gaps.
        For i = 0 To UBound(Split(GetSection(ScriptTypes, TableName.Text), vbNewLine))
            If GetIni(ScriptTypes, TableName.Text, CStr(i)) <> "" Then
                ScriptBox.Items.Add(GetIni(ScriptTypes, TableName.Text, CStr(i)))
            End If
        Next

    End Sub

    Private Sub ScriptBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ScriptBox.SelectedIndexChanged

        On Error Resume Next
        Dim CommandA_Text As String
        ' The line's first field is looked up in ScriptTypesCommandS and the first field of that
        ' entry is shown; with no match, the raw field is shown.
        CommandA_Text = Split(GetIni(InfoFile, "ScriptTypesCommandS", Split(Me.ScriptBox.Text, ",")(0)), ",")(0)
        If CommandA_Text <> "" Then
            CommandA.Text = CommandA_Text
        Else
            CommandA.Text = Split(ScriptBox.Text, ",")(0)
        End If

        ' Action is the zero-based index Save_Click uses as the line's key; Line is the one-based
        ' position.
        Action.Text = ScriptBox.SelectedIndex
        Line.Text = ScriptBox.SelectedIndex + 1

        If ScriptBox.SelectedIndex = -1 Then
            ChangeUnit.Enabled = False
            DelUnit.Enabled = False
        End If
        If ScriptBox.SelectedIndex >= 0 Then
            ChangeUnit.Enabled = True
            DelUnit.Enabled = True
        End If

        ' With one line at index 0 both checks apply, and the second leaves cmdUp enabled and
        ' cmdDown disabled; an empty list with no selection ends the same way.
        cmdUp.Enabled = True
        cmdDown.Enabled = True
        If ScriptBox.SelectedIndex = 0 Then
            cmdUp.Enabled = False
            cmdDown.Enabled = True
        End If
        If ScriptBox.SelectedIndex = ScriptBox.Items.Count - 1 Then
            cmdDown.Enabled = False
            cmdUp.Enabled = True
        End If

        CommandA_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The command's definition is read as comma-separated fields: field 1 picks the case, field 2
    ''' names a section or a fixed value, and field 3 is the label text. An error, such as a
    ''' definition with too few fields, jumps to ON_BAD and skips the tooltip.
    ''' </summary>
    Private Sub CommandA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CommandA.SelectedIndexChanged

        On Error GoTo ON_BAD

        ' Only the text before the first space is the key, so "Cmd description" is looked up as
        ' "Cmd".
        Dim CommandA_Text As String = Split(CommandA.Text, " ")(0)
        Dim CommandA_Command As String
        CommandA_Command = GetIni(InfoFile, "ScriptTypesCommandS", CommandA_Text)

        CommandB.Items.Clear()

        CommandB.Enabled = True
        Label3.Enabled = True
        Me.Label3.Text = My.Resources.Resources.Form_ScriptTypes_CommandYLabel

        Select Case Split(CommandA_Command, ",")(1)    'B命令显示按钮列表

            ' Lists each line after the first of the section named by field 2, then shows that
            ' section's value for the line's second field, or the raw field when no value is
            ' found.
            Case "下拉菜单"

                Label3.Text = Split(CommandA_Command, ",")(3)

                Dim Contents As String, Content() As String
                Contents = GetIniAllValue(InfoFile, Split(CommandA_Command, ",")(2))
                Content = Split(Contents, vbNewLine)

                For i As Short = 1 To UBound(Content)
                    CommandB.Items.Add(Content(i))
                Next

                Dim Temp As String = GetIni(InfoFile, Split(CommandA_Command, ",")(2), Split(Me.ScriptBox.Text, ",")(1))
                If Temp <> "" Then
                    CommandB.Text = Temp
                Else
                    CommandB.Text = Split(Me.ScriptBox.Text, ",")(1)
                End If

            ' CommandB stays free text, prefilled with the line's second field.
            Case "数字"

                Label3.Text = Split(CommandA_Command, ",")(3)
                CommandB.Text = Split(Me.ScriptBox.Text, ",")(1)

            ' The value is fixed to field 2, and CommandB and its label are disabled.
            Case "默认"

                CommandB.Text = Split(CommandA_Command, ",")(2)

                CommandB.Enabled = False
                Label3.Enabled = False

            ' Selects the first building type whose text before a space equals the line's second
            ' field, e.g. "Cmd,ABC" picks "ABC description".
            Case "特定1"

                CommandB.Items.AddRange(RulesFileBuildingTypes)
                CommandB.Text = Split(Me.ScriptBox.Text, ",")(1)

                Dim i As Short
                For i = 0 To CommandB.Items.Count - 1
                    Dim Temp As String = Split(CommandB.Items(i), " ")(0)
                    If Split(Me.ScriptBox.Text, ",")(1) = Temp Then
                        CommandB.Text = CommandB.Items(i)
                        Exit For
                    End If
                Next
        End Select

        ScriptToolTip.SetToolTip(CommandA, CommandA.Text)

ON_BAD:

    End Sub

    Private Sub CommandB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CommandB.SelectedIndexChanged

        ScriptToolTip.SetToolTip(CommandB, CommandB.Text)

    End Sub

    Private Sub AddUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddUnit.Click
        ' Keeps only the text before the first space in each box, so "Cmd desc" and "5 extra" give
        ' "Cmd,5".
        ScriptBox.Items.Add(Split(CommandA.Text, " ")(0) & "," & Split(CommandB.Text, " ")(0))
    End Sub

    Private Sub ChangeUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeUnit.Click
        If ScriptBox.SelectedIndex >= 0 Then
            ' Replaces the selected line in place, in the same "X,Y" form.
            ScriptBox.Items.Item(ScriptBox.SelectedIndex) = Split(CommandA.Text, " ")(0) & "," & Split(CommandB.Text, " ")(0)
        End If
    End Sub

    Private Sub DelUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelUnit.Click
        ' ScriptBox_SelectedIndexChanged disables this button when no line is selected.
        ScriptBox.Items.RemoveAt(ScriptBox.SelectedIndex)
    End Sub

    Private Sub AddTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTable.Click

        ' A new ID must end in "-G", and shorter IDs are refused before Substring runs.
        If TableName.Text.Length < 2 OrElse TableName.Text.Substring(TableName.Text.Length - 2, 2) <> "-G" Then
            Infoerr(My.Resources.Resources.Info_Add_Table_Error_Format, 5000)
            Exit Sub
        End If
        ' On a repeat, the width of 151 marks the prompt text, which TableName_Click clears.
        If Repeat(TableName.Text) = True Then
            Infoerr(My.Resources.Resources.Info_Add_Table_Error_Repeat, 5000)
            TableName.Width = 151
            TableName.Text = "单击此处以便输入新名称"

            Exit Sub
        End If

        ' The table is added to both strings as an empty section with no Name key, and TableName
        ' is then reset from the current list selection.
        ScriptTypesListBox.Items.Add(TableName.Text & " | ")
        ScriptTypesList = ScriptTypesList & TableName.Text & vbNewLine
        ScriptTypes = ScriptTypes & "[" & TableName.Text & "]" & vbNewLine & vbNewLine
        Info(My.Resources.Resources.Info_Add_Table_Successful, 5000)
        TableName.Text = Split(ScriptTypesListBox.Text, " | ")(0)

    End Sub

    Private Sub DeleteTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTable.Click
        If ScriptTypesListBox.SelectedIndex < 0 Then Exit Sub
        ' Removes the ID with its preceding line break, matching the one-ID-per-line layout that
        ' Load splits.
        ScriptTypesList = Replace(ScriptTypesList, (vbNewLine & Split(ScriptTypesListBox.Text, " | ")(0)), "")
        ScriptTypes = DeleteIniApp(ScriptTypes, Split(Me.ScriptTypesListBox.Text, " | ")(0))
        ScriptTypesListBox.Items.RemoveAt(ScriptTypesListBox.SelectedIndex)
    End Sub

    Private Sub FindBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBox.Click
        ' Clears the label text Load put in the box.
        FindBox.Text = ""
    End Sub

    Public Sub StartFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFind.Click
        Find(ScriptTypesListBox, FindBox)
    End Sub

    Private Sub TableName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableName.Click
        ' A width of 151 marks the prompt left by AddTable_Click; this restores the width and
        ' empties the box.
        If TableName.Width = 151 Then

            TableName.Width = 69
            TableName.Text = Nothing
        End If
    End Sub

    Private Sub TableName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TableName.LostFocus

        ' Strips spaces and upper-cases, so "ab c-g" becomes "ABC-G" and passes the "-G" test.
        TableName.Text = UCase(TableName.Text.Replace(" ", ""))
    End Sub

    Private Sub TableName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TableName.TextChanged
        ' An empty ID disables add, delete and save; Save_Click also returns early on it.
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

    Private Sub Name1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Name1.LostFocus

        ' With no table selected, the error is ignored and nothing changes; the name reaches
        ' ScriptTypes only through Save_Click.
        On Error Resume Next

        ' Keeps the ID before " | " and replaces only the name part of the list text.
        ScriptTypesListBox.Items.Item(ScriptTypesListBox.SelectedIndex) = Split(ScriptTypesListBox.Items.Item(ScriptTypesListBox.SelectedIndex), " | ")(0) & " | " & Name1.Text


    End Sub

    ''' <summary>
    ''' Builds "[ID]", "Name=..." and one "index=line" per item, numbered from 0; lines "A,1" and
    ''' "B,2" under name N give "0=A,1" and "1=B,2". Errors jump to BAD_998 with ScriptTypes
    ''' untouched.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click

        On Error GoTo BAD_998
        If TableName.Text = "" Then
            Exit Sub
        End If

        Dim k1 As Short
        Dim Actions As String = "", NewSection As String = ""
        Dim old As String
        old = GetSection(ScriptTypes, TableName.Text, True)
        old = old.Trim()

        For k1 = 0 To ScriptBox.Items.Count - 1
            Actions = Actions & k1.ToString & "=" & ScriptBox.Items.Item(k1) & vbNewLine
        Next k1
        NewSection = "[" & TableName.Text & "]" & vbNewLine & "Name=" & Name1.Text & vbNewLine & Actions

        ' Replace swaps the trimmed old section text for the new one; if that text isn't found,
        ' ScriptTypes stays as it was.
        If old <> NewSection Then
            ScriptTypes = Replace(ScriptTypes, old, NewSection)
        End If

BAD_998:
    End Sub
End Class
