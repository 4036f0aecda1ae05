Module Module1
    '====Setting====
    Public Form1Left, Form1Top As String
    Public Form1Move As Boolean = False

    '====Strings Real Path====
    Public AppPath As String = My.Application.Info.DirectoryPath 'AppPath = application folder
    ''' <summary>
    ''' Ends with a separator, so image file names are appended directly. Forward slashes, which
    ''' Windows takes too, because Image.FromFile hands the path to GDI+ unmapped under Mono.
    ''' </summary>
    Public ResPath As String = AppPath & "/Launcher/ResSky/" 'ResPath = Images resource folder
    ''' <summary>
    ''' No trailing backslash, so file names appended to ConfPath begin with "\".
    ''' </summary>
    Public ConfPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My Games\Skyrim" 'ConfPath = Path My Documents - Pref folder
    Public IniSky As String = ConfPath & "\Skyrim.ini" 'IniSky = Skyrim.ini config
    Public IniSkyPre As String = ConfPath & "\SkyrimPrefs.ini" 'IniSkyre = SkyrimPrefs.ini
    Public IniLaunSet As String = AppPath & "\Launcher\Settings.ini" 'IniLaunSet = Settings.ini - save link button path

    '====General strings config (from Launcher Settings.ini) save link button paths====
    Public BGPath, SkyPath, NppPath, SteamPath, T5ePath, MulXwmPath, ScrPath,
    SetMenPath, ModOptPath, UnfPath, EspPath As String

    '====String Config (from Launcher Settings.ini)====
    Public SKSE,
        FNIS,
        PosPan,
        PosButX,
        PosButY As String

    '====String Settings Sky====
    Public GamLan, FulScr, WinWid, WinHei, VerSin, MyDisp,
        GamSou, ViewMax, ViewMin, MapDet, MapClouds As String

    'This is for reading INI files
    Private Declare Function WritePrivateProfileString _
        Lib "kernel32" Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, ByVal lpKeyName As String,
        ByVal lpString As String, ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileString _
        Lib "kernel32" Alias "GetPrivateProfileStringA" _
        (ByVal lpApplicationName As String,
        ByVal lpKeyName As String, ByVal lpDefault As String,
        ByVal lpReturnedString As String, ByVal nSize As Integer,
        ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of key Param in [Section] of the INI file MyPath. The 255-character buffer
    ''' holds at most 254 characters plus the terminating null, so longer values come back cut
    ''' short.
    ''' </summary>
    Function LoadIni(ByVal Section As String, ByVal Param As String, ByVal MyPath As String) As String

        'Load Settings.ini et save in setting string
        Dim ReadString As String = StrDup(255, ControlChars.NullChar)
        Dim TheSize As Integer
        TheSize = GetPrivateProfileString(Section, Param, "", ReadString, 255, MyPath)
        ' The API returns the number of characters copied. Trimming to that count drops the
        ' trailing null padding, and gives "" when the key is missing or empty.
        ReadString = Left$(ReadString, TheSize)
        LoadIni = ReadString
    End Function

    ''' <summary>
    ''' mValue comes before mParam here, unlike the API, whose order is section, key, value, file.
    ''' The call below reorders them, so callers must pass the value second.
    ''' </summary>
    Sub SaveIni(ByVal mSection As String, ByVal mValue As String, ByVal mParam As String, ByVal mPath As String)
        WritePrivateProfileString(mSection, mParam, mValue, mPath)
    End Sub

    Public myStream As System.IO.Stream = Nothing

    Public Sub LoadImageFromStream(ByVal Filename As String, ByVal pb As System.Drawing.Image)
        Try
            ' FileMode.Open throws if the file is absent, which the Catch below turns into a
            ' message box.
            Dim fs As New System.IO.FileStream(Filename, IO.FileMode.Open, IO.FileAccess.Read)
            Dim br As New System.IO.BinaryReader(fs)
            Dim bytes() As Byte
            ' CInt limits the read to files under 2 GB. Larger lengths overflow and end in the
            ' Catch.
            bytes = br.ReadBytes(CInt(fs.Length))

            ' Closing the reader also closes the FileStream. Because the bytes are already in
            ' memory, the image file is not held open.
            br.Close()
            Dim ms As New System.IO.MemoryStream(bytes)
            ' Image.FromStream needs its stream to stay open for the life of the image, so ms is
            ' deliberately not closed.
            Dim Img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
            If Img IsNot Nothing Then Form1.BackgroundImage = Img
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Info")
        End Try
    End Sub

    'Setting variables and Load settings from Settings.ini
    Sub LoadSettings()
        ' All launcher tool paths come from the [Skyrim] section of Settings.ini. A missing key
        ' yields an empty string from LoadIni, not a path.
        SKSE = LoadIni("Skyrim", "Use SKSE", IniLaunSet) 'SKSE variable for checkbox "Play with SKSE"
        PosPan = LoadIni("Skyrim", "PosPan", IniLaunSet) 'Position panel button
        PosButX = LoadIni("Skyrim", "PosButX", IniLaunSet) 'Position form when paunch game by horizont
        PosButY = LoadIni("Skyrim", "PosButY", IniLaunSet) 'Position form when paunch game by vertical
        FNIS = LoadIni("Skyrim", "FNIS", IniLaunSet) 'FNIS generator: User or Modder
        BGPath = LoadIni("Skyrim", "Background", IniLaunSet) 'Background path
        T5ePath = LoadIni("Skyrim", "Tes5Edit", IniLaunSet) 'TES5EDIT.exe path
        MulXwmPath = LoadIni("Skyrim", "MultiXwm", IniLaunSet) 'MultiXwm.exe path
        ScrPath = LoadIni("Skyrim", "SaveClean", IniLaunSet) 'SaveCleaner.exe path
        SetMenPath = LoadIni("Skyrim", "SetMen", IniLaunSet) 'Settings Menu for Skyrim path
        ModOptPath = LoadIni("Skyrim", "ContOpt", IniLaunSet) '>Contents Optimizers for Skyrim<
        UnfPath = LoadIni("Skyrim", "Unfuzer", IniLaunSet) 'Uesp Unfuzer path
        EspPath = LoadIni("Skyrim", "EspLocal", IniLaunSet) 'EspLocaliserTool.exe path

        '====Check Skyrim registry value====
        If Environment.Is64BitOperatingSystem = True Then
            ' A 32-bit view of HKLM keeps its entries under Wow6432Node on a 64-bit Windows.
            ' GetValue gives Nothing when the key or value is absent, and VB string concatenation
            ' treats Nothing as "".
            SkyPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Bethesda Softworks\skyrim", "installed path", Nothing)
        Else SkyPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Bethesda Softworks\skyrim", "installed path", Nothing)
        End If

        '====Check Notepad++ registry value====
        If Environment.Is64BitOperatingSystem = True Then
            ' Passing Nothing as the value name reads the key's default (unnamed) value.
            NppPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Notepad++", Nothing, Nothing)
        Else NppPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Notepad++", Nothing, Nothing)
        End If

        '====Check Steam registry value====
        If Environment.Is64BitOperatingSystem = True Then
            SteamPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Valve\Steam", "InstallPath", Nothing)
        Else SteamPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Valve\Steam", "InstallPath", Nothing)
        End If

        '====Load settings Sky or Local Path Game ====
        GamLan = LoadIni("General", "sLanguage", IniSky) 'Game language
        ' Game settings are split between Skyrim.ini and SkyrimPrefs.ini, so each key must be read
        ' from the file that holds it.
        VerSin = LoadIni("Display", "iPresentInterval", IniSky) 'V-Synchronisation value
        WinWid = LoadIni("Display", "iSize W", IniSkyPre) 'Width window game value
        WinHei = LoadIni("Display", "iSize H", IniSkyPre) 'Height window game value
        FulScr = LoadIni("Display", "bFull Screen", IniSkyPre) 'Full screen value
        GamSou = LoadIni("AudioMenu", "fAudioMasterVolume", IniSkyPre) 'Sound volume game
        ViewMax = LoadIni("MapMenu", "fMapWorldMaxHeight", IniSky) 'View map maximus
        ViewMin = LoadIni("MapMenu", "fMapWorldMinHeight", IniSky) 'View map minimum
        MapDet = LoadIni("MapMenu", "uLockedTerrainLOD", IniSky) 'View medium detalisation
        MapClouds = LoadIni("MapMenu", "sMapCloudNIF", IniSky) 'View clouds value
        MyDisp = LoadIni("Display", "sD3DDevice", IniSkyPre) 'Video card name
    End Sub

    'True - Exists file, False  - not exists file
    Sub LoadButtons()

        '====SMC====    
        'Place button SMC in top, and button Skyrim - shift in down
        If System.IO.File.Exists(SkyPath & "SMC.exe") = True Then
            ' When SMC.exe exists, But_Game collapses to height 0 and But_Smc takes its place at
            ' the same Top.
            Form1.But_Game.Height = 0
            Form1.But_Smc.Top = Form1.But_Game.Top
            Form1.But_Smc.Visible = True
            ' SkyPath is joined to file names with no separator, so the registry value must
            ' already end with a backslash for these paths to resolve.
            Form1.ToolTip1.SetToolTip(Form1.But_Smc, "Будет запущено: " & vbNewLine & SkyPath & "SMC.exe")
            ' Image.FromFile throws if the image is missing from ResPath, and the file stays open
            ' while the image is in use.
            Form1.But_Smc.BackgroundImage = Image.FromFile(ResPath & "but_smc.png")
        Else
            Form1.But_Game.Height = 45
            Form1.But_Smc.Visible = False
            Form1.ToolTip1.SetToolTip(Form1.But_Game, "Будет запущено: " & vbNewLine & SkyPath & "TESV.exe")
            Form1.But_Game.BackgroundImage = Image.FromFile(ResPath & "but_sky.png")
        End If

        '====CreatingKit====
        'See the file CreationKit.exe
        If System.IO.File.Exists(SkyPath & "CreationKit.exe") = False Then
            ' Height 0 hides the button while keeping its Top. The next button then moves up into
            ' this slot, so the column has no gaps.
            Form1.But_CreKit.Height = 0 'And button will be not visible
            Form1.But_T5e.Top = Form1.But_CreKit.Top
        Else
            Form1.But_CreKit.Height = 30
            ' Each present button pushes the next one down by its height plus a 1-pixel gap. For
            ' example, CreKit at Top 100 with height 30 puts T5e at 131. Each section reads the
            ' Top set by the one before, so the blocks must keep this top-to-bottom order.
            Form1.But_T5e.Top = Form1.But_CreKit.Top + Form1.But_CreKit.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_CreKit, "Будет запущено: " & vbNewLine & SkyPath & "CreationKit.exe")
            Form1.But_CreKit.BackgroundImage = Image.FromFile(ResPath & "but_ck.png")
        End If

        '====TES5EDIT====
        'Variable T5ePath from Settings.ini
        If System.IO.File.Exists(T5ePath) = False Then
            Form1.But_T5e.Height = 0
            Form1.But_Esp.Top = Form1.But_T5e.Top
        Else
            Form1.But_T5e.Height = 30
            Form1.But_Esp.Top = Form1.But_T5e.Top + Form1.But_T5e.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_T5e, "Будет запущено: " & vbNewLine & T5ePath)
            Form1.But_T5e.BackgroundImage = Image.FromFile(ResPath & "but_t5e.png")
        End If

        '====ESP or ESM LOCALISER TOOL====
        'Variable EspPath from Settings.ini
        If System.IO.File.Exists(EspPath) = False Then
            Form1.But_Esp.Height = 0
            Form1.But_WBash.Top = Form1.But_Esp.Top
        Else
            Form1.But_Esp.Height = 30
            Form1.But_WBash.Top = Form1.But_Esp.Top + Form1.But_Esp.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_Esp, "Будет запущено: " & vbNewLine & EspPath)
            Form1.But_Esp.BackgroundImage = Image.FromFile(ResPath & "but_esp.png")
        End If

        '====Wrye Bash====
        'Path Skyrim in Registry + "\Mopy\Wrye Bash.exe"
        If System.IO.File.Exists(SkyPath & "Mopy\Wrye Bash.exe") = False Then
            Form1.But_WBash.Height = 0
            Form1.But_Scr.Top = Form1.But_WBash.Top
        Else
            Form1.But_WBash.Height = 30
            Form1.But_Scr.Top = Form1.But_WBash.Top + Form1.But_WBash.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_WBash, "Будет запущено: " & vbNewLine & SkyPath & "Mopy\Wrye Bash.exe")
            Form1.But_WBash.BackgroundImage = Image.FromFile(ResPath & "but_wb.png")
        End If

        '====Save game cleaner====
        'Variable ScrPath from Settings.ini
        If System.IO.File.Exists(ScrPath) = False Then
            Form1.But_Scr.Height = 0
            Form1.But_SetMen.Top = Form1.But_Scr.Top
        Else
            Form1.But_Scr.Height = 30
            Form1.But_SetMen.Top = Form1.But_Scr.Top + Form1.But_Scr.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_Scr, "Будет запущено: " & vbNewLine & ScrPath)
            Form1.But_Scr.BackgroundImage = Image.FromFile(ResPath & "but_scr.png")
        End If

        '====Settings menu for Skyrim====
        'Variable SetMenPath from Settings.ini
        If System.IO.File.Exists(SetMenPath) = False Then
            Form1.But_SetMen.Height = 0
            Form1.But_Unf.Top = Form1.But_SetMen.Top
        Else
            Form1.But_SetMen.Height = 30
            Form1.But_Unf.Top = Form1.But_SetMen.Top + Form1.But_SetMen.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_SetMen, "Будет запущено: " & vbNewLine & SetMenPath)
            Form1.But_SetMen.BackgroundImage = Image.FromFile(ResPath & "but_sksm.png")
        End If

        '====Uesp Unfuzer====
        'Variable UnfPath from Settings.ini
        If System.IO.File.Exists(UnfPath) = False Then
            Form1.But_Unf.Height = 0
            Form1.But_MulXwm.Top = Form1.But_Unf.Top
        Else
            Form1.But_Unf.Height = 30
            Form1.But_MulXwm.Top = Form1.But_Unf.Top + Form1.But_Unf.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_Unf, "Будет запущено: " & vbNewLine & UnfPath)
            Form1.But_Unf.BackgroundImage = Image.FromFile(ResPath & "but_unf.png")
        End If

        '====Multi XWM====
        'Variable MulXwmPath from Settings.ini
        If System.IO.File.Exists(MulXwmPath) = False Then
            Form1.But_MulXwm.Height = 0
            Form1.But_ModOpt.Top = Form1.But_MulXwm.Top
        Else
            Form1.But_MulXwm.Height = 30
            Form1.But_ModOpt.Top = Form1.But_MulXwm.Top + Form1.But_MulXwm.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_MulXwm, "Будет запущено: " & vbNewLine & MulXwmPath)
            Form1.But_MulXwm.BackgroundImage = Image.FromFile(ResPath & "but_mx.png")
        End If

        '====Contents Optimizers for Skyrim====
        'Variable ModOptPath from Settings.ini
        If System.IO.File.Exists(ModOptPath) = False Then
            Form1.But_ModOpt.Height = 0
            Form1.But_Fnis.Top = Form1.But_ModOpt.Top
        Else
            Form1.But_ModOpt.Height = 30
            Form1.But_Fnis.Top = Form1.But_ModOpt.Top + Form1.But_ModOpt.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_ModOpt, "Будет запущено: " & vbNewLine & ModOptPath)
            Form1.But_ModOpt.BackgroundImage = Image.FromFile(ResPath & "but_smco.png")
        End If

        '====FNIS====
        'If exists FNIS then button FNIS on form1 and activated button "Personal mod and patch" on form1
        'FNIS in Settings.ini picks the generator that the button starts
        If System.IO.File.Exists(SkyPath & "\Data\Tools\GenerateFNIS_for_Users\GenerateFNISforUsers.exe") = False Then
            Form1.But_Fnis.Height = 0
            Form1.But_ModWork.Top = Form1.But_Fnis.Top
        Else
            Form1.But_Fnis.Height = 30
            Form1.But_ModWork.Top = Form1.But_Fnis.Top + Form1.But_Fnis.Height + 1
            Form1.ToolTip1.SetToolTip(Form1.But_Fnis, "Будет запущено: " & vbNewLine & SkyPath & If(FNIS = "Modder", "\Data\Tools\GenerateFNIS_for_Modders\generatefnisformodders.exe", "\Data\Tools\GenerateFNIS_for_Users\GenerateFNISforUsers.exe"))
            Form1.But_Fnis.BackgroundImage = Image.FromFile(ResPath & "but_fnis.png")
        End If

        '====Personal mod and patch worker====
        'File general:  AppPath\Mod worker.exe, only read
        If System.IO.File.Exists(AppPath & "\Mod Worker.exe") = False Then
            Form1.But_ModWork.Height = 0
        Else
            Form1.But_ModWork.Height = 30
            Form1.ToolTip1.SetToolTip(Form1.But_ModWork, "Будет запущено: " & vbNewLine & AppPath & "\Mod Worker.exe")
            Form1.But_ModWork.BackgroundImage = Image.FromFile(ResPath & "but_smw.png")
        End If
        ' These images are loaded every time, whether or not any tool is installed.
        Form1.But_PrefGame.BackgroundImage = Image.FromFile(ResPath & "pref_game.png")
        Form1.But_PrefProg.BackgroundImage = Image.FromFile(ResPath & "pref_prog.png")
        Form1.But_Help.BackgroundImage = Image.FromFile(ResPath & "pref_help.png")
        Form1.But_FolSky.BackgroundImage = Image.FromFile(ResPath & "fol_game.png")
        Form1.But_FolBash.BackgroundImage = Image.FromFile(ResPath & "fol_bash.png")
        Form1.But_FolConf.BackgroundImage = Image.FromFile(ResPath & "fol_docs.png")
    End Sub


End Module
