''' <summary>
''' Program settings: edits the [Skyrim] section of Settings.ini. Each change is saved at once and
''' reloaded with LoadSettings, so the launcher's Timer1 shows a newly set tool on its next tick.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Shows the current values each time the window is activated. Setting a path field raises
    ''' its TextChanged, which writes the value back.
    ''' </summary>
    Private Sub Form2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If SKSE = "True" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If FNIS = "User" Then
            ComboBox1.SelectedItem = "Для пользователей"
        ElseIf FNIS = "Modder" Then
            ComboBox1.SelectedItem = "Для моддеров"
        End If
        If PosPan = "Right" Then
            ComboBox2.SelectedItem = "Справа"
        Else
            ComboBox2.SelectedItem = "Слева"
        End If
        If PosButY = "Bottom" Then
            ComboBox3.SelectedItem = "Снизу"
        Else
            ComboBox3.SelectedItem = "Сверху"
        End If
        TextBox1.Text = BGPath
        TextBox2.Text = T5ePath
        TextBox3.Text = EspPath
        TextBox4.Text = ScrPath
        TextBox5.Text = SetMenPath
        TextBox6.Text = UnfPath
        TextBox7.Text = MulXwmPath
        TextBox8.Text = ModOptPath

    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click

        If CheckBox1.Checked = True Then
            SaveIni("Skyrim", "True", "Use SKSE", IniLaunSet)
        Else
            SaveIni("Skyrim", "False", "Use SKSE", IniLaunSet)
        End If
        LoadSettings()

    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted

        If ComboBox1.SelectedItem = "Для пользователей" Then
            SaveIni("Skyrim", "User", "FNIS", IniLaunSet)
        ElseIf ComboBox1.SelectedItem = "Для моддеров" Then
            SaveIni("Skyrim", "Modder", "FNIS", IniLaunSet)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' The two panel positions are read by Form1_Load, so they take effect on the next start.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted

        If ComboBox2.SelectedItem = "Справа" Then
            SaveIni("Skyrim", "Right", "PosPan", IniLaunSet)
        Else
            SaveIni("Skyrim", "Left", "PosPan", IniLaunSet)
        End If
        LoadSettings()

    End Sub

    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted

        If ComboBox3.SelectedItem = "Снизу" Then
            SaveIni("Skyrim", "Bottom", "PosButY", IniLaunSet)
        Else
            SaveIni("Skyrim", "Top", "PosButY", IniLaunSet)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Each path field keeps its Settings.ini key in its Tag.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged,
        TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, TextBox6.TextChanged,
        TextBox7.TextChanged, TextBox8.TextChanged

        SaveIni("Skyrim", sender.Text, sender.Tag, IniLaunSet)
        LoadSettings()

    End Sub

    Private Sub BrowseFile(ByVal Box As TextBox, ByVal Filter As String)

        OpenFileDialog1.Filter = Filter
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Box.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BrowseFile(TextBox1, "Изображения (*.png, *.jpg)|*.png;*.jpg")
    End Sub

    ''' <summary>
    ''' The tool buttons all pick a program.
    ''' </summary>
    Private Sub ButtonTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click,
        Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click

        BrowseFile(Panel1.Controls("TextBox" & Mid(sender.Name, 7)), "Программы (*.exe)|*.exe")

    End Sub

End Class
