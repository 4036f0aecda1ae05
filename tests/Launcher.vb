Imports System.Reflection

''' <summary>
''' Lays out what the launcher reads, as a user's machine would hold it, and drives its windows.
''' tests/run.sh starts the tests with HOME, MONO_REGISTRY_PATH (a stand-in game install) and
''' STANDIN_LOG set, on an X display with a window manager.
''' </summary>
Module Launcher

    ''' <summary>
    ''' Writes Settings.ini with the given [Skyrim] lines before the shipped defaults, the game's
    ''' two INI files, loads them as the launcher's start does and shows the launcher.
    ''' </summary>
    Function Start(ParamArray lines() As String) As Form1
        File.WriteAllText(IniLaunSet, "[Skyrim]" & vbCrLf & String.Join(vbCrLf, lines) & vbCrLf &
                          "Use SKSE=False" & vbCrLf & "FNIS=User" & vbCrLf)
        Directory.CreateDirectory(ConfPath)
        File.WriteAllText(IniSky, "[General]" & vbCrLf & "sLanguage=ENGLISH" & vbCrLf & "[Display]" & vbCrLf &
                          "iPresentInterval=1" & vbCrLf & "[MapMenu]" & vbCrLf & "fMapWorldMaxHeight=60000" & vbCrLf &
                          "fMapWorldMinHeight=25000" & vbCrLf & "uLockedTerrainLOD=3" & vbCrLf & "sMapCloudNIF=1" & vbCrLf)
        File.WriteAllText(IniSkyPre, "[Display]" & vbCrLf & "iSize W=1280" & vbCrLf & "iSize H=720" & vbCrLf &
                          "bFull Screen=0" & vbCrLf & "sD3DDevice=""Test Card""" & vbCrLf & "[AudioMenu]" & vbCrLf &
                          "fAudioMasterVolume=1.5000" & vbCrLf)
        LoadSettings()
        If Not Program.Forms.Form1.Visible Then Program.Forms.Form1.Show()
        Pump()
        LoadButtons()
        Started()
        Return Program.Forms.Form1
    End Function

    ''' <summary>Lets the windows handle what is queued for them.</summary>
    Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>
    ''' Runs the action and closes each message box that it shows, as a user would; returns their
    ''' captions.
    ''' </summary>
    Function MessagesShown(ByVal action As Action) As String
        Dim shown = ""
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                        shown &= box.Text
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>Picks a combo box item as a user does.</summary>
    Sub Choose(ByVal box As ComboBox, ByVal item As String)
        box.SelectedItem = item
        Raise(box, "OnSelectionChangeCommitted")
    End Sub

    ''' <summary>
    ''' The lines that the stand-in programs wrote since the last call: each started program's path
    ''' and arguments. Waits up to the given time for the first.
    ''' </summary>
    Function Started(Optional ByVal milliseconds As Integer = 0) As String
        Dim log = Environment.GetEnvironmentVariable("STANDIN_LOG")
        Dim until = Now.AddMilliseconds(milliseconds)
        Do Until File.Exists(log) OrElse Now > until
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(200)
        If Not File.Exists(log) Then Return ""
        Started = File.ReadAllText(log)
        File.Delete(log)
    End Function

    Function StandIn() As String
        Return SkyPath & "TESV.exe"
    End Function

End Module
