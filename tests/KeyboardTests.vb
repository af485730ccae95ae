''' <summary>
''' Checks that the keyboard button starts TabTip and turns pink, and that a second click closes the
''' keyboard and restores the plain control colour. The keyboard path is expanded from ProgramW6432
''' and set by reflection, as FormMain_Load would set it.
''' </summary>
Public Class KeyboardTests

    <Fact>
    Public Sub KeyboardButtonStartsTheKeyboardAndASecondClickClosesIt()
        ' As the README's start command does: the build puts the stand-in TabTip.exe there.
        Environment.SetEnvironmentVariable("ProgramW6432", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgramW6432"))
        Using Form As New FormMain()
            SetField(Form, "KeyboardPathName", FuncEnvironmentVariableChange("KeyboardTests", Global.AsFileSearch.My.MySettings.Default.KeyboardPathName, ""))
            SetField(Form, "KeyboardFileName", Global.AsFileSearch.My.MySettings.Default.KeyboardFileName)

            Raise(Form.ButtonKeyborde, "OnClick")
            Assert.Equal(Color.Pink, Form.ButtonKeyborde.BackColor)
            ' The keyboard counts as started once a window of class IPTip_Main_Window exists.
            Assert.True(WaitUntil(Function() FormMain.FindWindow("IPTip_Main_Window", "") <> IntPtr.Zero), "no keyboard window")

            Raise(Form.ButtonKeyborde, "OnClick")
            Assert.Equal(Color.FromKnownColor(KnownColor.Control), Form.ButtonKeyborde.BackColor)
            Assert.True(WaitUntil(Function() Process.GetProcessesByName("TabTip").Length = 0), "the keyboard did not close")
        End Using
    End Sub

End Class
