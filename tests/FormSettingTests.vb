''' <summary>
''' Checks the settings screen and folder switching. One test edits a setting through the grid in
''' this process; the others start the built program under Mono in its own home folder, edit its
''' saved user.config between runs and click it with xdotool. Process exits and the Desktop logs
''' show what the next run did.
''' </summary>
Public Class FormSettingTests

    <Fact>
    Public Sub ASettingChangedOnTheScreenIsSavedForFormMainByReturn()
        ' A unique value, so the assertion cannot pass on a value left by an earlier run.
        Dim Nickname As String = "Documents " & Guid.NewGuid().ToString("N")
        Using Screen As New FormSetting()
            Screen.Show()
            Dim Settings As Object = Screen.PropertyGridSetting.SelectedObject
            ' Sets the value through the grid's property descriptors, as an edit on screen would,
            ' not on My.Settings directly.
            ComponentModel.TypeDescriptor.GetProperties(Settings)("Nickname1").SetValue(Settings, Nickname)
            Screen.ButtonReturn.PerformClick()
            Assert.False(Screen.Visible)
        End Using
        ' Reload drops the values in memory and rereads the file, so the check proves Return wrote
        ' the change to disk.
        Global.AsFileSearch.My.MySettings.Default.Reload()
        Assert.Equal(Nickname, Global.AsFileSearch.My.MySettings.Default("Nickname1"))
    End Sub

    <Fact>
    Public Sub ChoosingAnotherFolderSavesSelectIndexAndRestartsOnIt()
        Dim Home As String = NewHome()
        Dim Other As String = NewFolder("other")
        NewFile(Other, "only-in-other.txt")
        ' A first run and close creates user.config, so its values can be edited before the next
        ' start.
        RunAndClose(Home)
        SetSavedSetting(Home, "FolderPath1", Other)
        SetSavedSetting(Home, "Nickname1", "Other")

        Dim Program As Process = StartProgram(Home, "/DebugOut0")
        WaitForWindow(WindowTitle & "  DebugOut=0")
        ' No window manager: FormMain's client area starts at FormMain_Left, FormMain_Top.
        Dim RadioButtonX As Integer = CInt(SavedSetting(Home, "FormMain_Left")) + CInt(SavedSetting(Home, "RadioButtonLeft1")) + 6
        Dim RadioButtonY As Integer = CInt(SavedSetting(Home, "FormMain_Top")) + 12
        Process.Start("xdotool", "mousemove " & RadioButtonX & " " & RadioButtonY & " click 1").WaitForExit()
        ' Choosing the other folder restarts the program, so the first process ends.
        Assert.True(Program.WaitForExit(30000), "the program did not restart")
        Assert.Equal("1", SavedSetting(Home, "SelectIndex"))

        CloseWindow(WaitForWindow(WindowTitle & "  DebugOut=0"))
        ' Waits until every copy has ended, so the DebugOut log is complete before it is read.
        Assert.True(WaitUntil(Function() RunningPrograms().Length = 0), "the restarted program did not end")
        ' Only a run that searched the other folder can list this file.
        Assert.Contains(Directory.GetFiles(Path.Combine(Home, "Desktop"), "*DebugOut_0.txt"),
                        Function(Log) File.ReadAllText(Log).Contains("only-in-other.txt"))
    End Sub

    <Fact>
    Public Sub ChoosingTheSelectedFolderAgainKeepsTheListColumns()
        Using Form As New FormMain()
            Dim Buttons() As RadioButton = {Form.RadioButton0, Form.RadioButton1, Form.RadioButton2, Form.RadioButton3, Form.RadioButton4,
                                            Form.RadioButton5, Form.RadioButton6, Form.RadioButton7, Form.RadioButton8, Form.RadioButton9}
            ' FormMain_Load is not run, so the button array and the ready flag are set here by
            ' reflection.
            SetField(Form, "RadioButtonArray", Buttons)
            SetField(Form, "FormMainReadyFlag", True)
            For Each Name As String In {"パス名", "ファイル名", "更新日時"}
                Form.ListView1.Columns.Add(Name)
            Next
            ' Picks the button of the folder already saved as selected, so the click chooses the
            ' same folder again.
            Dim Selected As RadioButton = Buttons(CInt(Global.AsFileSearch.My.MySettings.Default.SelectIndex))
            Selected.Checked = True

            Form.RadioButtonUpdate_Click(Selected, EventArgs.Empty)
            ' The three columns added above must survive choosing the same folder again.
            Assert.Equal(3, Form.ListView1.Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoFolderCancelEndsTheProgramAndOkOpensTheScreen()
        Dim Home As String = NewHome()
        RunAndClose(Home)
        ' With an empty first folder path, the program must ask at start: Cancel should end it and
        ' OK should open the settings screen.
        SetSavedSetting(Home, "FolderPath0", "")

        Dim Program As Process = StartProgram(Home)
        ClickButton("Cancel")
        Assert.True(Program.WaitForExit(30000), "the program did not end")
        ' Cancel counts as a normal end, with exit code 0.
        Assert.Equal(0, Program.ExitCode)

        Program = StartProgram(Home)
        ClickButton("OK")
        WaitForWindow(WindowTitle)
        Assert.NotEqual(IntPtr.Zero, FindProgramWindow("設定"))
        Assert.False(Program.HasExited, "the program ended")
        CloseProgram(Program, WindowTitle)
    End Sub

    Private Sub ClickButton(ByVal Caption As String)
        Dim Button As IntPtr = IntPtr.Zero
        ' The lambda keeps the handle it finds, so the click after the wait can use it.
        Assert.True(WaitUntil(Function()
                                  Button = FindProgramWindow(Caption)
                                  Return Button <> IntPtr.Zero
                              End Function, 60), "no button '" & Caption & "'")
        ' Clicks five pixels inside the button's own window, which was found by its caption.
        Process.Start("xdotool", "mousemove --window " & Button.ToInt64() & " 5 5 click 1").WaitForExit()
    End Sub

End Class
