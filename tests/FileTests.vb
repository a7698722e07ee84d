''' <summary>Saving the AI file, and loading a rules file and a string table.</summary>
Public Class FileTests
    <Fact>
    Public Sub SaveFileWritesTheSectionsBackInOrder()
        ' SaveFile writes to whatever path FileName holds, so the test aims it into its own
        ' folder.
        FileName = Path.Combine(Ui.Folder, "saved.ini")
        Directory.CreateDirectory(Ui.Folder)
        TaskForcesList = "[TaskForces]" & vbCrLf & "0A000001-G" & vbCrLf & vbCrLf & "0A000002-G" & vbCrLf
        ' Trailing line breaks leave a run of blank lines to collapse, and é checks the
        ' Windows-1252 encoding.
        TaskForces = "[0A000001-G]" & vbCrLf & "Name=Café" & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        ScriptTypesList = "[ScriptTypes]" & vbCrLf
        ScriptTypes = ""
        TeamTypesList = "[TeamTypes]" & vbCrLf & "0C000001-G" & vbCrLf
        TeamTypes = "[0C000001-G]" & vbCrLf & "Name=T" & vbCrLf & vbCrLf & vbCrLf
        AITriggerTypes = "[AITriggerTypes]" & vbCrLf & "0D000001-G=x"
        Other = "[Digest]" & vbCrLf & "1=d"
        Dim Saver As New clsMultiThreading
        ' Besides the numbering, the read-back shows no line break after the last section, and
        ' AITriggerTypes and Other written as given.
        Saver.SaveFile()
        ' A blank list line keeps its number, so 0A000002-G stays entry 2. Runs of blank lines
        ' become one.
        Assert.Equal(Join({"[TaskForces]", "0=0A000001-G", "2=0A000002-G", "", "[0A000001-G]", "Name=Café", "",
                           "[ScriptTypes]", "", "[TeamTypes]", "0=0C000001-G", "", "[0C000001-G]", "Name=T", "",
                           "[AITriggerTypes]", "0D000001-G=x", "[Digest]", "1=d"}, vbCrLf),
                     File.ReadAllText(FileName, Text.Encoding.GetEncoding("Windows-1252")))
    End Sub

    <Fact>
    Public Sub LoadRulesNamesUnitsBuildingsCountriesAndSides()
        CSF = Nothing
        ' Run starts the main window on first use, which must load the information file that the
        ' names below come from.
        Ui.Run(Sub() Assert.NotNull(InfoFile))
        Ui.LoadRulesFile()
        ' Without a string table the names come from the information file.
        Assert.Equal({"E1 美国大兵", "E2 动员兵", "MTNK 灰熊坦克", "ORCA 入侵者战机", ""}, RulesFileUnit)
        ' Buildings are numbered from 131072 by their place in the list, GAPOWR at 0 giving
        ' 131072; only the side list lacks a trailing empty entry.
        Assert.Equal({"131072 盟军发电厂", "131073 盟军兵营", ""}, RulesFileBuildingTypes)
        Assert.Equal({"<all>", "Americans", "Russians", ""}, RulesFileCountries)
        Assert.Equal({"0 所有阵营", "1 GDI", "2 Nod"}, RulesFileSides)
        ' With one, a unit whose UIName is a label takes the label's text.
        CSF = "[CSF]" & vbCrLf & "Name:E1=Rifleman" & vbCrLf
        Ui.LoadRulesFile()
        Assert.Equal("E1 Rifleman", RulesFileUnit(0))
        ' E2 has no UIName in the rules, so it keeps the information file's name.
        Assert.Equal("E2 动员兵", RulesFileUnit(1))
        CSF = Nothing
    End Sub

    <Fact>
    Public Sub LoadCsfReadsEveryLabel()
        Dim Table As New MemoryStream
        Dim Writer As New BinaryWriter(Table)
        Writer.Write(Text.Encoding.ASCII.GetBytes(" FSC"))
        Writer.Write(New Byte(19) {})
        For Each Entry As String() In {New String() {"Name:E1", "美国大兵"}, New String() {"Name:E2", "two" & vbCrLf & "lines"}}
            Writer.Write(Text.Encoding.ASCII.GetBytes(" LBL"))
            Writer.Write(1)
            Writer.Write(Entry(0).Length)
            Writer.Write(Text.Encoding.ASCII.GetBytes(Entry(0)))
            Writer.Write(Text.Encoding.ASCII.GetBytes(" RTS"))
            Writer.Write(Entry(1).Length)
            ' Each UTF-16 byte is stored as 255 minus itself, so LoadCSF must invert every byte to
            ' read the text.
            For Each Part As Byte In Text.Encoding.Unicode.GetBytes(Entry(1))
                Writer.Write(CByte(255 - Part))
            Next
        Next
        Dim TablePath As String = Path.Combine(Path.GetTempPath(), "Ra2AIEdit.Tests.csf")
        File.WriteAllBytes(TablePath, Table.ToArray())
        LoadCSF(TablePath)
        ' The line break in E2's text becomes a space, keeping each label on one INI line.
        Assert.Equal("[CSF]" & vbCrLf & "Name:E1=美国大兵" & vbCrLf & "Name:E2=two lines" & vbCrLf, CSF)
        ' The lowercase key still finds Name:E2, so lookups ignore case.
        Assert.Equal("two lines", GetIni(CSF, "CSF", "name:e2"))
        CSF = Nothing
    End Sub
End Class
