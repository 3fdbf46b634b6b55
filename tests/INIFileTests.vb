''' <summary>
''' Checks INIFile.SetValue against real files. Keys set in a new file are listed under one new
''' section in the order they were set. Section and key names match regardless of case, and a
''' matched line is rewritten with the caller's spelling. Other sections, comments and blank lines
''' stay where they were.
''' </summary>
Public Class INIFileTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with its own empty folder.
    ''' </summary>
    Private ReadOnly file As String = IO.Path.Combine(NewFolder(), "SETTINGS.INI")

    <Fact>
    Public Sub NewFileGetsSectionWithKeysInOrder()
        INIFile.INIFile.SetValue("main", "screensaver", "enable", file)
        INIFile.INIFile.SetValue("main", "screensavertimeout", "9", file)
        INIFile.INIFile.SetValue("main", "font", "Normal", file)
        INIFile.INIFile.SetValue("main", "web", "http://localhost", file)
        Assert.Equal({"[main]", "screensaver=enable", "screensavertimeout=9", "font=Normal", "web=http://localhost"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub SettingKeyAgainReplacesItsValueOnly()
        INIFile.INIFile.SetValue("main", "screensaver", "enable", file)
        INIFile.INIFile.SetValue("main", "font", "Normal", file)
        INIFile.INIFile.SetValue("MAIN", "Screensaver", "disable", file)
        Assert.Equal({"[main]", "Screensaver=disable", "font=Normal"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub OtherSectionIsKeptAndMissingSectionIsAdded()
        IO.File.WriteAllLines(file, {"; settings", "[video]", "font = Big", ""})
        INIFile.INIFile.SetValue("main", "font", "Small", file)
        INIFile.INIFile.SetValue("video", "mode", "vga", file)
        ' mode=vga goes before the blank line because sectionEnd only moves past non-blank lines.
        ' The missing [main] section is appended at the end.
        Assert.Equal({"; settings", "[video]", "font = Big", "mode=vga", "", "[main]", "font=Small"}, IO.File.ReadAllLines(file))
    End Sub

End Class
