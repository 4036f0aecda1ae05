' A settings window that edits two INI files, IniSky and IniSkyPre. Each user edit is written at
' once through SaveIni(section, value, key, file), and LoadSettings runs after it. When the window
' is activated, the controls are filled from shared values such as WinWid, GamSou and MapDet,
' which are mapped back onto list items, so the strings the handlers write must stay equal to the
' strings compared there. The combo boxes and check boxes save on SelectionChangeCommitted and
' Click, which user actions raise but code assignments do not, while TextBox1 to TextBox4 save on
' TextChanged, which also fires when Form3_Activated sets their text. Two buttons open either INI
' file in an external editor, and the window snaps to the screen edges.
Imports System.Text.RegularExpressions
Public Class Form3

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        SaveIni("Display", TextBox1.Text, "iSize W", IniSkyPre)
        LoadSettings()

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        SaveIni("Display", TextBox2.Text, "iSize H", IniSkyPre)
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Only the two language items write sLanguage, and they write it to IniSky rather than
    ''' IniSkyPre. Any other item writes nothing, but LoadSettings still runs.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted

        If ComboBox2.SelectedItem = "Английский" Then
            SaveIni("General", "ENGLISH", "sLanguage", IniSky)
        ElseIf ComboBox2.SelectedItem = "Русский" Then
            SaveIni("General", "RUSSIAN", "sLanguage", IniSky)
        End If
        LoadSettings()

    End Sub

    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CheckBox2.Checked = True Then

            SaveIni("Display", "1", "bFull Screen", IniSkyPre)
        Else
            SaveIni("Display", "0", "bFull Screen", IniSkyPre)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Runs each time the window becomes active, not only when it is first shown, so the controls
    ''' are refreshed from the shared values on every return to it.
    ''' </summary>
    Private Sub Form3_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Assigning Text raises TextChanged when the value differs, so TextBox1_TextChanged1 and
        ' TextBox2_TextChanged1 write these sizes straight back to IniSkyPre. The same holds for
        ' TextBox3 and TextBox4 below.
        TextBox1.Text = WinWid 'Размер экрана
        TextBox2.Text = WinHei
        ' Setting Checked in code does not raise Click, so this assignment and the ones for
        ' CheckBox1 and CheckBox3 write nothing to the INI files.
        If FulScr = "1" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If GamLan = "ENGLISH" Then
            ComboBox2.SelectedItem = "Английский"
        ElseIf GamLan = "RUSSIAN" Then
            ComboBox2.SelectedItem = "Русский"
        End If
        ' The match is on exact strings: only the five four-decimal values that ComboBox1 writes
        ' map back to an item. For example, "1.5000" selects "x1,5", while "1.5" or "1.25" falls
        ' through to "Другое".
        If GamSou = "1.0000" Then
            ComboBox1.SelectedItem = "x1"
        ElseIf GamSou = "1.5000" Then
            ComboBox1.SelectedItem = "x1,5"
        ElseIf GamSou = "2.0000" Then
            ComboBox1.SelectedItem = "x2"
        ElseIf GamSou = "2.5000" Then
            ComboBox1.SelectedItem = "x2,5"
        ElseIf GamSou = "3.0000" Then
            ComboBox1.SelectedItem = "x3"
        Else
            ComboBox1.SelectedItem = "Другое"
        End If
        If VerSin = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        ' Values 1 to 8 select the item with the same text. Anything else, including an empty
        ' value, shows the "Выберите значение" item, which ComboBox3 never saves.
        If MapDet = "1" Then
            ComboBox3.SelectedItem = "1"
        ElseIf MapDet = "2" Then
            ComboBox3.SelectedItem = "2"
        ElseIf MapDet = "3" Then
            ComboBox3.SelectedItem = "3"
        ElseIf MapDet = "4" Then
            ComboBox3.SelectedItem = "4"
        ElseIf MapDet = "5" Then
            ComboBox3.SelectedItem = "5"
        ElseIf MapDet = "6" Then
            ComboBox3.SelectedItem = "6"
        ElseIf MapDet = "7" Then
            ComboBox3.SelectedItem = "7"
        ElseIf MapDet = "8" Then
            ComboBox3.SelectedItem = "8"
        Else
            ComboBox3.SelectedItem = "Выберите значение"
        End If
        TextBox3.Text = ViewMax
        TextBox4.Text = ViewMin
        If MapClouds = "1" Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        TextBox5.Text = MyDisp
        ' Moving focus to TextBox5 and then zeroing the selection length clears any selection, so
        ' its text is not shown highlighted.
        TextBox5.Focus()
        TextBox5.SelectionLength = 0
        ' Each old image is disposed before the next Image.FromFile call, because FromFile keeps
        ' the file locked and holds GDI+ resources until disposal. The ?. operator skips the first
        ' call, when no image has been set yet.
        But_Sky.BackgroundImage?.Dispose()
        But_Sky.BackgroundImage = Image.FromFile(ResPath & "pref_sky.png")
        But_SkyPre.BackgroundImage?.Dispose()
        But_SkyPre.BackgroundImage = Image.FromFile(ResPath & "pref_skypre.png")

    End Sub

    Private Sub Form3_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Puts the main form back at the left position stored in Form1Left.
        Form1.Left = Form1Left

    End Sub

    ''' <summary>
    ''' One multiplier is written to the master volume and to fVal0 through fVal7 in AudioMenu of
    ''' IniSkyPre, nine keys in all. Values are four-decimal strings so that Form3_Activated can
    ''' match them again; for example, "x2,5" writes "2.5000" nine times. Choosing "Другое" writes
    ''' nothing.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted

        If ComboBox1.SelectedItem = "x1" Then
            SaveIni("AudioMenu", "1.0000", "fAudioMasterVolume", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal7", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal6", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal5", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal4", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal3", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal2", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal1", IniSkyPre)
            SaveIni("AudioMenu", "1.0000", "fVal0", IniSkyPre)
        ElseIf ComboBox1.SelectedItem = "x1,5" Then
            SaveIni("AudioMenu", "1.5000", "fAudioMasterVolume", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal7", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal6", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal5", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal4", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal3", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal2", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal1", IniSkyPre)
            SaveIni("AudioMenu", "1.5000", "fVal0", IniSkyPre)
        ElseIf ComboBox1.SelectedItem = "x2" Then
            SaveIni("AudioMenu", "2.0000", "fAudioMasterVolume", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal7", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal6", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal5", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal4", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal3", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal2", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal1", IniSkyPre)
            SaveIni("AudioMenu", "2.0000", "fVal0", IniSkyPre)
        ElseIf ComboBox1.SelectedItem = "x2,5" Then
            SaveIni("AudioMenu", "2.5000", "fAudioMasterVolume", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal7", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal6", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal5", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal4", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal3", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal2", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal1", IniSkyPre)
            SaveIni("AudioMenu", "2.5000", "fVal0", IniSkyPre)
        ElseIf ComboBox1.SelectedItem = "x3" Then
            SaveIni("AudioMenu", "3.0000", "fAudioMasterVolume", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal7", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal6", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal5", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal4", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal3", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal2", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal1", IniSkyPre)
            SaveIni("AudioMenu", "3.0000", "fVal0", IniSkyPre)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' When Click runs, an auto-checking check box has already flipped Checked, so the value
    ''' written is the new state. Ticking the box writes "1" to iPresentInterval in IniSky, and
    ''' Form3_Activated sets this box from VerSin.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click

        If CheckBox1.Checked = False Then
            SaveIni("Display", "0", "iPresentInterval", IniSky)
        Else
            SaveIni("Display", "1", "iPresentInterval", IniSky)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' The object-map and terrain LOD keys always get the same level, 1 to 8. The placeholder item
    ''' matches no branch and writes nothing.
    ''' </summary>
    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted

        If ComboBox3.SelectedItem = "1" Then
            SaveIni("MapMenu", "1", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "1", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "2" Then
            SaveIni("MapMenu", "2", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "2", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "3" Then
            SaveIni("MapMenu", "3", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "3", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "4" Then
            SaveIni("MapMenu", "4", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "4", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "5" Then
            SaveIni("MapMenu", "5", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "5", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "6" Then
            SaveIni("MapMenu", "6", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "6", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "7" Then
            SaveIni("MapMenu", "7", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "7", "uLockedTerrainLOD", IniSky)
        ElseIf ComboBox3.SelectedItem = "8" Then
            SaveIni("MapMenu", "8", "uLockedObjectMapLOD", IniSky)
            SaveIni("MapMenu", "8", "uLockedTerrainLOD", IniSky)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Only digits are typed. Backspace is let through whatever the digit check decided, so a
    ''' digit can always be erased.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        ' KeyChar is a single character, so this pattern accepts exactly one ASCII digit. Letters,
        ' a minus sign and the decimal separator are all rejected with a beep.
        Dim reg As New Regex("^[0-9]+$")
        If Not reg.IsMatch(e.KeyChar.ToString) Then
            e.Handled = True
            Beep()
        End If
        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Saves on every change, so typing 120 writes "1", then "12", then "120". Erasing every digit
    ''' writes an empty value.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

        SaveIni("MapMenu", TextBox3.Text, "fMapWorldMaxHeight", IniSky)
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Uses the same one-digit filter as TextBox3_KeyPress, so typing alone cannot put a sign or a
    ''' fraction into fMapWorldMinHeight.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress

        Dim reg As New Regex("^[0-9]+$")
        If Not reg.IsMatch(e.KeyChar.ToString) Then
            e.Handled = True
            Beep()
        End If
        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
        End If

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

        SaveIni("MapMenu", TextBox4.Text, "fMapWorldMinHeight", IniSky)
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Writes 1 or 0 into sMapCloudNIF in IniSky from the already-toggled Checked state.
    ''' Form3_Activated shows this box from MapClouds.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click

        If CheckBox3.Checked = True Then
            SaveIni("MapMenu", "1", "sMapCloudNIF", IniSky)
        Else
            SaveIni("MapMenu", "0", "sMapCloudNIF", IniSky)
        End If
        LoadSettings()

    End Sub

    ''' <summary>
    ''' Digit-only filter for the width, the same as the one on TextBox3.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        Dim reg As New Regex("^[0-9]+$")
        If Not reg.IsMatch(e.KeyChar.ToString) Then
            e.Handled = True
            Beep()
        End If
        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
        End If

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        Dim reg As New Regex("^[0-9]+$")
        If Not reg.IsMatch(e.KeyChar.ToString) Then
            e.Handled = True
            Beep()
        End If
        If e.KeyChar = ControlChars.Back Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Wired to TextBox1.TextChanged. Each keystroke saves the partial width, so typing 1920 writes
    ''' "1", "19", "192" and then "1920" to iSize W.
    ''' </summary>
    Private Sub TextBox1_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        SaveIni("Display", TextBox1.Text, "iSize W", IniSkyPre)
        LoadSettings()

    End Sub

    ''' <summary>
    ''' The height is saved keystroke by keystroke to iSize H in the same way.
    ''' </summary>
    Private Sub TextBox2_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        SaveIni("Display", TextBox2.Text, "iSize H", IniSkyPre)
        LoadSettings()

    End Sub

    ''' <summary>
    ''' The full-screen flag goes to IniSkyPre, while the other two check boxes write their keys to
    ''' IniSky.
    ''' </summary>
    Private Sub CheckBox2_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click

        If CheckBox2.Checked = True Then

            SaveIni("Display", "1", "bFull Screen", IniSkyPre)
        Else
            SaveIni("Display", "0", "bFull Screen", IniSkyPre)
        End If
        LoadSettings()

    End Sub

    Private Sub But_SkyPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_SkyPre.Click

        ' The path must end in "Notepad++" with no trailing backslash, because "\Notepad++.exe" is
        ' appended directly. The check is case-sensitive. Any other value, or none when Notepad++
        ' is not installed, opens Notepad from the Windows folder. The INI path is quoted, as it
        ' holds a space ("My Games").
        If NppPath IsNot Nothing AndAlso NppPath.EndsWith("Notepad++") Then
            Process.Start(NppPath & "\Notepad++.exe", """" & IniSkyPre & """")
        Else
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\Notepad.exe", """" & IniSkyPre & """")
        End If
    End Sub

    ''' <summary>
    ''' Picks the editor the same way as But_SkyPre_Click, but opens IniSky. Process.Start returns
    ''' without waiting for the editor to close.
    ''' </summary>
    Private Sub But_Sky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Sky.Click

        If NppPath IsNot Nothing AndAlso NppPath.EndsWith("Notepad++") Then
            Process.Start(NppPath & "\Notepad++.exe", """" & IniSky & """")
        Else
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\Notepad.exe", """" & IniSky & """")
        End If
    End Sub

    ''' <summary>
    ''' MouseHover fires once the pointer rests over the button. The highlighted image stays until
    ''' MouseLeave swaps the normal one back, and the old image is disposed each time.
    ''' </summary>
    Private Sub But_SkyPre_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_SkyPre.MouseHover

        But_SkyPre.BackgroundImage?.Dispose()
        But_SkyPre.BackgroundImage = Image.FromFile(ResPath & "pref_skypre_h.png")

    End Sub

    Private Sub But_SkyPre_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_SkyPre.MouseLeave

        But_SkyPre.BackgroundImage?.Dispose()
        But_SkyPre.BackgroundImage = Image.FromFile(ResPath & "pref_skypre.png")

    End Sub

    ''' <summary>
    ''' Same hover swap for But_Sky, using the pref_sky images.
    ''' </summary>
    Private Sub But_Sky_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_Sky.MouseHover

        But_Sky.BackgroundImage?.Dispose()
        But_Sky.BackgroundImage = Image.FromFile(ResPath & "pref_sky_h.png")

    End Sub

    Private Sub But_Sky_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_Sky.MouseLeave

        But_Sky.BackgroundImage?.Dispose()
        But_Sky.BackgroundImage = Image.FromFile(ResPath & "pref_sky.png")

    End Sub

    ''' <summary>
    ''' Keeps the window inside the primary screen's working area, using an 11-pixel tolerance that
    ''' acts differently on each side. At the left or top edge the window snaps once it comes within
    ''' 11 pixels inside; at the right or bottom it is pulled back only after going more than 11
    ''' pixels past. With a 1920-wide area and a 400-wide form, Left 7 becomes 0 and Right 1935
    ''' becomes Left 1520, while Right 1925 is left alone. The assignments raise LocationChanged
    ''' again, but the second pass only reassigns values the form already has.
    ''' </summary>
    Private Sub Form3_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged

        If Me.Left < My.Computer.Screen.WorkingArea.Left + 11 Then Me.Left = My.Computer.Screen.WorkingArea.Left
        If Me.Top < My.Computer.Screen.WorkingArea.Top + 11 Then Me.Top = My.Computer.Screen.WorkingArea.Top
        If Me.Right > My.Computer.Screen.WorkingArea.Right + 11 Then Me.Left = My.Computer.Screen.WorkingArea.Right - Me.Width
        If Me.Bottom > My.Computer.Screen.WorkingArea.Bottom + 11 Then Me.Top = My.Computer.Screen.WorkingArea.Bottom - Me.Height

    End Sub

End Class
