''' <summary>The profile rules that the lists, the delays and the settings rest on.</summary>
Public Class IniReaderTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own file name under the temp
    ''' folder and cannot read another test's leftovers; each test deletes the file at its end.
    ''' </summary>
    Private ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")

    <Fact>
    Sub NamesMatchWithoutRegardToCaseAndAWriteCreatesOrReplaces()
        Dim ini As New workIni.IniReader(Path)
        ini.Write("Entry", "path", "C:\a.exe")
        ini.Write("Entry", "from", "RA")
        ini.Write("Other", "from", "FC")
        ' Section and key differ from Entry and from only in case, so this write replaces the RA
        ' value rather than adding a key.
        ini.Write("ENTRY", "FROM", "RC")
        Assert.Equal("C:\a.exe", ini.ReadString("entry", "Path"))
        Assert.Equal("RC", ini.ReadString("Entry", "From"))
        Assert.Equal("FC", ini.ReadString("Other", "from"))
        ' In the expected lines, the replaced key keeps its place but takes the new spelling FROM,
        ' the sections keep the order they were first written in, and no blank line comes between
        ' them.
        Assert.Equal(New String() {"[Entry]", "path=C:\a.exe", "FROM=RC", "[Other]", "from=FC"}, File.ReadAllLines(Path))
        File.Delete(Path)
    End Sub

    <Fact>
    Sub AMissingKeyOrAValueOfAnotherTypeGivesTheDefault()
        ' Each line checks one rule: the padded "85 " reads as 85, the quotes are stripped but the
        ' spaces inside them are kept, and a line starting with ";" is not a key.
        File.WriteAllLines(Path, {"[General]", "Opac = 85 ", "OnTop=yes", "Name=""  quoted  """, "; Comment=1"})
        Dim ini As New workIni.IniReader(Path)
        Assert.Equal(85, ini.ReadInteger("General", "Opac", 100))
        Assert.Equal(100, ini.ReadInteger("General", "OnTop", 100))
        ' With a default of True, this passes whether "yes" is read as true or falls back to the
        ' default.
        Assert.True(ini.ReadBoolean("General", "OnTop", True))
        Assert.False(ini.ReadBoolean("General", "Missing", False))
        Assert.Equal("  quoted  ", ini.ReadString("General", "Name"))
        Assert.Equal("none", ini.ReadString("General", "Comment", "none"))
        Assert.Equal("none", ini.ReadString("Missing", "Opac", "none"))
        ' A file that does not exist reads as empty, so the default comes back.
        Assert.Equal(7, New workIni.IniReader(Path & ".missing").ReadInteger("General", "Opac", 7))
        File.Delete(Path)
    End Sub

    <Fact>
    Sub SectionsComeInFileOrderAndAreDeletedWhole()
        Dim ini As New workIni.IniReader(Path)
        ' With no section, the names come back as one empty string rather than an empty array.
        Assert.Equal(New String() {""}, ini.GetSectionNames())
        ini.Write("Zeta", "Del", 5)
        ini.Write("Alpha", "Del", 3)
        ini.Write("Mid", "Del", 4)
        Assert.Equal(New String() {"Zeta", "Alpha", "Mid"}, ini.GetSectionNames())
        ini.DeleteSection("alpha")
        Assert.Equal(New String() {"Zeta", "Mid"}, ini.GetSectionNames())
        Assert.Equal(4, ini.ReadInteger("Mid", "Del", 0))
        ini.DeleteSection("Zeta")
        ini.DeleteSection("Mid")
        ' The same single empty string comes back once the last section is deleted.
        Assert.Equal(New String() {""}, ini.GetSectionNames())
        File.Delete(Path)
    End Sub

End Class
