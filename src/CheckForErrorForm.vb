''' <summary>
''' Scans the AI trigger, team type and task force data held in Common for references that don't
''' resolve and for unusual values, putting each finding into ErrorList as one line. Load captures
''' the form's SynchronizationContext, sets the captions and starts CheckError on the Check thread.
''' The scan thread changes controls only through FormThread.Send, either directly or through Add.
''' The buttons are disabled for the length of a scan. Refresh and closing abort the thread, and
''' Refresh then reruns the load logic. Clicking an entry shows it in ErrorText, double-clicking
''' copies that entry, and CopyAll copies the whole list.
''' </summary>
Public Class CheckForErrorForm

    ''' <summary>
    ''' Holds the running scan thread; each call to CheckError_Load replaces it with a new thread.
    ''' </summary>
    Public Check As Threading.Thread
    ' The form's thread, through which the scan thread changes the label, list and buttons.
    Private FormThread As Threading.SynchronizationContext

    Private Sub CheckErrorForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the scan so it no longer sends updates to this form's controls once it closes.
        Check.Abort()
    End Sub

    Private Sub CheckError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load runs on the UI thread, so Current is the form's context; it must be stored before
        ' the thread starts, because every Send in CheckError and Add uses it.
        FormThread = Threading.SynchronizationContext.Current

        'Fix PrintScreen Error
        MinimumSize = Size
        ' Setting the minimum and maximum to the current size stops the window from being resized.
        MaximumSize = Size

        'Language Set
        Label1.Text = My.Resources.Form_CheckForError_ErrorListLabel
        RefreshButton.Text = My.Resources.Form_CheckForError_RefurbishButton
        CopyAll.Text = My.Resources.Form_CheckForError_CopyButton
        Text = My.Resources.Form_CheckForError_Title

        'Check Start
        ErrorList.Items.Clear()
        Check = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf CheckError))
        Check.Start()
    End Sub

    Private Sub CheckError()
        ' Send blocks until the UI thread has run the delegate, so both buttons are disabled
        ' before any check begins, and they stay disabled until the finish step.
        FormThread.Send(Sub()
                            CopyAll.Enabled = False
                            RefreshButton.Enabled = False
                        End Sub, Nothing)

        'AITriggerType
        Dim num As Long
        ' Only index 1 and up are checked, so element 0, the text before the first CRLF, is never
        ' examined.
        Dim AITriggerTypes() As String = Split(Common.AITriggerTypes, vbCrLf)
        Dim AITriggerType() As String
        Dim Value As String
        Dim AITriggerTypename As String
        Dim i As Long
        ' .Add is this form's Add, which puts the line into ErrorList on the form's thread.
        With Me
            ' Without rules data, the country and unit checks below are skipped and this single
            ' note is listed instead.
            If Common.RulesFileUnit Is Nothing Then
                .Add(My.Resources.CheckForError_Info_No_Rules)
            End If

            'AITriggerType
            num = UBound(AITriggerTypes)
            For i = 1 To num
                ' The name is the text before the first "=". The field split below works on the
                ' whole line, so for "X=a,b,c" field 0 is "X=a", field 1 is "b", and so on.
                AITriggerTypename = Split(AITriggerTypes(i), "=")(0)
                ' The lambda captures i and num, but Send is synchronous, so the label always
                ' shows the current count, as in "3 of 40".
                FormThread.Send(Sub() Label1.Text = Replace(Replace(Replace(My.Resources.CheckForError_Check_AITriggerType, "%1", i.ToString), "%2", AITriggerTypename), "%3", num.ToString), Nothing)
                Value = AITriggerTypes(i).Trim
                If Value <> "" Then
                    ' A line with fewer than 15 comma fields throws when a missing index is read
                    ' and is reported as an unknown error, after any checks that already passed or
                    ' added lines.
                    Try
                        AITriggerType = Split(Value, ",")
                        'TeamTypes
                        If Common.TeamTypesList.IndexOf(vbCrLf & AITriggerType(1).Trim & vbCrLf) = -1 Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_TeamTypes_Not_Exist, "%1", AITriggerTypename), "%2", AITriggerType(1)))
                        End If
                        'Trigger
                        If -1 > Val(AITriggerType(4)) Or Val(AITriggerType(4).Trim) > 7 Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_Trigger_Wrong, "%1", AITriggerTypename), "%2", AITriggerType(4)))
                        End If
                        'TeamTypes2
                        If Common.TeamTypesList.IndexOf(vbCrLf & AITriggerType(14).Trim & vbCrLf) = -1 And AITriggerType(14).Trim <> "<none>" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_TeamTypes2_Not_Exist, "%1", AITriggerTypename), "%2", AITriggerType(14)))
                        End If
                        'Country
                        If Common.RulesFileUnit IsNot Nothing Then
                            If Array.IndexOf(Common.RulesFileCountries, AITriggerType(2).Trim) = -1 Then
                                .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_Country_Not_Exist, "%1", AITriggerTypename), "%2", AITriggerType(2)))
                            End If
                        End If

                    Catch
                        .Add(Replace(My.Resources.CheckForError_Info_Error_AITriggerType_Unknown, "%1", AITriggerTypename))
                    End Try
                End If
            Next
            AITriggerType = Nothing
            AITriggerTypes = Nothing
            AITriggerTypename = Nothing

            'TeamType
            Dim TeamTypes As String()
            TeamTypes = Split(Common.TeamTypesList, vbCrLf)
            Dim TeamType As String
            num = UBound(TeamTypes)
            For i = 1 To num
                FormThread.Send(Sub() Label1.Text = Replace(Replace(Replace(My.Resources.CheckForError_Check_TeamType, "%1", i.ToString), "%2", TeamTypes(i)), "%3", num.ToString), Nothing)
                TeamType = TeamTypes(i).Trim
                If TeamType <> "" Then
                    Try
                        'VeteranLevel
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "VeteranLevel")
                        ' With late binding the string is converted to a number for this
                        ' comparison, so a non-numeric value throws and the team type is reported
                        ' as unknown.
                        If Value <> 1 Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_VeteranLevel, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'Script
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "Script")
                        If Common.ScriptTypesList.IndexOf(vbCrLf & Value & vbCrLf) = -1 Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_TeamType_Script_Not_Exist, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'TaskForce
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "TaskForce")
                        If Common.TaskForcesList.IndexOf(vbCrLf & Value & vbCrLf) = -1 Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_TeamType_TaskForce_Not_Exist, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'House
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "House")
                        If Value = "Nod" Or Value = "GDI" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_House_Maybe_TS, "%1", TeamTypes(i)), "%2", Value))
                        ElseIf Value <> "<none>" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_House, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'Droppod
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "Droppod")
                        ' This check, and the two after it, warn on anything other than exactly
                        ' "no".
                        If Value <> "no" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_Droppod, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'OnTransOnly
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "OnTransOnly")
                        If Value <> "no" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_OnTransOnly, "%1", TeamTypes(i)), "%2", Value))
                        End If
                        'IonImmune
                        Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "IonImmune")
                        If Value <> "no" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_IonImmune, "%1", TeamTypes(i)), "%2", Value))
                        End If

                        ' This check runs only when Common.Yuri is set. Values outside 0 to 5 are
                        ' warned about, and non-numeric text throws into the catch below.
                        If Common.Yuri Then
                            'MindControlDecision
                            Value = Common.GetIni(Common.TeamTypes, TeamTypes(i), "MindControlDecision")
                            If Value < 0 Or Value > 5 Then
                                .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TeamType_MindControlDecision, "%1", TeamTypes(i)), "%2", Value))
                            End If
                        End If

                    Catch
                        .Add(Replace(My.Resources.CheckForError_Info_Error_TeamType_Unknown, "%1", TeamTypes(i)))
                    End Try
                End If
            Next
            AITriggerType = Nothing
            TeamTypes = Nothing
            Value = Nothing

            'TaskForce
            Dim TaskForces As String()
            TaskForces = Split(Common.TaskForcesList, vbCrLf)
            Dim TaskForce As String
            num = UBound(TaskForces)
            ' The unit check below is a substring search over all rules lines joined together, so
            ' a name found inside a longer entry also counts as present.
            Dim RulesFileString As String = Join(Common.RulesFileUnit, vbCrLf)
            Dim Index As Short = 0
            For i = 1 To num
                FormThread.Send(Sub() Label1.Text = Replace(Replace(Replace(My.Resources.CheckForError_Check_TaskForce, "%1", i.ToString), "%2", TaskForces(i)), "%3", num.ToString), Nothing)
                TaskForce = TaskForces(i).Trim
                If TaskForce <> "" Then
                    Try
                        'Group
                        Value = Common.GetIni(Common.TaskForces, TaskForce, "Group")
                        If Value <> "-1" Then
                            .Add(Replace(Replace(My.Resources.CheckForError_Info_Warning_TaskForce_Group, "%1", TaskForces(i)), "%2", Value))
                        End If

                        If Common.RulesFileUnit IsNot Nothing Then
                            Index = 0
                            ' Keys "0" through "20" are read, 21 in total, and empty values are
                            ' skipped. The unit is the text after the first comma, so "2,E1" gives
                            ' "E1". A value with no comma throws, and the whole task force is then
                            ' reported as unknown.
                            Do
                                'Unit
                                Value = Common.GetIni(Common.TaskForces, TaskForce, Index.ToString)
                                If Value <> "" Then
                                    Value = Split(Value, ",")(1)
                                    If RulesFileString.IndexOf(Value) = -1 Then
                                        .Add(Replace(Replace(My.Resources.CheckForError_Info_Error_TaskForce_Unit, "%1", TaskForce), "%2", Value))
                                    End If
                                End If
                                Index += 1
                            Loop While Index <= 20
                        End If

                    Catch
                        .Add(Replace(My.Resources.CheckForError_Info_Error_TaskForce_Unknown, "%1", TaskForces(i)))
                    End Try
                End If
            Next
        End With

        'Finish
        FormThread.Send(Sub()
                            ' The count comes from the list itself, so it includes the no-rules
                            ' note if that was added.
                            Label1.Text = Replace(My.Resources.CheckForError_Check_Finish, "%1", ErrorList.Items.Count.ToString)
                            CopyAll.Enabled = True
                            RefreshButton.Enabled = True
                        End Sub, Nothing)
    End Sub

    Private Sub Add(ByVal Text As String)
        ' Send blocks the scan thread until the item is in the list, so entries appear in the
        ' order they were found.
        FormThread.Send(Sub() ErrorList.Items.Add(Text), Nothing)
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        ' The old scan is aborted before the list is cleared, so it can't add stale lines.
        ' CheckError_Load then resets the captions and starts a new thread.
        Check.Abort()

        ErrorList.Items.Clear()
        CheckError_Load(sender, e)
    End Sub

    Private Sub ErrorList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorList.SelectedIndexChanged, ErrorList.Click
        ' When nothing is selected, SelectedIndex is -1 and Item throws; On Error Resume Next
        ' ignores that.
        On Error Resume Next
        ErrorText.Text = ErrorList.Items.Item(ErrorList.SelectedIndex)
    End Sub

    Private Sub ErrorList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorList.DoubleClick
        On Error Resume Next
        ' This copies only the selected entry; with no selection the exception is ignored.
        My.Computer.Clipboard.SetText(ErrorList.Items.Item(ErrorList.SelectedIndex))
    End Sub

    Private Sub CopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAll.Click
        On Error Resume Next
        Dim s As String = Nothing
        Dim i As Short
        ' Each entry is followed by CRLF. On an empty list, s stays Nothing, SetText throws, and
        ' the error is ignored, so the clipboard is left unchanged.
        For i = 0 To ErrorList.Items.Count - 1
            s &= ErrorList.Items(i) & vbCrLf
        Next
        My.Computer.Clipboard.SetText(s)
    End Sub


End Class
