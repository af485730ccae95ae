''' <summary>
''' Runs the built AsFileSearch.exe under Mono with its own home folder (Desktop, settings), and
''' finds its window by title and closes it through user32 (the stand-in in stubs/).
''' </summary>
Module ProgramRun

    Public ReadOnly ProgramFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AsFileSearch.exe")
    ''' <summary>FormMain's title: ProgramName and the first nine characters of ProgramVersion.</summary>
    Public Const WindowTitle As String = "AsFileSearch.exe  Ver 1.00 "
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const SC_CLOSE As Integer = &HF060

    ' FormMain's FindWindow takes no null class name, which a window of any class needs.
    <Runtime.InteropServices.DllImport("user32.dll")>
    Private Function FindWindow(ByVal lpClassName As IntPtr, ByVal lpWindowName As String) As IntPtr
    End Function

    Public Function FindProgramWindow(ByVal Title As String) As IntPtr
        Return FindWindow(IntPtr.Zero, Title)
    End Function

    Public Function NewHome() As String
        Dim Home As String = NewFolder("home")
        NewFile(Path.Combine(Home, "Desktop"), "desktop.txt")
        Return Home
    End Function

    Public Function StartProgram(ByVal Home As String, ByVal ParamArray Options() As String) As Process
        Dim Info As New ProcessStartInfo("mono", """" & ProgramFile & """ " & String.Join(" ", Options))
        Info.UseShellExecute = False
        Info.EnvironmentVariables("HOME") = Home
        Info.EnvironmentVariables("UserProfile") = Home
        Info.EnvironmentVariables("ProgramW6432") = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgramW6432")
        Info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        Return Process.Start(Info)
    End Function

    ''' <summary>
    ''' Waits for the window, then for FormMain_Load to end: until then its wait for an idle process
    ''' (CommandProcessorTimeZero) keeps the program busy, and a close or a click is lost.
    ''' </summary>
    Public Function WaitForWindow(ByVal Title As String) As IntPtr
        Dim Window As IntPtr = IntPtr.Zero
        Assert.True(WaitUntil(Function()
                                  Window = FindProgramWindow(Title)
                                  Return Window <> IntPtr.Zero
                              End Function, 60), "no window '" & Title & "'")
        Assert.True(WaitUntil(AddressOf ProgramIsIdle, 60), "the program stayed busy")
        Return Window
    End Function

    Private Function ProgramIsIdle() As Boolean
        Dim Before As Long = ProgramBusyTicks()
        Thread.Sleep(1000)
        Return ProgramBusyTicks() - Before < 5
    End Function

    ''' <summary>
    ''' The processor time, in ticks of 10 ms, that the running copies of the program have used, as
    ''' /proc gives it: Mono gives no times for the processes that it started.
    ''' </summary>
    Private Function ProgramBusyTicks() As Long
        Dim Sum As Long = 0
        For Each Running As Process In RunningPrograms()
            Try
                Dim Fields() As String = File.ReadAllText("/proc/" & Running.Id & "/stat").Split(")"c).Last().Split(" "c)
                Sum += CLng(Fields(12)) + CLng(Fields(13))
            Catch Ex As IOException
            End Try
        Next
        Return Sum
    End Function

    ''' <summary>The running copies of the program: Mono names their processes mono-sgen.</summary>
    Public Function RunningPrograms() As Process()
        Return Process.GetProcesses().Where(Function(Running)
                                                Try
                                                    Return File.ReadAllText("/proc/" & Running.Id & "/cmdline").Contains("AsFileSearch.exe")
                                                Catch Ex As IOException
                                                    Return False
                                                End Try
                                            End Function).ToArray()
    End Function

    ''' <summary>Closes the window as its close box does, so the program saves its settings.</summary>
    Public Sub CloseWindow(ByVal Window As IntPtr)
        FormMain.SendMessage(Window, WM_SYSCOMMAND, SC_CLOSE, 0)
    End Sub

    Public Sub CloseProgram(ByVal Program As Process, ByVal Title As String)
        CloseWindow(WaitForWindow(Title))
        Assert.True(Program.WaitForExit(30000), "the program did not end")
    End Sub

    Public Sub RunAndClose(ByVal Home As String, ByVal ParamArray Options() As String)
        CloseProgram(StartProgram(Home, Options), WindowTitle)
    End Sub

    Private Function SettingValue(ByVal Settings As XDocument, ByVal Name As String) As XElement
        Return Settings.Descendants("setting").Single(Function(Setting) Setting.Attribute("name").Value = Name).Element("value")
    End Function

    Private Function SettingsFile(ByVal Home As String) As String
        Return Directory.GetFiles(Path.Combine(Home, ".local", "share"), "user.config", SearchOption.AllDirectories).Single()
    End Function

    Public Function SavedSetting(ByVal Home As String, ByVal Name As String) As String
        Return SettingValue(XDocument.Load(SettingsFile(Home)), Name).Value
    End Function

    Public Sub SetSavedSetting(ByVal Home As String, ByVal Name As String, ByVal Value As String)
        Dim Settings As XDocument = XDocument.Load(SettingsFile(Home))
        SettingValue(Settings, Name).Value = Value
        Settings.Save(SettingsFile(Home))
    End Sub

End Module
