''' <summary>
''' Options dialog that shows the saved settings for auto-backup, sound, message boxes and the rules
''' and CSF file paths, and writes them back only when OK is pressed. Cancel closes without touching
''' Settings. OK stores every value and saves. It then either reloads the CSF and rules data through
''' Common or clears Common's rules data when the rules path is empty. The browse buttons fill the
''' text boxes through two shared dialog helpers. The backup buttons act on the saved backup path,
''' not on the text box.
''' </summary>
Public Class OptionForm

    Private Sub OptionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OKButton.Text = My.Resources.Form_Option_OKButton
        CancleButton.Text = My.Resources.Form_Option_CancelButton
        Normal.Text = My.Resources.Form_Option_NormalLabel
        InfoBox.Text = My.Resources.Form_Option_Normal_UseMsgBox
        Sound.Text = My.Resources.Form_Option_Normal_OpenSound
        Scan.Text = My.Resources.Form_Option_Scan
        Label1.Text = My.Resources.Form_Option_AutoBackup_PathLabel
        Autoback.Text = My.Resources.Form_Option_AutoBackup_OpenLabel
        TabPage1.Text = My.Resources.Form_Option_AutoBackupLabel
        TabPage2.Text = My.Resources.Form_Option_RulesFileLabel
        Scan1.Text = My.Resources.Form_Option_Scan
        Label2.Text = My.Resources.Form_Option_RulesFile_PathLabel
        Label3.Text = My.Resources.Form_Option_CSFFile_PathLabel
        ' Each boolean maps to exactly one check state. InfoBox is set after Sound, so its
        ' CheckedChanged handler can still change Sound. For example, if InfoBoxs is True and
        ' Rings is False, Sound ends up checked and disabled.
        If Settings.Default.AutoBacks = False Then
            Autoback.CheckState = CheckState.Unchecked
        End If
        If Settings.Default.AutoBacks = True Then
            Autoback.CheckState = CheckState.Checked
        End If

        If Settings.Default.Rings = False Then
            Sound.CheckState = CheckState.Unchecked
        End If
        If Settings.Default.Rings = True Then
            Sound.CheckState = CheckState.Checked
        End If

        If Settings.Default.InfoBoxs = False Then
            InfoBox.CheckState = CheckState.Unchecked
        End If
        If Settings.Default.InfoBoxs = True Then
            InfoBox.CheckState = CheckState.Checked
        End If

        AutoBackPath.Text = Settings.Default.AutoBackPaths
        RulesFilePath.Text = Settings.Default.RulesFilePth
        CSFFilePath.Text = Settings.Default.CSFFilePth
    End Sub

    Private Sub CancleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancleButton.Click
        Me.Close()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Only Checked and Unchecked are mapped, so an Indeterminate box would leave its setting
        ' unchanged.
        If Autoback.CheckState = CheckState.Unchecked Then
            Settings.Default.AutoBacks = False
        End If
        If Autoback.CheckState = CheckState.Checked Then
            Settings.Default.AutoBacks = True
        End If

        If Sound.CheckState = CheckState.Unchecked Then
            Settings.Default.Rings = False
        End If
        If Sound.CheckState = CheckState.Checked Then
            Settings.Default.Rings = True
        End If
        ' The paths are stored before the branch below, so LoadRules reads the rules path just
        ' entered.
        Settings.Default.AutoBackPaths = AutoBackPath.Text
        Settings.Default.CSFFilePth = CSFFilePath.Text
        Settings.Default.RulesFilePth = RulesFilePath.Text

        If InfoBox.CheckState = CheckState.Unchecked Then
            Settings.Default.InfoBoxs = False
        End If
        If InfoBox.CheckState = CheckState.Checked Then
            Settings.Default.InfoBoxs = True
        End If

        ' With a rules path, the CSF file is loaded first when its path is non-empty, then the
        ' rules file. An empty CSF path just skips that load.
        If RulesFilePath.Text <> "" Then
            Common.Info(My.Resources.Info_Loading_File, 5000)
            If CSFFilePath.Text <> "" Then
                Common.LoadCSF(CSFFilePath.Text)
            End If
            Common.LoadRules(Settings.Default.RulesFilePth)
        Else
            ' An empty rules path clears the setting and Common's unit, country, building type and
            ' side data, so nothing from the old rules file stays in use.
            Settings.Default.RulesFilePth = Nothing
            Common.RulesFileUnit = Nothing
            Common.RulesFileCountries = Nothing
            Common.RulesFileBuildingTypes = Nothing
            Common.RulesFileSides = Nothing
            Common.Info(My.Resources.Info_Rules_File_Cancel, 5000)
        End If
        ' Save runs after either branch, so the checkbox and path values persist even when the
        ' rules data was cleared.
        Settings.Default.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' While InfoBox is checked, Sound is forced on and locked. Unchecking InfoBox re-enables Sound
    ''' but leaves it checked.
    ''' </summary>
    Private Sub InfoBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBox.CheckedChanged
        If InfoBox.CheckState = CheckState.Checked Then
            Sound.CheckState = CheckState.Checked
            Sound.Enabled = False
        Else
            Sound.Enabled = True
        End If
    End Sub

    Private Sub LookThough_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan.Click
        LookThoughPath("", AutoBackPath)
    End Sub
    ''' <summary>
    ''' The dialog always starts at AutoBackPath's text, whichever text box is passed as Path.
    ''' Cancelling leaves Path unchanged, and Title becomes the dialog's description.
    ''' </summary>
    Private Sub LookThoughPath(ByVal Title As String, ByVal Path As TextBox)
        Dim FileSelecter As New FolderBrowserDialog
        FileSelecter.RootFolder = Environment.SpecialFolder.MyComputer
        FileSelecter.SelectedPath = AutoBackPath.Text
        FileSelecter.Description = Title
        FileSelecter.ShowNewFolderButton = True
        If FileSelecter.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Path.Text = FileSelecter.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' The dialog starts in the process's current directory and allows one file. The chosen full
    ''' path replaces Path's text only on OK.
    ''' </summary>
    Private Sub LookThoughFile(ByVal Title As String, ByVal Filter As String, ByVal Path As TextBox)
        Dim FileSelecter As New OpenFileDialog
        FileSelecter.InitialDirectory = My.Computer.FileSystem.CurrentDirectory
        FileSelecter.Title = Title
        FileSelecter.Multiselect = False
        FileSelecter.Filter = Filter
        If FileSelecter.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Path.Text = FileSelecter.FileName
        End If
    End Sub

    Private Sub LookThough1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan1.Click
        ' The pattern passed here is shown only as the dialog title. The resource string supplies
        ' the actual file filter.
        LookThoughFile("Rules*.ini", My.Resources.OpenDialog_Rules_Filter, RulesFilePath)
    End Sub

    Private Sub Scan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan2.Click
        LookThoughFile("Ra2*.CSF", My.Resources.OpenDialog_CSF_Filter, CSFFilePath)
    End Sub

    Private Sub OpenBackFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBackFolder.Click
        ' This uses the saved setting, so a folder typed but not yet confirmed with OK is ignored.
        ' The quotes keep paths with spaces intact for explorer.
        If My.Computer.FileSystem.DirectoryExists(Settings.Default.AutoBackPaths) = True Then
            Shell("explorer """ & Settings.Default.AutoBackPaths & """", AppWinStyle.NormalFocus)
        Else
            Common.Info(My.Resources.Info_NoBackupFile, 5000)
        End If
    End Sub

    Private Sub CleanBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanBackup.Click
        ' Yes deletes the backup folder itself together with everything under it, again using the
        ' saved path. A missing folder is silently skipped.
        Dim Dig As MsgBoxResult = MsgBox(My.Resources.Prompt_Sure_to_CleanBackup, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "")
        If Dig = MsgBoxResult.Yes Then
            If My.Computer.FileSystem.DirectoryExists(Settings.Default.AutoBackPaths) = True Then
                My.Computer.FileSystem.DeleteDirectory(Settings.Default.AutoBackPaths, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End If

    End Sub
End Class
