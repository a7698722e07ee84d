' Shared state and helpers for editing an INI-style AI file held in memory as strings. The INI
' functions find sections and keys with InStr and regex on the whole text, so callers pass the
' full file text and, for SetINI, get it back changed. The public list and section strings are
' filled elsewhere; clsMultiThreading numbers and joins them to write FileName. LoadCSF fills CSF,
' and LoadRules uses it with InfoFile to build the display lists in the RulesFile arrays. For
' names from CSF, LoadCSF must run before LoadRules. Info and Infoerr report results through a
' tray balloon or a message box, optionally with a sound.
Imports System.Text.RegularExpressions
Imports System.Threading
Module Common
    Public Yuri As Boolean = True
    Public FileName As String = Nothing

    ''' <summary>
    ''' Filled by LoadRules; each element is one display line for a unit, country, building or side.
    ''' </summary>
    Public RulesFileUnit As String() = Nothing
    Public RulesFileCountries As String() = Nothing
    Public RulesFileBuildingTypes As String() = Nothing
    Public RulesFileSides As String() = Nothing

    ''' <summary>
    ''' Each *List string holds a header line and then one entry per line; SaveFile numbers the
    ''' entries from 0. The plain strings hold the section text written after each numbered list.
    ''' </summary>
    Public TaskForcesList As String
    Public TaskForces As String
    Public ScriptTypesList As String
    Public ScriptTypes As String
    Public TeamTypesList As String
    Public TeamTypes As String
    Public AITriggerTypes As String
    Public Other As String
    Public InfoFile As String
    ''' <summary>
    ''' Stays Nothing until LoadCSF runs; LoadRules checks it to decide where display names come
    ''' from.
    ''' </summary>
    Public CSF As String = Nothing
    Private Declare Auto Function PlaySound Lib "winmm.dll" ( _
ByVal lpszSoundName As String, _
ByVal hModule As Int32, _
ByVal dwFlags As Int32 _
) As Int32

    ''' <summary>
    ''' Sound file paths read from registry keys named in resources and passed to PlaySound by Ring
    ''' and Ringerr.
    ''' </summary>
    Public ERRRING As String = My.Computer.Registry.GetValue( _
My.Resources.Reg_Ring_Error, Nothing, Nothing)
    Public INRING As String = My.Computer.Registry.GetValue( _
My.Resources.Reg_Ring_Beep, Nothing, Nothing)
    Private Player As New clsMultiThreading
    ''' <summary>
    ''' Holds only the most recent sound thread; each message with Rings on replaces it.
    ''' </summary>
    Public RingThread As Thread
    ' 显示提示信息
    Public Sub Info(ByVal Text As String, ByVal Time As Integer)
        Message(Text, Time, ToolTipIcon.Info, AddressOf Player.Ring)
    End Sub
    ' 显示错误信息
    Public Sub Infoerr(ByVal Text As String, ByVal Time As Integer)
        Message(Text, Time, ToolTipIcon.Error, AddressOf Player.Ringerr)
    End Sub
    ''' <summary>
    ''' Shows the text as a balloon of the main window's tray icon for Time milliseconds, or in a
    ''' message box when InfoBoxs is on. With Rings on, the sound plays on its own thread.
    ''' </summary>
    Private Sub Message(ByVal Text As String, ByVal Time As Integer, ByVal Icon As ToolTipIcon, ByVal Ring As ThreadStart)
        If Settings.Default.Rings Then
            RingThread = New Thread(Ring)
            RingThread.Start()
        End If
        If Settings.Default.InfoBoxs Then
            MsgBox(Text, If(Icon = ToolTipIcon.Error, MsgBoxStyle.Critical, MsgBoxStyle.Information))
        Else
            RaAiEditMidForm.NotifyIcon.ShowBalloonTip(Time, RaAiEditMidForm.Text, Text, Icon)
        End If
    End Sub
    ' 获取某片段中的所有键
    Public Function GetIniAllKey(ByVal FileReader As String, ByVal Section As String) As String
        FileReader = GetSection(FileReader, Section)
        ' Removes each ';' comment and the whitespace before it, up to the last character before
        ' the line break. The line break stays, but a comment-only line merges with the line
        ' above.
        Dim a As String = Regex.Replace(FileReader, "\s*;.*[^" & vbCrLf & "]", "")
        ' Deletes "=value" from each line and leaves the header line, so "[S] / 0=A / 1=B" becomes
        ' "[S] / 0 / 1". A key with an empty value keeps its "=", because the pattern needs at
        ' least one character after it.
        Return Regex.Replace(a, "=.*[^" & vbCrLf & "]", "").Trim
    End Function
    ' 获取某片段中的所有值
    Public Function GetIniAllValue(ByVal FileReader As String, ByVal Section As String) As String
        FileReader = GetSection(FileReader, Section)
        Dim a As String = Regex.Replace(FileReader, "\s*;.*[^" & vbCrLf & "]", "")
        ' Greedy match from a line's first character to its last '=', so "0=A" becomes "A". The
        ' header has no '=' and stays as the first line.
        Return Regex.Replace(a, "[^" & vbCrLf & "].*=", "").Trim
    End Function
    '返回若干片段
    Public Function GetPart(ByVal FileReader As String, ByVal PartList As String) As String
        Dim PartL() As String = Split(PartList, vbCrLf)
        Dim i As Integer
        Dim PartC As String = Nothing
        ' Starts at 1, so the first line of PartList is treated as a header and not looked up.
        ' Sections come back with comments and are separated by a blank line. With no entries the
        ' result is Nothing.
        For i = 1 To UBound(PartL)
            If PartL(i) <> "" Then
                PartC = PartC + GetSection(FileReader, PartL(i), True) & vbCrLf & vbCrLf
            End If
        Next
        Return PartC
    End Function
    ' 获取INI文件某片段
    Public Function GetSection(ByVal FileReader As String, _
                         ByVal Section As String, Optional ByVal NeedNote As Boolean = False) As String

        Dim SA As Integer
        Dim SE As Integer
        Dim V As String
        If Section = "" Then
            Return Nothing
        End If
        ' Case-insensitive, 1-based search for "[Section]" anywhere in the text. The first
        ' occurrence wins.
        SA = InStr(FileReader, "[" & Section & "]", CompareMethod.Text)
        If SA <= 0 Then GoTo NULLOUT
        ' The section ends at the next line that starts with '['. Without one, it runs to the end
        ' of the text.
        SE = InStr(SA + 1, FileReader, vbCrLf & "[", CompareMethod.Text)
        If SE <= 0 Then
            V = Mid(FileReader, SA).Trim
        Else
            ' The length takes in the CR before the next header, which Trim then removes.
            V = Mid(FileReader, SA, SE - SA + 1).Trim
        End If
        ' Comments are kept for SetINI, GetPart and DeleteIniApp, which pass the result to Replace
        ' and need it to match the original text exactly.
        If NeedNote = True Then Return V
        Return Regex.Replace(V, "\s*;.*[^" & vbCrLf & "]", "")
NULLOUT:
        Return Nothing
    End Function
    ' 获取段的KEY的值
    Public Function GetIni(ByVal FileReader As String, _
       ByVal Section As String, ByVal KeyName As String) As String
        Dim SA As Integer
        Dim SE As Integer
        Dim KA As Integer
        Dim KE As Integer
        Dim V As String
        If Section = "" Then
            Return Nothing
        End If
        SA = InStr(FileReader, "[" & Section & "]", CompareMethod.Text)
        If SA <= 0 Then GoTo NULLOUT
        ' SE marks where the section ends, so a key found after it belongs to a later section and
        ' is rejected.
        SE = InStr(SA + 1, FileReader, vbCrLf & "[", CompareMethod.Binary)
        If SE <= 0 Then SE = (FileReader.Length + 1)
        ' The key must start a line (preceded by CRLF) and is matched case-insensitively. A key on
        ' the header's own line cannot match.
        KA = InStr(SA + 1, FileReader, vbCrLf & KeyName & "=", CompareMethod.Text)
        If KA <= 0 Or KA > SE Then GoTo NULLOUT
        KE = InStr(KA + 1, FileReader, vbCrLf, CompareMethod.Text)
        If KE <= 0 Then KE = (FileReader.Length + 1)
        ' Example "[A]\r\nX=5": SA=1, KA=4 at the CR, KE=9 (past the end). The start is 4+1+2+1=8
        ' and the length is 9-4-2-1-1=1, giving "5".
        V = Mid(FileReader, KA + KeyName.Length + vbCrLf.Length + 1, _
           KE - KA - vbCrLf.Length - KeyName.Length - 1).TrimEnd()
        ' InStr's position is used as a Boolean, so any nonzero position means a line break is
        ' present.
        If InStr(V, vbCrLf, CompareMethod.Binary) Then
            V = Split(V, vbCrLf, , CompareMethod.Binary)(0)
        End If
        ' A trailing comment is cut only when ';' comes after the first character, so "5 ;x"
        ' becomes "5".
        If InStr(V, ";", CompareMethod.Binary) > 1 Then Return Regex.Replace(V, "\s*;.*[^" & vbCrLf & "]", "")
        Return V
NULLOUT:
        Return Nothing
    End Function
    ' 写入段的KEY的值
    Public Function SetINI(ByRef FileReader As String, ByVal Section As String, ByVal KeyName As String, ByVal Value As String) As Boolean
        Dim SA As Integer
        Dim SE As Integer
        Dim KA As Integer
        Dim KE As Integer
        SA = InStr(FileReader, "[" & Section & "]", CompareMethod.Text)
        ' A missing section is appended at the end with the key as its only line.
        If SA <= 0 Then FileReader = FileReader & vbCrLf & "[" & Section & "]" & vbCrLf & KeyName & "=" & Value : Return True
        SE = InStr(SA + 1, FileReader, vbCrLf & "[", CompareMethod.Binary)
        If SE <= 0 Then SE = (FileReader.Length + 1)
        KA = InStr(SA + 1, FileReader, vbCrLf & KeyName & "=", CompareMethod.Text)
        ' If the key is missing from the section, the section text, comments included, is replaced
        ' by itself plus the new line. Replace changes every identical copy of that text.
        If KA <= 0 Or KA > SE Then
            Dim S As String = GetSection(FileReader, Section, True)
            FileReader = Replace(FileReader, S, S & vbCrLf & KeyName & "=" & Value)
            Return True
        End If
        ' KE is the line break that ends the key's line. Mid(FileReader, 1, KA+1) keeps everything
        ' up to and including the CRLF before the key.
        KE = InStr(KA + 1, FileReader, vbCrLf, CompareMethod.Text)
        If KE <= 0 Then KE = (FileReader.Length + 1)
        ' Replaces the old Key=Value line of this section only. Every path returns True.
        FileReader = Mid(FileReader, 1, KA + 1) & KeyName & "=" & Value & Mid(FileReader, KE)
        Return True
    End Function
    ' 删除整个大段
    Public Function DeleteIniApp(ByVal FileReader As String, ByVal AppName As String) As String
        ' The section must exist: GetSection returns Nothing otherwise, and calling Trim on
        ' Nothing throws.
        Return Replace(FileReader, GetSection(FileReader, AppName, True).Trim, Nothing)
    End Function
    ' 十六进制转十进制
    Public Function HEX_to_DEC(ByVal Hex As String) As Long
        Hex = UCase(Hex)
        Dim Dec As Long
        Dim i As Long
        For i = 1 To Len(Hex)
            ' Digits are read from the right, with position i giving weight 16^(i-1). For "1F":
            ' F*1 + 1*16 = 31. Characters that are not hex digits add nothing but still take up a
            ' position.
            Select Case Mid(Hex, Len(Hex) - i + 1, 1)
                Case "0" : Dec = Dec + 16 ^ (i - 1) * 0
                Case "1" : Dec = Dec + 16 ^ (i - 1) * 1
                Case "2" : Dec = Dec + 16 ^ (i - 1) * 2
                Case "3" : Dec = Dec + 16 ^ (i - 1) * 3
                Case "4" : Dec = Dec + 16 ^ (i - 1) * 4
                Case "5" : Dec = Dec + 16 ^ (i - 1) * 5
                Case "6" : Dec = Dec + 16 ^ (i - 1) * 6
                Case "7" : Dec = Dec + 16 ^ (i - 1) * 7
                Case "8" : Dec = Dec + 16 ^ (i - 1) * 8
                Case "9" : Dec = Dec + 16 ^ (i - 1) * 9
                Case "A" : Dec = Dec + 16 ^ (i - 1) * 10
                Case "B" : Dec = Dec + 16 ^ (i - 1) * 11
                Case "C" : Dec = Dec + 16 ^ (i - 1) * 12
                Case "D" : Dec = Dec + 16 ^ (i - 1) * 13
                Case "E" : Dec = Dec + 16 ^ (i - 1) * 14
                Case "F" : Dec = Dec + 16 ^ (i - 1) * 15
            End Select
        Next
        HEX_to_DEC = Dec
    End Function
    ' 十进制转十六进制
    Public Function DEC_to_HEX(ByVal Dec As Long) As String
        Dim Digit As String
        Dim HexStr As String = ""
        Do While Dec > 0
            ' Digit holds the remainder as text, so the cases compare strings. 31 gives "F" and
            ' then "1", producing "1F". Zero or a negative value gives "".
            Digit = Dec Mod 16
            Select Case Digit
                Case "10" : Digit = "A"
                Case "11" : Digit = "B"
                Case "12" : Digit = "C"
                Case "13" : Digit = "D"
                Case "14" : Digit = "E"
                Case "15" : Digit = "F"
            End Select
            HexStr = Digit & HexStr
            Dec = Dec \ 16
        Loop
        Return HexStr
    End Function
    Public Class clsMultiThreading
        Sub SaveFile()
            ' The first line (the header) is copied as is. Each later non-empty line becomes
            ' "n=entry", where n is its position minus one. Blank lines are skipped but still
            ' counted, so "[H] / A / (blank) / B" writes 0=A and 2=B.
            Dim ListA() As String = Split(TaskForcesList, vbCrLf)
            Dim TaskForce As String = ListA(0) & vbCrLf
            Dim i As Long
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    TaskForce = TaskForce & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            ListA = Split(ScriptTypesList, vbCrLf)
            Dim Script As String = ListA(0) & vbCrLf
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    Script = Script & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            ListA = Split(TeamTypesList, vbCrLf)
            Dim Team As String = ListA(0) & vbCrLf
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    Team = Team & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            ' Output order: each numbered list followed by its section text, then AITriggerTypes,
            ' then Other.
            Dim Write As String = TaskForce & vbCrLf & TaskForces & Script & vbCrLf & ScriptTypes & Team & vbCrLf & TeamTypes & AITriggerTypes & vbCrLf & Other
            For i = 0 To 5
                ' Collapses any run of two or more line breaks into one blank line between blocks.
                Write = Regex.Replace(Write, "(" & vbCrLf & "){2,}", vbCrLf & vbCrLf)
            Next
            ' Overwrites FileName using the Windows-1252 encoding.
            My.Computer.FileSystem.WriteAllText(FileName, Write, False, System.Text.Encoding.GetEncoding("Windows-1252"))
        End Sub
        Sub Ring()
            PlaySound(INRING, 1, &H10000)
        End Sub
        Sub Ringerr()
            PlaySound(ERRRING, 1, &H10000)
        End Sub
        Sub SaveFileClose()
            ' Writes the file exactly as SaveFile does, then clears FileName and all section
            ' strings so no state from the closed file remains.
            Dim ListA() As String = Split(TaskForcesList, vbCrLf)
            Dim TaskForce As String = ListA(0) & vbCrLf
            Dim i As Long
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    TaskForce = TaskForce & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            ListA = Split(ScriptTypesList, vbCrLf)
            Dim Script As String = ListA(0) & vbCrLf
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    Script = Script & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            ListA = Split(TeamTypesList, vbCrLf)
            Dim Team As String = ListA(0) & vbCrLf
            For i = 1 To UBound(ListA)
                If ListA(i) <> "" Then
                    Team = Team & (i - 1) & "=" & ListA(i) & vbCrLf
                End If
            Next
            Dim Write As String = TaskForce & vbCrLf & TaskForces & Script & vbCrLf & ScriptTypes & Team & vbCrLf & TeamTypes & AITriggerTypes & vbCrLf & Other
            For i = 0 To 5
                Write = Regex.Replace(Write, "(" & vbCrLf & "){2,}", vbCrLf & vbCrLf)
            Next
            My.Computer.FileSystem.WriteAllText(FileName, Write, False, System.Text.Encoding.GetEncoding("Windows-1252"))
            FileName = ""
            TaskForcesList = ""
            TaskForces = ""
            ScriptTypesList = ""
            ScriptTypes = ""
            TeamTypesList = ""
            TeamTypes = ""
            AITriggerTypes = ""
            Other = ""
        End Sub
    End Class
    ' 获取 AI触发器 队伍 小队
    Public Function Repeat(ByVal Table As String) As Boolean
        ' Keeps only the text before '=' on each trigger line as that trigger's name.
        Dim Trig() As String = Split(AITriggerTypes, vbCrLf)
        Dim sTrig As String = ""
        Dim i As Long
        For i = 0 To UBound(Trig)
            sTrig = sTrig & Split(Trig(i), "=")(0) & vbCrLf
        Next
        ' The lists are joined with no separator, so one list's last line and the next list's
        ' first line form a single entry. The comparison is exact and case-sensitive.
        Dim Tables() As String = Split(TaskForcesList + ScriptTypesList + TeamTypesList + sTrig, vbCrLf)
        For i = 0 To UBound(Tables)
            If Table = Tables(i) Then
                Return True
            End If
        Next
        Return False
    End Function
    Public Sub Find(ByVal ListBox As ListBox, ByVal FindTextBox As ComboBox)
        Dim i As Int16
        For i = 0 To ListBox.Items.Count - 1
            ' Only the search text is upper-cased, so this branch matches only an upper-case item
            ' ID, the text before " | ".
            If UCase(FindTextBox.Text.Trim) = Split(ListBox.Items(i), " | ")(0) Then
                ' The search text is added to the combo's history each time it is found, even if
                ' it is already there.
                FindTextBox.Items.Add(FindTextBox.Text.Trim)
                Info(My.Resources.Info_Having_Found_Note & FindTextBox.Text.Trim, 5000)
                ListBox.SelectedIndex = i
                Exit Sub
            ElseIf (FindTextBox.Text.Trim = Split(ListBox.Items(i), "|")(1).Trim) Then
                FindTextBox.Items.Add(FindTextBox.Text.Trim)
                Info(My.Resources.Info_Having_Found_Table & FindTextBox.Text.Trim, 5000)
                ListBox.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' Reached only when no item matched; the selection is left unchanged.
        Info(My.Resources.Info_Having_Not_Found & FindTextBox.Text, 5000)
    End Sub
    Public Sub LoadCSF(ByVal CSFFileName As String)
        ' Builds CSF as one "[CSF]" section with a "name=text" line per record found in the file's
        ' bytes.
        Dim CSFArray() As Byte = My.Computer.FileSystem.ReadAllBytes(CSFFileName)
        CSF = "[CSF]" & vbCrLf
        Dim ii As Int32, ConnectStart As Int32
        Dim Nam(), Talk() As Byte
        For ii = 0 To UBound(CSFArray) - 4
            If CSFArray(ii) = &H20 And CSFArray(ii + 1) = &H4C And CSFArray(ii + 2) = &H42 And CSFArray(ii + 3) = &H4C Then '说话内容
                ReDim Nam(-1)
                ' The name starts 12 bytes after the first marker and runs until the three-byte
                ' marker that begins at i5+1. ConnectStart keeps the index just before that
                ' marker.
                For i5 As Int32 = ii + 12 To UBound(CSFArray) - 4
                    If CSFArray(i5 + 1) = &H52 And CSFArray(i5 + 2) = &H54 And CSFArray(i5 + 3) = &H53 Then
                        ConnectStart = i5
                        Exit For
                    Else
                        ReDim Preserve Nam(UBound(Nam) + 1)
                        Nam(UBound(Nam)) = CSFArray(i5)
                    End If
                Next
                ' Name bytes are decoded with the system's default ANSI code page.
                CSF = CSF & System.Text.Encoding.Default.GetString(Nam) & "="
                ReDim Talk(-1)
                For i2 As Int32 = ConnectStart + 8 To UBound(CSFArray)
                    If i2 > (UBound(CSFArray) - 4) Then
                        ReDim Preserve Talk(UBound(Talk) + 1)
                        ' The last four bytes cannot start a marker, so they are always added to
                        ' the text.
                        Talk(UBound(Talk)) = (255 - CSFArray(i2))
                        Continue For
                    End If
                    If (CSFArray(i2) = &H20 And CSFArray(i2 + 1) = &H4C And CSFArray(i2 + 2) = &H42 And CSFArray(i2 + 3) = &H4C) Then
                        ' Setting ii one below the next marker makes the outer loop's increment
                        ' land on that marker.
                        ii = i2 - 1
                        Exit For
                    Else
                        ReDim Preserve Talk(UBound(Talk) + 1)
                        ' Each text byte is stored as 255 minus its value, i.e. its bitwise
                        ' inverse.
                        Talk(UBound(Talk)) = (255 - CSFArray(i2))
                    End If
                Next
                ' The text is decoded as UTF-16. Line breaks become spaces so each record stays on
                ' one INI line for GetIni.
                CSF = CSF & Replace(System.Text.Encoding.Unicode.GetString(Talk), vbCrLf, " ") & vbCrLf
            End If
        Next
    End Sub
    ' 载入规则 雷达 国家
    Public Sub LoadRules(ByVal RulesFileName As String)

        Dim i As Integer
        ' Comments are stripped once here, so every later lookup works on comment-free text.
        Dim iRules As String = Regex.Replace(My.Computer.FileSystem.ReadAllText(RulesFileName), "\s*;.*[^" & vbCrLf & "]", "")
        Dim i2 As Int16 = 0
        ' Ini keeps only section headers and UIName lines, which is all the UIName lookups below
        ' need.
        Dim PosList As MatchCollection = Regex.Matches(iRules, "(\[.*\].*" & vbCrLf & "|UIName=.*" & vbCrLf & ")")
        Dim Ini As String = Nothing
        For i = 0 To PosList.Count - 1
            Ini = Ini + PosList.Item(i).Value
        Next

        ' Collects the IDs from three type sections into one list. Each header line is replaced by
        ' a line break, so those positions become empty entries that are skipped.
        Dim Lists() As String = Split(Regex.Replace(GetIniAllValue(iRules, "InfantryTypes") _
                                                     & vbCrLf & GetIniAllValue(iRules, "VehicleTypes") _
                                                     & vbCrLf & GetIniAllValue(iRules, "AircraftTypes"), "\[.*\].*" & vbCrLf, vbCrLf), vbCrLf)
        Dim sFile As String = Nothing : Dim IDStr As String = Nothing
        Dim sDescription As String = Nothing
        For i = 0 To UBound(Lists)
            If Lists(i) = "" Then Continue For
            If CSF = Nothing Then
                IDStr = GetIni(InfoFile, "Unit", Lists(i))
            Else
                sDescription = GetIni(Ini, Lists(i), "UIName")
                ' InStr's 0 compares equal to False. A UIName without ':' (or no UIName at all)
                ' falls back to InfoFile. Otherwise the lowercased UIName is looked up as a key in
                ' CSF, which GetIni matches case-insensitively anyway.
                If InStr(sDescription, ":") = False Then
                    IDStr = GetIni(InfoFile, "Unit", Lists(i))
                Else
                    IDStr = Lists(i) & " " & GetIni(CSF, "CSF", sDescription.ToLowerInvariant)
                End If
            End If
            If IDStr <> "" Then
                sFile = sFile & IDStr + vbCrLf
            Else
                ' With no name found, the bare ID is shown.
                sFile = sFile & Lists(i) + vbCrLf
            End If
        Next
        RulesFileUnit = Split(sFile, vbCrLf)
        sFile = Nothing : IDStr = Nothing
        sDescription = Nothing
        sFile = "<all>" & vbCrLf
        ' Replacing the header with a line break leaves Lists(0) empty, so starting at 1 skips
        ' only that. "<all>" is always the first country.
        Lists = Split(Regex.Replace(GetIniAllValue(iRules, "Countries"), "\[.*\].*" & vbCrLf, vbCrLf), vbCrLf)
        For i = 1 To UBound(Lists)
            If Lists(i) = "" Then Continue For
            sFile = sFile & Lists(i) + vbCrLf
        Next
        RulesFileCountries = Split(sFile, vbCrLf)

        Lists = Nothing

        sFile = Nothing
        ' The header is replaced with "", so the first building is Lists(0) and the loop starts at
        ' 0.
        Lists = Split(Regex.Replace(GetIniAllValue(iRules, "BuildingTypes"), "\[.*\].*" & vbCrLf, ""), vbCrLf)
        IDStr = Nothing
        sDescription = Nothing
        For i = 0 To UBound(Lists)
            If Lists(i) = "" Then Continue For
            If CSF = Nothing Then
                IDStr = GetIni(InfoFile, "Building", Lists(i))
            Else
                sDescription = GetIni(Ini, Lists(i), "UIName")
                If InStr(sDescription, ":") = False Then
                    IDStr = GetIni(InfoFile, "Building", Lists(i))
                Else
                    IDStr = GetIni(CSF, "CSF", sDescription.ToLowerInvariant)
                End If
            End If
            If IDStr <> "" Then
                ' i2 counts only non-empty entries, so the first building shown is "131072
                ' <name>", the next 131073, and so on.
                sFile = sFile + (i2 + 131072).ToString + " " + IDStr + vbCrLf
            Else
                sFile = sFile + (i2 + 131072).ToString + " " + Lists(i) + vbCrLf
            End If
            i2 += 1
        Next
        RulesFileBuildingTypes = Split(sFile, vbCrLf)
        sFile = Nothing : IDStr = Nothing
        sDescription = Nothing
        Lists = Nothing

        ' GetIniAllValue keeps the header line, so element 0 is "[Sides]". It is overwritten with
        ' InfoFile's [Sides] "0" value, and the other sides get an "index " prefix.
        RulesFileSides = Split(GetIniAllValue(iRules, "Sides").Trim, vbCrLf)
        RulesFileSides(0) = GetIni(InfoFile, "Sides", "0")
        For i = 1 To UBound(RulesFileSides)
            RulesFileSides(i) = i.ToString & " " & RulesFileSides(i)
        Next
        iRules = Nothing
        Dim TempPath As String = My.Computer.Registry.GetValue(My.Resources.Reg_Environment, My.Resources.Reg_Path_Temp, Nothing)
        ' From here on, errors are ignored, so a missing AITMP file or a failed message does not
        ' stop loading.
        On Error Resume Next
        My.Computer.FileSystem.DeleteFile(TempPath & "\AITMP", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        Info(My.Resources.Info_Having_Loaded_Rules_File & Settings.Default.RulesFilePth, 5000)
    End Sub
End Module
