''' <summary>The start: settings, the layout of the launcher and its tool column.</summary>
Public Class StartTests

    <Fact>
    Public Sub LoadSettingsFillsTheGlobalsFromTheIniFilesAndTheRegistry()
        ' The given lines come before the defaults, and T5ePath is read from the Tes5Edit key.
        Start("PosPan=Right", "PosButY=Bottom", "Tes5Edit=C:\Tools\TES5Edit.exe")

        Assert.Equal({"False", "User", "Right", "Bottom", "C:\Tools\TES5Edit.exe"}, {SKSE, FNIS, PosPan, PosButY, T5ePath})
        ' These follow, in order, the keys Start writes to the game INI files: for example 1.5000
        ' comes from fAudioMasterVolume, and the device name keeps its quotes.
        Assert.Equal({"ENGLISH", "1", "1280", "720", "0", "1.5000", "60000", "3", "1", """Test Card"""},
                     {GamLan, VerSin, WinWid, WinHei, FulScr, GamSou, ViewMax, MapDet, MapClouds, MyDisp})
        ' The three install folders are read from the registry, not from Settings.ini; SkyPath
        ' keeps a trailing slash and the other two do not.
        Assert.EndsWith("/Skyrim/", SkyPath)
        Assert.EndsWith("/Notepad++", NppPath)
        Assert.EndsWith("/Steam", SteamPath)
    End Sub

    <Fact>
    Public Sub FormLoadPlacesThePanelsBySettings()
        ' Closing Form1 makes the next Start show a fresh window, so Form1_Load reads the panel
        ' settings again.
        Program.Forms.Form1.Close()
        Dim launcher = Start("PosPan=Right", "PosButY=Bottom")
        ' Right and Bottom put Panel1 at 394 and Panel2 at left 12, top 373; Left and Top give 12,
        ' 524 and 12, so the panels trade sides.
        Assert.Equal({394, 12, 373}, {launcher.Panel1.Left, launcher.Panel2.Left, launcher.Panel2.Top})

        launcher.Close()
        launcher = Start("PosPan=Left", "PosButY=Top")
        Assert.Equal({12, 524, 12}, {launcher.Panel1.Left, launcher.Panel2.Left, launcher.Panel2.Top})
    End Sub

    <Fact>
    Public Sub FormLoadShowsTheBackgroundThatSettingsNameWhileAnotherProgramReadsIt()
        Dim background = ConfPath & "\Background.png"
        Directory.CreateDirectory(ConfPath)
        ' A 3 by 2 PNG, whose size is checked once it is loaded.
        Using picture As New Drawing.Bitmap(3, 2), stream As FileStream = File.Create(background)
            picture.Save(stream, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' This stream stays open with read sharing for the whole start, so the background must
        ' load while another handle reads the file, and no message box may appear.
        Using viewer As New FileStream(background, FileMode.Open, FileAccess.Read, FileShare.Read)
            Program.Forms.Form1.Close()
            Dim launcher As Form1 = Nothing
            Assert.Equal("", MessagesShown(Sub() launcher = Start("Background=" & background)))
            Assert.Equal(New Drawing.Size(3, 2), launcher.BackgroundImage.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ToolColumnShowsPresentToolsAndClosesUpOverMissingOnes()
        Dim launcher = Start("Tes5Edit=" & StandIn(), "EspLocal=" & SkyPath & "missing.exe")

        Assert.Equal(30, launcher.But_CreKit.Height)
        ' A present tool is 30 pixels tall and the next button sits 31 pixels lower, leaving a
        ' one-pixel gap.
        Assert.Equal(launcher.But_CreKit.Top + 31, launcher.But_T5e.Top)
        Assert.Equal(30, launcher.But_T5e.Height)
        Assert.Equal(launcher.But_T5e.Top + 31, launcher.But_Esp.Top)
        ' A path to a missing file gets height 0, and the next button takes the same top, so the
        ' column closes up.
        Assert.Equal(0, launcher.But_Esp.Height)
        Assert.Equal(launcher.But_Esp.Top, launcher.But_WBash.Top)
        ' The tooltip names the tool's path.
        Assert.Contains(StandIn(), launcher.ToolTip1.GetToolTip(launcher.But_T5e))
    End Sub

    <Fact>
    Public Sub MemoryCleanerTakesTheGameButtonsPlace()
        Dim launcher = Start()
        ' Without SMC.exe the game button is 45 pixels tall and the SMC button is hidden.
        Assert.Equal(45, launcher.But_Game.Height)
        Assert.False(launcher.But_Smc.Visible)

        File.Copy(StandIn(), SkyPath & "SMC.exe")
        Try
            ' LoadButtons is run again by hand so the launcher sees the new file; the game button
            ' then collapses to 0 and the SMC button takes its place.
            LoadButtons()
            Assert.Equal(0, launcher.But_Game.Height)
            Assert.True(launcher.But_Smc.Visible)
            Assert.Equal(launcher.But_Game.Top, launcher.But_Smc.Top)
        Finally
            File.Delete(SkyPath & "SMC.exe")
        End Try
    End Sub

End Class
