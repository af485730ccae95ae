''' <summary>
''' Starts the built program with command-line options. /F must put both forms back at 300, 300
''' whatever was saved, and /LogOut must write a log holding the window title to the Desktop.
''' </summary>
Public Class StartOptionTests

    <Fact>
    Public Sub FPutsTheWindowsBackAt300()
        Dim Home As String = NewHome()
        RunAndClose(Home)
        For Each Name As String In {"FormMain_Left", "FormMain_Top", "FormSetting_Left", "FormSetting_Top"}
            ' 350 differs from 300, so the later check shows that /F reset the values.
            SetSavedSetting(Home, Name, "350")
        Next

        RunAndClose(Home, "/F")

        For Each Name As String In {"FormMain_Left", "FormMain_Top", "FormSetting_Left", "FormSetting_Top"}
            Assert.Equal("300", SavedSetting(Home, Name))
        Next
    End Sub

    <Fact>
    Public Sub LogOutWritesTheTitleToItsFileOnTheDesktop()
        Dim Home As String = NewHome()
        Dim Program As Process = StartProgram(Home, "/LogOut")
        CloseProgram(Program, WindowTitle & "  LogOut=True")
        Dim Log As String = Directory.GetFiles(Path.Combine(Home, "Desktop"), "AsFileSearch * LogOut.txt").Single()
        Assert.Contains(WindowTitle, File.ReadAllText(Log))
    End Sub

End Class
