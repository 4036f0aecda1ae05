''' <summary>The launcher's buttons start the game, its tools and Explorer; its window snaps.</summary>
Public Class LaunchTests

    <Fact>
    Public Sub GameButtonStartsTheGameOrTheScriptExtender()
        ' When a key appears twice, the line Start puts before the defaults wins, so these two
        ' starts pick TESV.exe and skse_loader.exe.
        Start("Use SKSE=False").But_Game.PerformClick()
        ' The /+ accepts one or more slashes before the file name, and the space before the end
        ' stands for the empty argument list.
        Assert.Matches("Skyrim/+TESV\.exe $", Started(5000))

        Start("Use SKSE=True").But_Game.PerformClick()
        Assert.Matches("Skyrim/+skse_loader\.exe $", Started(5000))

        ' A file named SMC.exe in the game folder gives the launcher its SMC button; the Finally
        ' removes it so later starts don't find it.
        File.Copy(StandIn(), SkyPath & "SMC.exe")
        Try
            Start().But_Smc.PerformClick()
            Assert.Matches("Skyrim/+SMC\.exe $", Started(5000))
        Finally
            File.Delete(SkyPath & "SMC.exe")
        End Try
    End Sub

    <Fact>
    Public Sub ToolButtonsStartTheirPrograms()
        Dim launcher = Start("Tes5Edit=" & StandIn())
        launcher.But_T5e.PerformClick()
        Assert.Equal(StandIn() & " " & vbLf, Started(5000))

        ' FNIS=User from the defaults selects the Users tool, and Modder selects the Modders tool.
        launcher.But_Fnis.PerformClick()
        Assert.Matches("GenerateFNIS_for_Users/GenerateFNISforUsers\.exe $", Started(5000))
        launcher = Start("FNIS=Modder")
        launcher.But_Fnis.PerformClick()
        Assert.Matches("GenerateFNIS_for_Modders/generatefnisformodders\.exe $", Started(5000))
        launcher = Start("FNIS=None")
        launcher.But_Fnis.PerformClick()
        ' Any other FNIS value starts nothing, so the log stays empty for the second the test
        ' waits.
        Assert.Equal("", Started(1000))

        ' Mod Worker is looked for in AppPath and started by its full path.
        File.Copy(StandIn(), AppPath & "/Mod Worker.exe")
        Try
            launcher.But_ModWork.PerformClick()
            Assert.Equal(AppPath & "/Mod Worker.exe " & vbLf, Started(5000))
        Finally
            File.Delete(AppPath & "/Mod Worker.exe")
        End Try
    End Sub

    <Fact>
    Public Sub GameFolderButtonStartsExplorerWithTheGameFolder()
        Start().But_FolSky.PerformClick()
        Assert.Matches("/Explorer .*/Skyrim/$", Started(5000))
    End Sub

    <Fact>
    Public Sub WindowsSnapToTheWorkingAreasLeftAndTopEdges()
        Dim launcher = Start()
        Dim area = Screen.PrimaryScreen.WorkingArea
        ' Offsets of 7 and 10 pixels from the working area's corner snap to that corner, while 20
        ' and 20 leave the position as set.
        launcher.Location = New Drawing.Point(area.Left + 7, area.Top + 10)
        Assert.Equal(area.Location, launcher.Location)
        launcher.Location = New Drawing.Point(area.Left + 20, area.Top + 20)
        Assert.Equal(New Drawing.Point(area.Left + 20, area.Top + 20), launcher.Location)

        ' Form3 snaps the same way.
        Dim configurator = Program.Forms.Form3
        configurator.Show()
        Try
            configurator.Location = New Drawing.Point(area.Left + 7, area.Top + 10)
            Assert.Equal(area.Location, configurator.Location)
        Finally
            configurator.Close()
        End Try
    End Sub

End Class
