Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, the way the program runs them,
''' answers their modal dialogs, and opens AI files through File > Open.
''' </summary>
Friend Module Ui
    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Ra2AIEdit.Tests")).FullName
    Private Invoker As Control

    ''' <summary>Runs Action on the forms' thread; starts the main window on first use.</summary>
    Public Sub Run(ByVal Action As Action)
        If Invoker Is Nothing Then Start()
        Dim Failure As Exception = Nothing
        Invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 Action()
                                             Catch ex As Exception
                                                 Failure = ex
                                             End Try
                                         End Sub))
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString(), Failure)
    End Sub

    Private Sub Start()
        Dim Ready As New ManualResetEvent(False)
        Dim Loop_ As New Thread(Sub()
                                    Invoker = New Control()
                                    Invoker.CreateControl()
                                    Settings.Default.Rings = False
                                    Settings.Default.InfoBoxs = False
                                    Settings.Default.RulesFilePth = Nothing
                                    Settings.Default.CSFFilePth = Nothing
                                    My.Forms.RaAiEditMidForm.Show()
                                    Ready.Set()
                                    Application.Run()
                                End Sub)
        Loop_.SetApartmentState(ApartmentState.STA)
        Loop_.IsBackground = True
        Loop_.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Answers the next modal dialogs that open on the forms' thread, one reply each in turn: a
    ''' message box with the button of that text, a file dialog with that file name.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray Replies() As String)
        Dim Index As Integer = 0
        Dim Last As Form = Nothing
        Dim Tick As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  For Each Open As Form In Application.OpenForms
                                      If Open.Modal AndAlso Open IsNot Last Then
                                          Last = Open
                                          Index += 1
                                          If Index = Replies.Length Then Tick.Dispose()
                                          Press(Open, Replies(Index - 1))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
    End Sub

    ''' <summary>The texts of the message boxes that Answer replied to, in turn.</summary>
    Public ReadOnly Said As New List(Of String)

    Private Sub Press(ByVal Dialog As Form, ByVal Reply As String)
        Dim Text As Reflection.FieldInfo = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Text IsNot Nothing Then Said.Add(Text.GetValue(Dialog))
        For Each Child As Control In Dialog.Controls
            If TypeOf Child Is Button AndAlso Child.Text = Reply Then
                CType(Child, Button).PerformClick()
                Exit Sub
            End If
        Next
        Fill(Dialog, Reply)
        Dialog.AcceptButton.PerformClick()
    End Sub

    Private Sub Fill(ByVal Parent As Control, ByVal Name As String)
        For Each Child As Control In Parent.Controls
            Dim Box As ComboBox = TryCast(Child, ComboBox)
            If Box IsNot Nothing AndAlso Box.DropDownStyle = ComboBoxStyle.DropDown Then Box.Text = Name
            Fill(Child, Name)
        Next
    End Sub

    ''' <summary>
    ''' Writes Text to Name in the test folder and opens it with File > Open, answering No where
    ''' the program asks to save the file open before; backups go to the test folder.
    ''' </summary>
    Public Function OpenAi(ByVal Name As String, Optional ByVal Text As String = Sample) As String
        Dim FilePath As String = Path.Combine(Folder, Name)
        File.WriteAllText(FilePath, Text)
        Run(Sub()
                Settings.Default.AutoBackPaths = Path.Combine(Folder, "Backup")
                If FileName <> "" Then Answer("No", FilePath) Else Answer(FilePath)
                My.Forms.RaAiEditMidForm.OpenToolStripMenuItem.PerformClick()
            End Sub)
        Return FilePath
    End Function

    ''' <summary>Writes a small rules file and loads it as File > Rules file does.</summary>
    Public Sub LoadRulesFile()
        Dim FilePath As String = Path.Combine(Folder, "rules.ini")
        File.WriteAllText(FilePath, Replace(Rules, vbLf, vbCrLf))
        Run(Sub() LoadRules(FilePath))
    End Sub

    Public Const Rules As String = "[InfantryTypes]
0=E1
1=E2

[VehicleTypes]
0=MTNK

[AircraftTypes]
0=ORCA

[BuildingTypes]
0=GAPOWR
1=GAPILE

[Countries]
0=Americans
1=Russians

[Sides]
0=GDI
1=Nod

[E1]
UIName=Name:E1
"

    ''' <summary>
    ''' An AI file with a fault of each kind the error check finds: task force 0A000002-G has an
    ''' unknown unit, team 0C000002-G a missing script and task force, trigger 0D000002-G a
    ''' missing team and a bad condition type.
    ''' </summary>
    Public Const Sample As String = "[TaskForces]
0=0A000001-G
1=0A000002-G

[0A000001-G]
Name=Rifle Squad
0=4,E1
1=1,MTNK
Group=-1

[0A000002-G]
Name=Bad Force
0=2,ZZZZ
Group=-1

[ScriptTypes]
0=0B000001-G

[0B000001-G]
Name=Attack Base
0=0,2
1=5,30
2=49,0
3=46,131073

[TeamTypes]
0=0C000001-G
1=0C000002-G

[0C000001-G]
Name=Rifle Team
VeteranLevel=1
MindControlDecision=0
House=<none>
Priority=5
Droppod=no
OnTransOnly=no
IonImmune=no
Script=0B000001-G
TaskForce=0A000001-G

[0C000002-G]
Name=Broken Team
VeteranLevel=1
MindControlDecision=0
House=<none>
Droppod=no
OnTransOnly=no
IonImmune=no
Script=0B000009-G
TaskForce=0A000009-G

[AITriggerTypes]
0D000001-G=Rifle Attack,0C000001-G,<all>,1,0,<none>,0500000003000000000000000000000000000000000000000000000000000000,50.000000,30.000000,50.000000,1,0,1,0,<none>,1,1,1
0D000002-G=Broken Trigger,0C000099-G,<all>,1,9,<none>,0000000000000000000000000000000000000000000000000000000000000000,50.000000,30.000000,50.000000,1,0,2,0,<none>,1,1,1

[Digest]
1=test
"
End Module
