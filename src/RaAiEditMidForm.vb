''' <summary>
''' The main MDI window that opens an AI ini file, splits it into shared variables, and hosts the
''' editor child forms that work on those variables. Open fills TaskForcesList, ScriptTypesList and
''' TeamTypesList first, then uses them to gather the matching section bodies; AITriggerTypes and
''' the Digest text come straight from their sections. An empty FileName means no document is
''' loaded, so the editor and check commands refuse to open. Saving goes through clsMultiThreading,
''' either on a new thread or inline when the form state is about to be replaced. Load reads the
''' information file, then CSF, then rules, clearing stored paths that no longer exist.
''' </summary>
Public Class RaAiEditMidForm
    '初始化函数，完成之后载入规则和*.csf文件（如果无法操作，删除设置）

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        ' Data holds the whole file text; result keeps the answer to the save prompt.
        Dim Data As String, result As MsgBoxResult
        ' The save prompt appears only when a document is already loaded.
        If FileName <> "" Then
            ' No falls through and opens a new file without saving.
            result = MsgBox(My.Resources.Prompt_Sure_to_save, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
            If result = MsgBoxResult.Yes Then
                ' Saved on this thread, so the file is written before the next one replaces
                ' FileName and the sections.
                Dim Saver As New clsMultiThreading
                Saver.SaveFile()
            End If
            ' Cancel returns before the dialog opens, so the loaded document and FileName are
            ' untouched.
            If result = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Dim AiFileDg As New OpenFileDialog
        AiFileDg.InitialDirectory = My.Computer.FileSystem.CurrentDirectory
        AiFileDg.Filter = My.Resources.OpenDialog_AI_Filter
        If AiFileDg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The file is decoded as the single-byte Windows-1252 code page, so each byte becomes
            ' one character instead of being read with the default UTF-8 decoding.
            Data = My.Computer.FileSystem.ReadAllText(AiFileDg.FileName, System.Text.Encoding.GetEncoding("Windows-1252"))
            ' Line endings are normalised in two steps: CRLF is collapsed to LF, then every LF is
            ' expanded to CRLF. For example, "a\r\nb\nc" becomes "a\nb\nc" and then "a\r\nb\r\nc",
            ' with no stray "\r\r\n". A lone CR is left as it is.
            Data = Replace(Data, vbCrLf, vbLf)
            Data = Replace(Data, vbLf, vbCrLf)
            ' FileName is set before parsing, so the loading message and any later save refer to
            ' the new path.
            FileName = AiFileDg.FileName
            Info(My.Resources.Info_Loading_File + FileName, 5000)
            ' The three lists must be read before the GetPart calls below, because each GetPart
            ' call takes its list as input. A vbCrLf is appended to each list first.
            TaskForcesList = GetIniAllValue(Data, "TaskForces") & vbCrLf
            ScriptTypesList = GetIniAllValue(Data, "ScriptTypes") & vbCrLf
            TeamTypesList = GetIniAllValue(Data, "TeamTypes") & vbCrLf
            ' AITriggerTypes is taken as one whole section and is not split by a list like the
            ' three kinds below.
            AITriggerTypes = GetSection(Data, "AITriggerTypes", False)
            TaskForces = GetPart(Data, TaskForcesList)
            ScriptTypes = GetPart(Data, ScriptTypesList)
            TeamTypes = GetPart(Data, TeamTypesList)
            ' The Digest section is kept in Other.
            Other = GetSection(Data, "Digest", False)
            ' The save and close controls are enabled only once a file is loaded;
            ' CloseToolStripMenuItem_Click disables them again.
            SaveToolStripMenuItem.Enabled = True
            SaveAsToolStripMenuItem.Enabled = True
            CloseToolStripMenuItem.Enabled = True
            SaveToolStripButton.Enabled = True
            Info(My.Resources.Info_Having_Loaded_File + FileName, 5000)
            Me.Text = My.Resources.Form_Mid_Title + My.Application.Info.Version.ToString + " - " + FileName
            ' The Yuri flag depends on an exact, case-sensitive match of the bare file name.
            ' "C:\game\ai.ini" gives False, while "AI.ini" or "aimd.ini" gives True.
            If IO.Path.GetFileName(FileName) = "ai.ini" Then
                Yuri = False
                ' The backup goes under AutoBackPaths in nested year, month, day, hour, minute and
                ' second folders, with overwrite on. The numbers are not zero-padded, so minute 5
                ' gives a folder named "5".
                If Settings.Default.AutoBacks Then My.Computer.FileSystem.CopyFile(FileName, Settings.Default.AutoBackPaths + "\" + Date.Now.Year.ToString + "\" + Date.Now.Month.ToString + "\" + Date.Now.Day.ToString + "\" + Date.Now.Hour.ToString + "\" + Date.Now.Minute.ToString + "\" + Date.Now.Second.ToString + "\" + "AI.bak", True)
            Else
                Yuri = True
                ' This is the same backup layout, but the copy is named AIMD.bak.
                If Settings.Default.AutoBacks Then My.Computer.FileSystem.CopyFile(FileName, Settings.Default.AutoBackPaths + "\" + Date.Now.Year.ToString + "\" + Date.Now.Month.ToString + "\" + Date.Now.Day.ToString + "\" + Date.Now.Hour.ToString + "\" + Date.Now.Minute.ToString + "\" + Date.Now.Second.ToString + "\" + "AIMD.bak", True)
            End If
        Else
            ' If the dialog is cancelled, the previously loaded sections and FileName stay as they
            ' were.
            Info(My.Resources.Info_AI_File_Not_Exist, 5000)
        End If
    End Sub 'OpenToolStripMenuItem_Click

    ''' <summary>
    ''' FileName and the title are replaced before the save handler runs, so that handler starts its
    ''' save with the new path already in place. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim Savefiledg As New SaveFileDialog
        ' This dialog starts in My Documents, while the open dialogs start in the current
        ' directory.
        Savefiledg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Savefiledg.AddExtension = True
        Savefiledg.OverwritePrompt = True
        Savefiledg.Filter = My.Resources.SaveDialog_AI_Filter
        If Savefiledg.ShowDialog(Me) = DialogResult.OK Then
            FileName = Savefiledg.FileName
            Me.Text = My.Resources.Form_Mid_Title + My.Application.Info.Version.ToString + " - " + FileName
            ' The Save handler is reused, so Save As also saves on a background thread.
            SaveToolStripButton_Click(sender, e)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit raises FormClosing, so the save prompt in RaAiEditMid_FormClosing still
        ' runs and can cancel the exit.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The save runs on a new thread, so this handler returns at once. In contrast, the Yes answers
    ''' in Open, Close and FormClosing call SaveFile inline. Each save gets its own
    ''' clsMultiThreading instance.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        Dim Saver As New clsMultiThreading
        Dim thread As New System.Threading.Thread(AddressOf Saver.SaveFile)
        thread.Start()
    End Sub

    ''' <summary>
    ''' The guard on an empty FileName is shared by every editor command, because the editors work
    ''' on the shared section variables.
    ''' </summary>
    Public Sub EditTaskForces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTaskForces.Click, EditTaskForces2.Click
        If FileName = "" Then
            Infoerr(My.Resources.Info_AI_File_Not_Exist, 5000)
            Exit Sub
        End If
        ' MdiParent is set before Show, and Activate brings an already-open editor to the front.
        TaskForcesForm.MdiParent = Me
        TaskForcesForm.Show()
        TaskForcesForm.Activate()
    End Sub

    ''' <summary>
    ''' With nothing loaded, the window closes without any prompt.
    ''' </summary>
    Private Sub RaAiEditMid_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FileName = "" Then
            Exit Sub
        End If
        ' The error-check form is closed before the question is asked, so it is gone even if the
        ' user then cancels.
        CheckForErrorForm.Close()
        Select Case MsgBox(My.Resources.Prompt_Sure_to_save_Close, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                Dim Saver As New clsMultiThreading
                Saver.SaveFile()
                ' Yes saves inline, so the file is written before the form finishes closing.
                e.Cancel = False
            Case MsgBoxResult.Cancel
                e.Cancel = True
            Case MsgBoxResult.No
                e.Cancel = False
        End Select
    End Sub

    ''' <summary>
    ''' Menu and toolbar captions come from resources, so the interface follows the resource
    ''' language. Afterwards the stored CSF and rules paths are loaded, and any path that is missing
    ''' or empty is cleared and saved so the next start does not retry it.
    ''' </summary>
    Private Sub RaAiEditMid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.Icon_Ra2
        NotifyIcon.Icon = My.Resources.Icon_Ra2
        FileMenu.Text = My.Resources.Form_Mid_Menu_File
        OpenToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_Open
        CloseToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_Close
        RulesToolMenuItem.Text = My.Resources.Form_Mid_Menu_File_RulesFile
        CSFToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_CSFFile
        SaveToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_Save
        SaveAsToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_SaveAs
        ExitToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_File_Exit
        EditMenu.Text = My.Resources.Form_Mid_Menu_Edit
        EditTaskForces.Text = My.Resources.Form_Mid_Menu_Edit_TaskForces
        EditScriptTypes.Text = My.Resources.Form_Mid_Menu_Edit_ScriptTypes
        EditTeamTypes.Text = My.Resources.Form_Mid_Menu_Edit_TeamTypes
        EditAITriggerTypes.Text = My.Resources.Form_Mid_Menu_Edit_AITriggerTypes
        ToolMenu.Text = My.Resources.Form_Mid_Menu_Tool
        FindMenuItem.Text = My.Resources.Form_Mid_Menu_Tool_Find
        ToolCheckError.Text = My.Resources.Form_Mid_Menu_Tool_CheckError
        OptionToolStripMenuItem.Text = My.Resources.Form_Mid_Menu_Tool_Option
        OpenToolStripButton.Text = My.Resources.Form_Mid_Menu_File_Open
        SaveToolStripButton.Text = My.Resources.Form_Mid_Menu_File_Save
        EditTaskForces2.Text = My.Resources.Form_Mid_Menu_Edit_TaskForces
        EditScriptTypes2.Text = My.Resources.Form_Mid_Menu_Edit_ScriptTypes
        EditTeamTypes2.Text = My.Resources.Form_Mid_Menu_Edit_TeamTypes
        EditAITriggerTypes2.Text = My.Resources.Form_Mid_Menu_Edit_AITriggerTypes
        ' The information file is read first, because LoadRules takes names from it.
        If IO.File.Exists(My.Application.Info.DirectoryPath + "\" + My.Resources.Information_File_Name) Then InfoFile = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath + "\" + My.Resources.Information_File_Name)
        If (Settings.Default.CSFFilePth <> "") And (IO.File.Exists(Settings.Default.CSFFilePth)) Then
            ' CSF is loaded before rules, matching CSFToolStripMenuItem_Click, which reruns
            ' LoadRules after each new CSF.
            LoadCSF(Settings.Default.CSFFilePth)
        Else
            ' A stale CSF path is cleared and saved at once.
            Settings.Default.CSFFilePth = Nothing
            Settings.Default.Save()
        End If
        Dim LoadedRulesFile As String
        If (Settings.Default.RulesFilePth <> "") And (IO.File.Exists(Settings.Default.RulesFilePth)) Then
            ' This message stays longer (18000 ms) than the usual 5000 ms because loading rules
            ' takes time.
            Info(My.Resources.Info_Loading_File, 18000)
            LoadRules(Settings.Default.RulesFilePth)
            LoadedRulesFile = My.Resources.Info_Having_Loaded_Rules_File & Settings.Default.RulesFilePth
        Else
            Settings.Default.RulesFilePth = Nothing
            Settings.Default.Save()
            ' LoadedRulesFile collects the rules result so it can be shown together with the
            ' information-file status in one message.
            LoadedRulesFile = My.Resources.Info_Rules_File_Not_Exist
        End If
        ' The existence check is repeated here only to choose which status line to show.
        If Not IO.File.Exists(My.Application.Info.DirectoryPath + "\" + My.Resources.Information_File_Name) Then
            Info(LoadedRulesFile + vbCrLf + _
             My.Resources.Info_Information_File_Not_Exist + My.Application.Info.DirectoryPath + "\" + My.Resources.Information_File_Name, 5000)
        Else
            Info(LoadedRulesFile + vbCrLf + _
             My.Resources.Info_Having_Loaded_Information_File + My.Application.Info.DirectoryPath + "\" + My.Resources.Information_File_Name, 5000)

        End If
        ' The title carries no file name because no document is open at startup.
        Me.Text = My.Resources.Form_Mid_Title + My.Application.Info.Version.ToString
    End Sub

    Private Sub EditScriptTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditScriptTypes.Click, EditScriptTypes2.Click
        If FileName = "" Then
            Infoerr(My.Resources.Info_AI_File_Not_Exist, 5000)
            Exit Sub
        End If
        ScriptTypesForm.MdiParent = Me
        ScriptTypesForm.Show()
        ScriptTypesForm.Activate()
    End Sub

    Public Sub EditTeamTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTeamTypes.Click, EditTeamTypes2.Click
        If FileName = "" Then
            Infoerr(My.Resources.Info_AI_File_Not_Exist, 5000)
            Exit Sub
        End If
        TeamTypesForm.MdiParent = Me
        TeamTypesForm.Show()
        TeamTypesForm.Activate()
    End Sub

    Private Sub EditAITriggerTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAITriggerTypes.Click, EditAITriggerTypes2.Click
        If FileName = "" Then
            Infoerr(My.Resources.Info_AI_File_Not_Exist, 5000)
            Exit Sub
        End If
        AITriggerTypesForm.MdiParent = Me
        AITriggerTypesForm.Show()
        AITriggerTypesForm.Activate()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' No skips saving but still clears everything below; only Cancel keeps the document.
        Select Case MsgBox(My.Resources.Prompt_Sure_to_save, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                Dim Saver As New clsMultiThreading
                Saver.SaveFile()
            Case MsgBoxResult.Cancel
                Exit Sub
        End Select
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        CloseToolStripMenuItem.Enabled = False
        SaveToolStripButton.Enabled = False
        ' All shared document variables are reset, so the child editors and the debug views see no
        ' data.
        TaskForcesList = Nothing
        ScriptTypesList = Nothing
        TeamTypesList = Nothing
        AITriggerTypes = Nothing
        TaskForces = Nothing
        ScriptTypes = Nothing
        TeamTypes = Nothing
        Other = Nothing
        Me.Text = My.Resources.Form_Mid_Title + My.Application.Info.Version.ToString
        ' FileName is set to Nothing, which VB compares as equal to "", so every FileName = ""
        ' guard treats the document as closed.
        FileName = Nothing
    End Sub

    Private Sub OptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionToolStripMenuItem.Click
        ' Options can be opened without a loaded file, and the form is not made an MDI child.
        OptionForm.Show()
    End Sub

    Private Sub FindMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindMenuItem.Click
        ' Find has no FileName guard, unlike the editors.
        FindFrm.Show()
    End Sub

    Private Sub ToolCheckError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolCheckError.Click
        If FileName = "" Then
            Infoerr(My.Resources.Info_AI_File_Not_Exist, 5000)
            Exit Sub
        End If
        ' The error check runs as an MDI child, and RaAiEditMid_FormClosing closes it explicitly.
        CheckForErrorForm.MdiParent = Me
        CheckForErrorForm.Show()
    End Sub

    Private Sub RulesToolMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RulesToolMenuItem.Click
        Dim RulesFileDg As New OpenFileDialog
        RulesFileDg.InitialDirectory = My.Computer.FileSystem.CurrentDirectory
        RulesFileDg.Multiselect = False
        RulesFileDg.Filter = My.Resources.OpenDialog_Rules_Filter
        If RulesFileDg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The path is stored before LoadRules runs, and Save below persists it whether or not
            ' the dialog was confirmed.
            Settings.Default.RulesFilePth = RulesFileDg.FileName
            Info(My.Resources.Info_Loading_File, 5000)
            LoadRules(RulesFileDg.FileName)
        End If
        Settings.Default.Save()
    End Sub

    Private Sub CSFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSFToolStripMenuItem.Click
        Dim CSFFileDg As New OpenFileDialog
        CSFFileDg.InitialDirectory = My.Computer.FileSystem.CurrentDirectory
        CSFFileDg.Multiselect = False
        CSFFileDg.Filter = My.Resources.OpenDialog_CSF_Filter
        If CSFFileDg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Settings.Default.CSFFilePth = CSFFileDg.FileName
            LoadCSF(CSFFileDg.FileName)
            ' Rules are reloaded after a new CSF only when a rules path has already been set.
            If Settings.Default.RulesFilePth <> "" Then
                LoadRules(Settings.Default.RulesFilePth)
            End If
        End If
        Settings.Default.Save()
    End Sub

    Private Sub FileNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileNameToolStripMenuItem.Click
        ' Each debug item shows the Debug form and then writes one shared value into DebugText,
        ' replacing what was there.
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = FileName
    End Sub

    Private Sub 单位列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单位列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        ' Join puts one entry per line.
        My.Forms.Debug.DebugText.Text = Join(RulesFileUnit, vbCrLf)
    End Sub

    Private Sub 国家列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 国家列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = Join(RulesFileCountries, vbCrLf)
    End Sub

    Private Sub 建筑列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 建筑列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = Join(RulesFileBuildingTypes, vbCrLf)
    End Sub

    Private Sub 阵营列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 阵营列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = Join(RulesFileSides, vbCrLf)
    End Sub

    Private Sub CSFToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSFToolStripMenuItem1.Click
        My.Forms.Debug.Show()
        ' This shows the loaded CSF text exactly as it is held in the CSF variable.
        My.Forms.Debug.DebugText.Text = CSF
    End Sub

    Private Sub TaskForces列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForces列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        ' The List items show the raw key list, while the items without "List" show the section
        ' bodies that GetPart gathered from it.
        My.Forms.Debug.DebugText.Text = TaskForcesList
    End Sub

    Private Sub TaskForcesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForcesToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = TaskForces
    End Sub

    Private Sub ScriptTypes列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptTypes列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = ScriptTypesList
    End Sub

    Private Sub ScriptTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptTypesToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = ScriptTypes
    End Sub

    Private Sub TeamTypes列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamTypes列表ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = TeamTypesList
    End Sub

    Private Sub TeamTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamTypesToolStripMenuItem.Click
        My.Forms.Debug.Show()
        My.Forms.Debug.DebugText.Text = TeamTypes
    End Sub

    Private Sub AITriggerTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AITriggerTypesToolStripMenuItem.Click
        My.Forms.Debug.Show()
        ' AITriggerTypes is shown as the single section read at open time.
        My.Forms.Debug.DebugText.Text = AITriggerTypes
    End Sub

    Private Sub DigestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigestToolStripMenuItem.Click
        My.Forms.Debug.Show()
        ' Other holds the Digest section.
        My.Forms.Debug.DebugText.Text = Other
    End Sub

    Private Sub 信息文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 信息文件ToolStripMenuItem.Click
        My.Forms.Debug.Show()
        ' InfoFile stays empty when the information file was missing at startup.
        My.Forms.Debug.DebugText.Text = InfoFile
    End Sub
End Class
