''' <summary>The INI text functions of the module, which every editor rests on.</summary>
Public Class IniTests
    Private Shared Function Lines(ByVal ParamArray Text() As String) As String
        Return Join(Text, vbCrLf)
    End Function

    Private ReadOnly File As String = Lines("[Foo]", "a=1 ;note", "; whole line", "b=x=y", "", "[FooBar]", "c=3", "a=9")

    <Fact>
    Public Sub ReadsSectionsAndValues()
        ' Section names match ignoring case but in full, and the returned section drops inline
        ' comments, whole comment lines and blank lines.
        Assert.Equal(Lines("[Foo]", "a=1", "b=x=y"), GetSection(File, "foo"))
        Assert.Null(GetSection(File, "Fo"))
        Assert.Equal("1", GetIni(File, "Foo", "a"))
        Assert.Equal("x=y", GetIni(File, "Foo", "b"))
        ' c stands only in the later section [FooBar].
        Assert.Null(GetIni(File, "Foo", "c"))
        ' [FooBar] is a separate section with its own a.
        Assert.Equal("9", GetIni(File, "FooBar", "a"))
    End Sub

    <Fact>
    Public Sub ListsKeysValuesAndParts()
        Assert.Equal(Lines("[Foo]", "a", "b"), GetIniAllKey(File, "Foo"))
        Assert.Equal(Lines("[FooBar]", "3", "9"), GetIniAllValue(File, "FooBar"))
        ' GetPart returns each section the list names, here with two line breaks after its last
        ' line.
        Assert.Equal(Lines("[FooBar]", "c=3", "a=9", "", ""), GetPart(File, Lines("[List]", "FooBar", "")))
    End Sub

    <Fact>
    Public Sub SetIniReplacesAddsAndAppends()
        ' [A] holds the same k=2 line as [B], which only [B] changes.
        Dim Text As String = Lines("[A]", "k=2", "", "[B]", "k=2")
        ' SetINI edits Text in place: it replaces a value, adds a key at the end of its section
        ' before the blank line, and appends a missing section.
        SetINI(Text, "B", "k", "5")
        SetINI(Text, "A", "n", "6")
        SetINI(Text, "C", "k", "7")
        Assert.Equal(Lines("[A]", "k=2", "n=6", "", "[B]", "k=5", "[C]", "k=7"), Text)
    End Sub

    <Fact>
    Public Sub DeleteIniAppRemovesTheSection()
        ' The removed section's lines leave empty lines behind rather than vanishing.
        Assert.Equal(Lines("[A]", "k=1", "", "", "", "[C]"), DeleteIniApp(Lines("[A]", "k=1", "", "[B]", "k=2", "", "[C]"), "B"))
    End Sub

    <Fact>
    Public Sub ConvertsHexAndDecimal()
        ' Hex is read in either case and empty text gives 0; output is upper case, and 0 gives
        ' empty text.
        Assert.Equal(31L, HEX_to_DEC("1f"))
        Assert.Equal(0L, HEX_to_DEC(""))
        Assert.Equal("1F", DEC_to_HEX(31))
        Assert.Equal("", DEC_to_HEX(0))
    End Sub

    <Fact>
    Public Sub RepeatFindsEveryListedName()
        TaskForcesList = Lines("[TaskForces]", "0A000001-G", "")
        ScriptTypesList = Lines("[ScriptTypes]", "0B000001-G", "")
        TeamTypesList = Lines("[TeamTypes]", "0C000001-G", "")
        AITriggerTypes = Lines("[AITriggerTypes]", "0D000001-G=a,b")
        For Each Name As String In {"0A000001-G", "0B000001-G", "0C000001-G", "0D000001-G"}
            ' Repeat finds a name in any of the three lists or among the trigger keys.
            Assert.True(Repeat(Name), Name)
        Next
        Assert.False(Repeat("0E000001-G"))
    End Sub
End Class
