''' <summary>
''' The rules of the settings store that every job rests on.
''' </summary>
Public Class INIDateiTests
    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own temporary file, which
    ''' does not exist yet.
    ''' </summary>
    Private ReadOnly Ini As New INIDatei With {.Pfad = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")}

    <Fact>
    Sub MissingFileSectionOrKeyGivesTheDefault()
        Assert.Equal("none", Ini.WertLesen("Info", "max", "none", 1024))
        Ini.WertSchreiben("Info", "max", "3")
        Assert.Equal("none", Ini.WertLesen("Classes", "max", "none", 1024))
        Assert.Equal("none", Ini.WertLesen("Info", "min", "none", 1024))
        Assert.Equal("3", Ini.WertLesen("info", "MAX", "none", 1024))
        Ini.WertSchreiben("Info", "Name", "Circle")
        ' A size of 4 leaves room for 3 characters, so Circle reads as Cir.
        Assert.Equal("Cir", Ini.WertLesen("Info", "Name", "none", 4))
    End Sub

    <Fact>
    Sub WritingAKeyKeepsEveryOtherLine()
        File.WriteAllLines(Ini.Pfad, {"; note", "[1]", "Name = Dot", "R=1", "", "[2]", "Name=Ring"})
        ' Integer arguments are turned into strings. The key match ignores case, and the line is
        ' rewritten with the new spelling, r=200.
        Ini.WertSchreiben(1, "r", 200)
        ' A new key goes after the section's last key, before the blank line.
        Ini.WertSchreiben(1, "G", 0)
        Ini.WertSchreiben("Info", "max", 2)
        Assert.Equal({"; note", "[1]", "Name = Dot", "r=200", "G=0", "", "[2]", "Name=Ring", "[Info]", "max=2"}, File.ReadAllLines(Ini.Pfad))
        Assert.Equal("Dot", Ini.WertLesen(1, "Name", "", 1024))
    End Sub

    <Fact>
    Sub DeletingASectionLeavesTheRest()
        File.WriteAllLines(Ini.Pfad, {"[1]", "Name=Dot", "[2]", "Name=Ring", "[3]", "Name=Cross"})
        Ini.SektionLöschen(2)
        Ini.SektionLöschen(5)
        Assert.Equal({"[1]", "Name=Dot", "[3]", "Name=Cross"}, File.ReadAllLines(Ini.Pfad))
    End Sub
End Class
