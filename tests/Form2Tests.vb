''' <summary>The program settings window, opened from the launcher's settings button.</summary>
Public Class Form2Tests

    <Fact>
    Public Sub ToolPathSetInForm2ShowsItsButtonOnTheNextTick()
        Dim launcher = Start()
        ' Height 0 is how the tool column hides a tool with no path set, and Start writes no
        ' Tes5Edit line.
        Assert.Equal(0, launcher.But_T5e.Height)

        launcher.But_PrefProg.PerformClick()
        Try
            Assert.True(Program.Forms.Form2.Visible)
            ' Setting Text raises TextChanged, whose handler saves the value under the box's Tag
            ' key (here Tes5Edit) and reloads the globals, so the INI already holds the value when
            ' the next line reads it.
            Program.Forms.Form2.TextBox2.Text = StandIn()
            Assert.Equal(StandIn(), LoadIni("Skyrim", "Tes5Edit", IniLaunSet))
            ' The 1.5 seconds give the launcher's Timer1 time to tick and give the button its
            ' 30-pixel height.
            Pump(1500)
            Assert.Equal(30, launcher.But_T5e.Height)
        Finally
            ' The settings button toggles, so a second click hides Form2 and stops Timer1; the
            ' Finally makes that happen even when an assertion fails.
            launcher.But_PrefProg.PerformClick()
        End Try
        Assert.False(Program.Forms.Form2.Visible)
        Assert.False(launcher.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ChoicesAreWrittenAsTheLauncherReadsThem()
        Start()
        Dim settings = Program.Forms.Form2
        settings.Show()
        Try
            Pump()
            Assert.False(settings.CheckBox1.Checked)
            ' CheckBox.OnClick flips Checked before it raises Click, so the handler saves True on
            ' the first raise and False on the second.
            Raise(settings.CheckBox1, "OnClick")
            Assert.Equal("True", SKSE)
            Raise(settings.CheckBox1, "OnClick")
            Assert.Equal("False", SKSE)

            ' Choose raises SelectionChangeCommitted itself, because setting SelectedItem from
            ' code does not raise it.
            Choose(settings.ComboBox1, "Для моддеров")
            Choose(settings.ComboBox2, "Справа")
            Choose(settings.ComboBox3, "Снизу")
            Assert.Equal({"Modder", "Right", "Bottom"}, {FNIS, PosPan, PosButY})
            Choose(settings.ComboBox1, "Для пользователей")
            Choose(settings.ComboBox2, "Слева")
            Choose(settings.ComboBox3, "Сверху")
            Assert.Equal({"User", "Left", "Top"}, {FNIS, PosPan, PosButY})
        Finally
            settings.Close()
        End Try
    End Sub

End Class
