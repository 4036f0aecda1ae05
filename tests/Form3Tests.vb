''' <summary>The game configurator, opened from the launcher's game settings button.</summary>
Public Class Form3Tests

    Private Function Open() As Form3
        Start().But_PrefGame.PerformClick()
        ' Pump lets the newly shown window run its load and fill the fields before they are read.
        Pump()
        Return Program.Forms.Form3
    End Function

    <Fact>
    Public Sub OpeningShowsTheIniValues()
        Dim configurator = Open()
        Try
            Assert.True(configurator.Visible)
            ' Each value comes from the INI files Start wrote: iSize W and H, the two map heights,
            ' and sD3DDevice, whose quotes stay in the text.
            Assert.Equal({"1280", "720", "60000", "25000", """Test Card"""},
                         {configurator.TextBox1.Text, configurator.TextBox2.Text, configurator.TextBox3.Text,
                          configurator.TextBox4.Text, configurator.TextBox5.Text})
            ' The order differs from the numbering: CheckBox2 follows bFull Screen=0, CheckBox1
            ' follows iPresentInterval=1 and CheckBox3 follows sMapCloudNIF=1.
            Assert.Equal({False, True, True}, {configurator.CheckBox2.Checked, configurator.CheckBox1.Checked, configurator.CheckBox3.Checked})
            ' The items come from sLanguage=ENGLISH, from fAudioMasterVolume=1.5000 shown as x1,5,
            ' and from uLockedTerrainLOD=3.
            Assert.Equal({"Английский", "x1,5", "3"}, {configurator.ComboBox2.SelectedItem, configurator.ComboBox1.SelectedItem, configurator.ComboBox3.SelectedItem})
        Finally
            ' The game settings button toggles the configurator, so this click closes it, as the
            ' assertion after the block checks.
            Program.Forms.Form1.But_PrefGame.PerformClick()
        End Try
        Assert.False(Program.Forms.Form3.Visible)
    End Sub

    <Fact>
    Public Sub EachEditWritesItsKeyToItsFile()
        Dim configurator = Open()
        Try
            ' The size and fullscreen keys are written to IniSkyPre, and the later keys in this
            ' test go to IniSky.
            configurator.TextBox1.Text = "1920"
            configurator.TextBox2.Text = "1080"
            Raise(configurator.CheckBox2, "OnClick")
            Assert.Equal({"1920", "1080", "1"}, {LoadIni("Display", "iSize W", IniSkyPre), LoadIni("Display", "iSize H", IniSkyPre),
                                                 LoadIni("Display", "bFull Screen", IniSkyPre)})

            ' CheckBox1 starts checked, so this click clears it and writes iPresentInterval=0.
            Raise(configurator.CheckBox1, "OnClick")
            Choose(configurator.ComboBox2, "Русский")
            configurator.TextBox3.Text = "80000"
            configurator.TextBox4.Text = "30000"
            ' CheckBox3 writes 0 when it is cleared and 1 when it is checked again, as the next
            ' two assertions show.
            Raise(configurator.CheckBox3, "OnClick")
            Assert.Equal({"0", "RUSSIAN", "80000", "30000", "0"},
                         {LoadIni("Display", "iPresentInterval", IniSky), LoadIni("General", "sLanguage", IniSky),
                          LoadIni("MapMenu", "fMapWorldMaxHeight", IniSky), LoadIni("MapMenu", "fMapWorldMinHeight", IniSky),
                          LoadIni("MapMenu", "sMapCloudNIF", IniSky)})
            Raise(configurator.CheckBox3, "OnClick")
            Assert.Equal("1", LoadIni("MapMenu", "sMapCloudNIF", IniSky))

            ' The comma label x2,5 becomes 2.5000, with a point and four decimals, in the master
            ' volume and in all eight fVal keys.
            Choose(configurator.ComboBox1, "x2,5")
            For Each key In {"fAudioMasterVolume", "fVal0", "fVal1", "fVal2", "fVal3", "fVal4", "fVal5", "fVal6", "fVal7"}
                Assert.Equal("2.5000", LoadIni("AudioMenu", key, IniSkyPre))
            Next
            ' One choice sets both LOD keys to the same value.
            Choose(configurator.ComboBox3, "7")
            Assert.Equal({"7", "7"}, {LoadIni("MapMenu", "uLockedObjectMapLOD", IniSky), LoadIni("MapMenu", "uLockedTerrainLOD", IniSky)})
        Finally
            configurator.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SizeAndZoomFieldsTakeDigitsAndBackspaceOnly()
        Dim configurator = Open()
        Try
            For Each field In {configurator.TextBox1, configurator.TextBox2, configurator.TextBox3, configurator.TextBox4}
                ' ChrW(8) is Backspace. Setting Handled to True is how a field rejects a key, so
                ' only x and minus come back handled.
                For Each key In {"7"c, ChrW(8), "x"c, "-"c}
                    Dim press As New KeyPressEventArgs(key)
                    Raise(field, "OnKeyPress", press)
                    Assert.Equal(key = "x"c Or key = "-"c, press.Handled)
                Next
            Next
        Finally
            configurator.Close()
        End Try
    End Sub

    <Fact>
    Public Sub IniButtonsOpenTheFilesInNotepadPlusPlusOrNotepad()
        Dim configurator = Open()
        Try
            configurator.But_Sky.PerformClick()
            ' Started returns the logged program path and its arguments; the INI path is the only
            ' argument, followed by the line feed that ends the entry.
            Assert.EndsWith("/Notepad++/Notepad++.exe " & IniSky & vbLf, Started(5000))
            configurator.But_SkyPre.PerformClick()
            Assert.EndsWith("/Notepad++/Notepad++.exe " & IniSkyPre & vbLf, Started(5000))

            ' Without Notepad++ they turn to Notepad, which is not on this machine.
            NppPath = Nothing
            ' With NppPath cleared the button starts Notepad instead, and Process.Start raises
            ' Win32Exception when that program is absent.
            Assert.IsType(Of ComponentModel.Win32Exception)(Record.Exception(Sub() configurator.But_Sky.PerformClick()))
        Finally
            configurator.Close()
        End Try
    End Sub

End Class
