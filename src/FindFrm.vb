''' <summary>
''' Finds team types whose Script or TaskForce value equals the typed text and lists their section
''' names. Both searches read the shared TeamTypesList and TeamTypes. Double-clicking a result opens
''' the team types window inside the main MDI form and runs its find on that name.
''' </summary>
Public Class FindFrm

    Private Sub ScriptTypesStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptTypesStart.Click
        ScriptTypesResult.Items.Clear()
        Dim i As Int16
        Dim TeamTypesList2() As String = Split(TeamTypesList, vbCrLf)
        ' Each line of TeamTypesList names a section of TeamTypes. The loop starts at 1, so the
        ' first line is never tested, and a section is listed only when its Script value equals
        ' the box text.
        For i = 1 To UBound(TeamTypesList2)
            If GetIni(TeamTypes, TeamTypesList2(i), "Script") = ScriptTypesText.Text Then ScriptTypesResult.Items.Add(TeamTypesList2(i))
        Next

    End Sub

    Private Sub FindFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting both limits to the current size stops the window from being resized.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
    End Sub

    Private Sub ScriptTypesResult_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptTypesResult.DoubleClick
        ' MdiParent is set before Show, and the selected name goes into FindBox before
        ' StartFind_Click is called.
        TeamTypesForm.MdiParent = RaAiEditMidForm
        TeamTypesForm.Show()
        TeamTypesForm.Activate()
        TeamTypesForm.FindBox.Text = ScriptTypesResult.Text
        TeamTypesForm.StartFind_Click(sender, e)
    End Sub

    Private Sub TaskForceStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForceStart.Click
        TaskForceResult.Items.Clear()
        Dim i As Int16
        Dim TeamTypesList2() As String = Split(TeamTypesList, vbCrLf)
        ' This is the same scan as the Script search, but it compares each section's TaskForce
        ' value.
        For i = 1 To UBound(TeamTypesList2)
            If GetIni(TeamTypes, TeamTypesList2(i), "TaskForce") = TaskForceText.Text Then TaskForceResult.Items.Add(TeamTypesList2(i))
        Next
    End Sub

    Private Sub TaskForceResult_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskForceResult.DoubleClick
        TeamTypesForm.MdiParent = RaAiEditMidForm
        TeamTypesForm.Show()
        TeamTypesForm.Activate()
        TeamTypesForm.FindBox.Text = TaskForceResult.Text
        TeamTypesForm.StartFind_Click(sender, e)
    End Sub
End Class
