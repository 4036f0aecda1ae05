''' <summary>
''' Main launcher window: each button starts an external program or opens a folder, using paths held
''' in shared settings, and each button swaps its background picture between a normal image and a
''' hover image. On load it reads the settings, places the two panels and loads the window
''' background. LoadButtons runs again on every activation and on each Timer1 tick. Only one of the
''' two preference windows, Form2 and Form3, can be opened beside this form at a time. On screens at
''' least 1280 pixels wide, this form moves left to make room and its old Left is kept in Form1Left
''' so it can be restored. LocationChanged keeps the window snapped inside the screen's working
''' area, and closing this form also closes any open preference window.
''' </summary>
Public Class Form1

    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Because this runs on every activation, whatever LoadButtons sets is redone each time the
        ' window gets focus again, for example after the user has worked in Form2 or Form3.
        LoadButtons()
    End Sub
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Form2 and Form3 are separate windows, so any that are open are closed here together with
        ' this one.
        If Form2.Visible = True Then
            Form2.Close()
        End If
        If Form3.Visible = True Then
            Form3.Close()
        End If
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Settings are loaded before the layout is chosen, because the branches below read PosPan,
        ' PosButY and BGPath.
        LoadSettings()
        ' Only the exact text "Right" puts Panel1 on the right (394) and Panel2 on the left (12);
        ' any other value gives the default layout, with Panel1 at 12 and Panel2 at 524.
        If PosPan = "Right" Then
            Me.Panel1.Left = 394
            Me.Panel2.Left = 12
        Else
            Me.Panel1.Left = 12
            Me.Panel2.Left = 524
        End If
        ' In the same way, only "Bottom" drops Panel2 to 373; any other value keeps it at the top
        ' (12).
        If PosButY = "Bottom" Then
            Me.Panel2.Top = 373
        Else
            Me.Panel2.Top = 12
        End If
        ' EndsWith is case-sensitive here, so a path such as "back.PNG", or a file of any other
        ' type, falls through to the default image under AppPath.
        If BGPath.EndsWith(".png") Or BGPath.EndsWith(".jpg") = True Then
            LoadImageFromStream(BGPath, Me.BackgroundImage)
        Else
            LoadImageFromStream(AppPath & "\Launcher\Skyrim.jpg", Me.BackgroundImage)
        End If

    End Sub
    Private Sub But_PrefProg_Click(sender As Object, e As EventArgs) Handles But_PrefProg.Click
        ' The two preference windows exclude each other: while Form3 is open this button does
        ' nothing.
        If Form3.Visible = False And My.Computer.Screen.Bounds.Width >= 1280 Then
            If Form2.Visible = True Then
                Form2.Close()
                Me.Left = Form1Left
                Timer1.Stop()
            Else
                ' The current position is saved so that closing Form2 through this button can put
                ' the launcher back where it was.
                Form1Left = Me.Left
                Form2.Show()
                ' This form moves left so that it and Form2 together end at the right screen edge.
                ' For example, on a 1920-pixel screen with this form 900 wide and Form2 400 wide,
                ' Left becomes 620 and Form2.Left becomes 1520. Setting Left also raises
                ' LocationChanged, which may snap the form.
                Me.Left = My.Computer.Screen.Bounds.Width - (Me.Width + Form2.Width)
                Form2.Top = Me.Top
                Form2.Left = Me.Right
                ' Timer1 keeps LoadButtons running while Form2 is open, even though this form is
                ' not the active window then.
                Timer1.Start()
            End If
        ElseIf Form3.Visible = False And My.Computer.Screen.Bounds.Width < 1280 Then
            If Form2.Visible = True Then
                Form2.Close()
                Timer1.Stop()
            Else
                Form2.Show()
                Timer1.Start()
            End If
        End If
    End Sub
    Private Sub But_Game_Click(sender As Object, e As EventArgs) Handles But_Game.Click
        ' The loader starts hidden and the other programs here minimized with focus. A missing
        ' file makes Shell throw from the click handler.
        If SKSE = True Then
            Shell(SkyPath & "\skse_loader.exe", AppWinStyle.Hide)
        Else
            Shell(SkyPath & "\TESV.exe", AppWinStyle.MinimizedFocus)
        End If
    End Sub
    Private Sub But_CreKit_Click(sender As Object, e As EventArgs) Handles But_CreKit.Click
        Shell(SkyPath & "\CreationKit.exe", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_WBash_Click(sender As Object, e As EventArgs) Handles But_WBash.Click
        Shell(SkyPath & "\Mopy\Wrye Bash.exe", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_Smc_Click(sender As Object, e As EventArgs) Handles But_Smc.Click
        Shell(SkyPath & "\SMC.exe", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_Fnis_Click(sender As Object, e As EventArgs) Handles But_Fnis.Click
        ' Only "User" or "Modder" launch a generator, and any other FNIS value makes the click do
        ' nothing. With no style given, Shell uses its default, MinimizedFocus.
        If FNIS = "User" Then
            Shell(SkyPath & "\Data\Tools\GenerateFNIS_for_Users\GenerateFNISforUsers.exe")
        ElseIf FNIS = "Modder" Then
            Shell(SkyPath & "\Data\Tools\GenerateFNIS_for_Modders\generatefnisformodders.exe")
        End If
    End Sub
    Private Sub But_MulXwm_Click(sender As Object, e As EventArgs) Handles But_MulXwm.Click
        ' MulXwmPath and the other settings paths below are used as complete program paths. A path
        ' that does not name a runnable file makes Shell throw inside the click handler.
        Shell(MulXwmPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_Scr_Click(sender As Object, e As EventArgs) Handles But_Scr.Click
        Shell(ScrPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_SetMen_Click(sender As Object, e As EventArgs) Handles But_SetMen.Click
        Shell(SetMenPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_ModOpt_Click(sender As Object, e As EventArgs) Handles But_ModOpt.Click
        Shell(ModOptPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_ModWork_Click(sender As Object, e As EventArgs) Handles But_ModWork.Click
        Shell(AppPath & "\Mod Worker.exe", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_T5e_Click(sender As Object, e As EventArgs) Handles But_T5e.Click
        Shell(T5ePath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_Unf_Click(sender As Object, e As EventArgs) Handles But_Unf.Click
        Shell(UnfPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_Esp_Click(sender As Object, e As EventArgs) Handles But_Esp.Click
        Shell(EspPath, AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub But_PrefGame_Click(sender As Object, e As EventArgs) Handles But_PrefGame.Click
        ' This mirrors But_PrefProg_Click for Form3 but never touches Timer1, so while Form3 is
        ' open LoadButtons reruns only on activation. Both handlers share Form1Left, which works
        ' only because the two windows are never open together.
        If Form2.Visible = False And My.Computer.Screen.Bounds.Width >= 1280 Then
            If Form3.Visible = True Then
                Form3.Close()
                Me.Left = Form1Left
            Else
                Form1Left = Me.Left
                Form3.Show()
                Me.Left = My.Computer.Screen.Bounds.Width - (Form3.Width + Me.Width)
                Form3.Top = Me.Top
                Form3.Left = Me.Right
            End If
        ElseIf Form2.Visible = False And My.Computer.Screen.Bounds.Width < 1280 Then
            If Form3.Visible = True Then
                Form3.Close()
            Else
                Form3.Show()
            End If
        End If
    End Sub
    Private Sub But_Help_Click(sender As Object, e As EventArgs) Handles But_Help.Click
        ' A fixed web address is passed to the shell, so the default browser opens it.
        Process.Start("http://modgames.net/load/tes_v_skyrim/1/skyrim_launcher/257-1-0-19219")
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks happen only after But_PrefProg_Click has started the timer.
        Call LoadButtons()
    End Sub
    Private Sub But_FolBash_Click(sender As Object, e As EventArgs) Handles But_FolBash.Click
        ' Explorer receives the folder as its argument; this folder is built from SteamPath rather
        ' than SkyPath.
        System.Diagnostics.Process.Start("Explorer", SteamPath & "\SteamApps\common\Skyrim Mods\Bash Installers")
    End Sub
    Private Sub But_FolConf_Click(sender As Object, e As EventArgs) Handles But_FolConf.Click
        ' ConfPath is started directly, so the shell opens it according to its type, and a folder
        ' opens in Explorer.
        System.Diagnostics.Process.Start(ConfPath)
    End Sub
    Private Sub But_FolSky_Click(sender As Object, e As EventArgs) Handles But_FolSky.Click
        System.Diagnostics.Process.Start("Explorer", SkyPath)
    End Sub

    Private Sub But_CreKit_MouseHover(sender As Object, e As EventArgs) Handles But_CreKit.MouseHover
        ' Every hover pair below follows the same pattern: MouseHover loads the "_h" image and
        ' MouseLeave loads the plain one. The path is made by joining ResPath and the file name
        ' with no separator, so ResPath must end in one. A missing file makes FromFile throw.
        But_CreKit.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_ck_h.png")
    End Sub
    Private Sub But_CreKit_MouseLeave(sender As Object, e As EventArgs) Handles But_CreKit.MouseLeave
        But_CreKit.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_ck.png")
    End Sub
    Private Sub But_Esp_MouseHover(sender As Object, e As EventArgs) Handles But_Esp.MouseHover
        But_Esp.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_esp_h.png")
    End Sub
    Private Sub But_Esp_MouseLeave(sender As Object, e As EventArgs) Handles But_Esp.MouseLeave
        But_Esp.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_esp.png")
    End Sub
    Private Sub But_Fnis_MouseHover(sender As Object, e As EventArgs) Handles But_Fnis.MouseHover
        But_Fnis.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_fnis_h.png")
    End Sub
    Private Sub But_Fnis_MouseLeave(sender As Object, e As EventArgs) Handles But_Fnis.MouseLeave
        But_Fnis.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_fnis.png")
    End Sub
    Private Sub But_FolBash_MouseHover(sender As Object, e As EventArgs) Handles But_FolBash.MouseHover
        But_FolBash.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_bash_h.png")
    End Sub
    Private Sub But_FolBash_MouseLeave(sender As Object, e As EventArgs) Handles But_FolBash.MouseLeave
        But_FolBash.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_bash.png")
    End Sub
    Private Sub But_FolConf_MouseHover(sender As Object, e As EventArgs) Handles But_FolConf.MouseHover
        But_FolConf.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_docs_h.png")
    End Sub
    Private Sub But_FolConf_MouseLeave(sender As Object, e As EventArgs) Handles But_FolConf.MouseLeave
        But_FolConf.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_docs.png")
    End Sub
    Private Sub But_FolSky_MouseHover(sender As Object, e As EventArgs) Handles But_FolSky.MouseHover
        But_FolSky.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_game_h.png")
    End Sub
    Private Sub But_FolSky_MouseLeave(sender As Object, e As EventArgs) Handles But_FolSky.MouseLeave
        But_FolSky.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "fol_game.png")
    End Sub
    Private Sub But_Game_MouseHover(sender As Object, e As EventArgs) Handles But_Game.MouseHover
        But_Game.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_sky_h.png")
    End Sub
    Private Sub But_Game_MouseLeave(sender As Object, e As EventArgs) Handles But_Game.MouseLeave
        But_Game.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_sky.png")
    End Sub
    Private Sub But_Help_MouseHover(sender As Object, e As EventArgs) Handles But_Help.MouseHover
        But_Help.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_help_h.png")
    End Sub
    Private Sub But_Help_MouseLeave(sender As Object, e As EventArgs) Handles But_Help.MouseLeave
        But_Help.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_help.png")
    End Sub
    Private Sub But_ModOpt_MouseHover(sender As Object, e As EventArgs) Handles But_ModOpt.MouseHover
        But_ModOpt.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smco_h.png")
    End Sub
    Private Sub But_ModOpt_MouseLeave(sender As Object, e As EventArgs) Handles But_ModOpt.MouseLeave
        But_ModOpt.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smco.png")
    End Sub
    Private Sub But_ModWork_MouseHover(sender As Object, e As EventArgs) Handles But_ModWork.MouseHover
        But_ModWork.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smw_h.png")
    End Sub
    Private Sub But_ModWork_MouseLeave(sender As Object, e As EventArgs) Handles But_ModWork.MouseLeave
        But_ModWork.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smw.png")
    End Sub
    Private Sub But_MulXwm_MouseHover(sender As Object, e As EventArgs) Handles But_MulXwm.MouseHover
        But_MulXwm.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_mx_h.png")
    End Sub
    Private Sub But_MulXwm_MouseLeave(sender As Object, e As EventArgs) Handles But_MulXwm.MouseLeave
        But_MulXwm.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_mx.png")
    End Sub
    Private Sub But_PrefGame_MouseHover(sender As Object, e As EventArgs) Handles But_PrefGame.MouseHover
        But_PrefGame.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_game_h.png")
    End Sub
    Private Sub But_PrefGame_MouseLeave(sender As Object, e As EventArgs) Handles But_PrefGame.MouseLeave
        But_PrefGame.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_game.png")
    End Sub
    Private Sub But_PrefProg_MouseHover(sender As Object, e As EventArgs) Handles But_PrefProg.MouseHover
        But_PrefProg.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_prog_h.png")
    End Sub
    Private Sub But_PrefProg_MouseLeave(sender As Object, e As EventArgs) Handles But_PrefProg.MouseLeave
        But_PrefProg.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "pref_prog.png")
    End Sub
    Private Sub But_Scr_MouseHover(sender As Object, e As EventArgs) Handles But_Scr.MouseHover
        But_Scr.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_scr_h.png")
    End Sub
    Private Sub But_Scr_MouseLeave(sender As Object, e As EventArgs) Handles But_Scr.MouseLeave
        But_Scr.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_scr.png")
    End Sub
    Private Sub But_SetMen_MouseHover(sender As Object, e As EventArgs) Handles But_SetMen.MouseHover
        But_SetMen.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_sksm_h.png")
    End Sub
    Private Sub But_SetMen_MouseLeave(sender As Object, e As EventArgs) Handles But_SetMen.MouseLeave
        But_SetMen.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_sksm.png")
    End Sub
    Private Sub But_Smc_MouseHover(sender As Object, e As EventArgs) Handles But_Smc.MouseHover
        But_Smc.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smc_h.png")
    End Sub
    Private Sub But_Smc_MouseLeave(sender As Object, e As EventArgs) Handles But_Smc.MouseLeave
        But_Smc.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_smc.png")
    End Sub
    Private Sub But_T5e_MouseHover(sender As Object, e As EventArgs) Handles But_T5e.MouseHover
        But_T5e.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_t5e_h.png")
    End Sub
    Private Sub But_T5e_MouseLeave(sender As Object, e As EventArgs) Handles But_T5e.MouseLeave
        But_T5e.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_t5e.png")
    End Sub
    Private Sub But_Unf_MouseHover(sender As Object, e As EventArgs) Handles But_Unf.MouseHover
        But_Unf.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_unf_h.png")
    End Sub
    Private Sub But_Unf_MouseLeave(sender As Object, e As EventArgs) Handles But_Unf.MouseLeave
        But_Unf.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_unf.png")
    End Sub
    Private Sub But_WBash_MouseHover(sender As Object, e As EventArgs) Handles But_WBash.MouseHover
        But_WBash.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_wb_h.png")
    End Sub
    Private Sub But_WBash_MouseLeave(sender As Object, e As EventArgs) Handles But_WBash.MouseLeave
        But_WBash.BackgroundImage = System.Drawing.Image.FromFile(ResPath & "but_wb.png")
    End Sub
    Private Sub Form1_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' The left and top edges snap flush when the window is within 11 pixels inside the edge or
        ' anywhere past it. With the working area starting at 0, a Left of 7 or of -40 both become
        ' 0.
        If Me.Left < My.Computer.Screen.WorkingArea.Left + 11 Then
            Me.Left = My.Computer.Screen.WorkingArea.Left
        End If
        If Me.Top < My.Computer.Screen.WorkingArea.Top + 11 Then
            Me.Top = My.Computer.Screen.WorkingArea.Top
        End If
        ' The right and bottom edges snap only when the window overshoots them by more than 11
        ' pixels. With the working area's right at 1920 and a width of 900, a Right of 1925 stays,
        ' while 1935 moves Left to 1020.
        If Me.Right > My.Computer.Screen.WorkingArea.Right + 11 Then
            Me.Left = My.Computer.Screen.WorkingArea.Right - Me.Width
        End If
        ' Changing Left or Top here raises LocationChanged again, and that second pass finds the
        ' form already in place and stops.
        If Me.Bottom > My.Computer.Screen.WorkingArea.Bottom + 11 Then
            Me.Top = My.Computer.Screen.WorkingArea.Bottom - Me.Height
        End If
    End Sub

End Class
