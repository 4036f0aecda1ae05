''' <summary>LoadIni and SaveIni, through the INI functions that Module1 declares.</summary>
Public Class IniTests

    ''' <summary>
    ''' The file sits in ConfPath beside the game INI files but has its own name, so these tests
    ''' leave those files alone.
    ''' </summary>
    Private ReadOnly Ini As String = ConfPath & "\IniTests.ini"

    <Fact>
    Public Sub MissingOrEmptyKeyGivesAnEmptyString()
        Directory.CreateDirectory(ConfPath)
        ' iSize H is present but empty, bFull Screen is absent, and the third read names a file
        ' that does not exist; all three give an empty string.
        File.WriteAllText(Ini, "[Display]" & vbCrLf & "iSize W=1280" & vbCrLf & "iSize H=" & vbCrLf)
        Assert.Equal("", LoadIni("Display", "iSize H", Ini))
        Assert.Equal("", LoadIni("Display", "bFull Screen", Ini))
        Assert.Equal("", LoadIni("Display", "iSize W", Ini & ".absent"))
    End Sub

    <Fact>
    Public Sub WrittenKeysReadBackAndKeepTheRest()
        Directory.CreateDirectory(ConfPath)
        ' Deleting the file first keeps the exact line check below independent of earlier runs.
        File.Delete(Ini)
        SaveIni("Display", "1280", "iSize W", Ini)
        SaveIni("Display", "720", "iSize H", Ini)
        SaveIni("General", "ENGLISH", "sLanguage", Ini)
        ' Rewriting an existing key changes its line in place, so the order stays as first
        ' written; lookups ignore case in both section and key.
        SaveIni("Display", "1920", "iSize W", Ini)

        Assert.Equal("1920", LoadIni("Display", "iSize W", Ini))
        Assert.Equal("720", LoadIni("display", "ISIZE H", Ini))
        Assert.Equal("ENGLISH", LoadIni("General", "sLanguage", Ini))
        Assert.Equal({"[Display]", "iSize W=1920", "iSize H=720", "[General]", "sLanguage=ENGLISH"}, File.ReadAllLines(Ini))
    End Sub

    <Fact>
    Public Sub ValueLongerThanTheBufferIsCut()
        Directory.CreateDirectory(ConfPath)
        SaveIni("General", New String("x"c, 300), "sLong", Ini)
        ' Reading back stops at 254 of the 300 characters, so longer values do not survive a round
        ' trip.
        Assert.Equal(New String("x"c, 254), LoadIni("General", "sLong", Ini))
    End Sub

End Class
