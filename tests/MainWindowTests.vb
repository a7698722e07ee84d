''' <summary>The main window's File menu.</summary>
Public Class MainWindowTests
    ''' <summary>Opens Name and tells whether the team editor then shows MindControlDecision.</summary>
    Private Shared Function TeamsKeepMindControl(ByVal Name As String) As Boolean
        Ui.OpenAi(Name)
        Dim Keeps As Boolean
        Ui.Run(Sub()
                   ' The team editor is opened from the menu and closed again afterwards, so each
                   ' call starts with a fresh editor.
                   My.Forms.RaAiEditMidForm.EditTeamTypes2.PerformClick()
                   Keeps = My.Forms.TeamTypesForm.TeamTypesSet.FindItemWithText("MindControlDecision") IsNot Nothing
                   My.Forms.TeamTypesForm.Close()
               End Sub)
        ' Run waits for the action, so Keeps is set by now.
        Return Keeps
    End Function

    <Fact>
    Public Sub StartLoadsTheStoredRulesWithNamesFromTheInformationFile()
        Ui.LoadRulesFile()
        Ui.Run(Sub()
                   FileName = Nothing
                   My.Forms.RaAiEditMidForm.Close()
                   InfoFile = Nothing
                   RulesFileSides = Nothing
                   ' The stored rules path is set only while the window shows, so its startup
                   ' loads rules.ini.
                   Settings.Default.RulesFilePth = Path.Combine(Ui.Folder, "rules.ini")
                   My.Forms.RaAiEditMidForm.Show()
                   Settings.Default.RulesFilePth = Nothing
               End Sub)
        Assert.Equal("ORCA 入侵者战机", RulesFileUnit(3))
        Assert.Equal("0 所有阵营", RulesFileSides(0))
    End Sub

    <Fact>
    Public Sub AiIniIsTheBaseGamesFileAndOpensAreBackedUpWhenAutoBackupIsOn()
        Dim Backup As String = Path.Combine(Ui.Folder, "Backup")
        ' A clean Backup folder lets the test tell whether each open made a backup.
        If Directory.Exists(Backup) Then Directory.Delete(Backup, True)
        Settings.Default.AutoBacks = False
        Try
            ' Which team settings appear follows the file name: ai.ini lacks MindControlDecision,
            ' aimd.ini has it.
            Assert.False(TeamsKeepMindControl("ai.ini"))
            Assert.True(TeamsKeepMindControl("aimd.ini"))
            Assert.False(Directory.Exists(Backup))
        Finally
            ' Finally turns backups back on even when an assertion fails.
            Settings.Default.AutoBacks = True
        End Try
        Assert.False(TeamsKeepMindControl("ai.ini"))
        ' Each open with backups on leaves one file named after the opened file in upper case with
        ' .bak, somewhere under Backup.
        Assert.Single(Directory.GetFiles(Backup, "AI.bak", SearchOption.AllDirectories))
        Assert.True(TeamsKeepMindControl("aimd.ini"))
        Assert.Single(Directory.GetFiles(Backup, "AIMD.bak", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheNewFileAndCloseSavesWhenAsked()
        Dim Opened As String = Ui.OpenAi("aimd.ini", Replace(Ui.Sample, "Name=Rifle Squad", "Name=Old"))
        Dim Copy As String = Path.Combine(Ui.Folder, "copy.ini")
        File.Delete(Copy)
        Ui.Run(Sub()
                   TaskForces = Replace(TaskForces, "Name=Old", "Name=New")
                   Ui.Answer(Copy)
                   My.Forms.RaAiEditMidForm.SaveAsToolStripMenuItem.PerformClick()
               End Sub)
        Dim Waited As Integer = 0
        ' The copy may still be being written when the click returns, so the test polls up to
        ' about ten seconds for [Digest], the last section.
        Do Until File.Exists(Copy) AndAlso File.ReadAllText(Copy).Contains("[Digest]") OrElse Waited > 100
            Threading.Thread.Sleep(100)
            Waited += 1
        Loop
        Assert.Contains("Name=New", File.ReadAllText(Copy))
        Ui.Run(Sub()
                   Ui.Answer("Yes")
                   My.Forms.RaAiEditMidForm.CloseToolStripMenuItem.PerformClick()
                   Assert.False(My.Forms.RaAiEditMidForm.SaveToolStripMenuItem.Enabled)
               End Sub)
        Assert.Null(FileName)
        Assert.Null(TaskForcesList)
        ' The opened file still holding Name=Old shows that neither Save As nor the save on close
        ' wrote to it.
        Assert.Contains("Name=Old", File.ReadAllText(Opened))
        Assert.Contains("0=0A000001-G", File.ReadAllText(Copy))
    End Sub
End Class
