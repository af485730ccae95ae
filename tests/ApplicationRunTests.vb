''' <summary>
''' Runs with this machine's associations (xdg-mime) narrowed to one program for text/plain, which
''' writes the path it is given to a file. EXPLORER.EXE (stubs/) must be on PATH.
''' </summary>
Public Class ApplicationRunTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own folder and its own
    ''' opened.log.
    ''' </summary>
    Private ReadOnly Folder As String = NewFolder("run")
    Private ReadOnly OpenedFile As String = Path.Combine(Folder, "opened.log")
    Private ReadOnly SavedVariables As New Dictionary(Of String, String)

    Public Sub New()
        Dim Xdg As String = NewFolder("xdg")
        ' The script appends its first argument to opened.log, so each launch adds one line
        ' holding the path it was given.
        Dim Recorder As String = NewFile(Xdg, "record.sh", "echo ""$1"" >> " & OpenedFile & vbLf)
        NewFile(Xdg, Path.Combine("applications", "record.desktop"),
                "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & "Name=Record" & vbLf &
                "Exec=sh " & Recorder & " %f" & vbLf & "MimeType=text/plain;inode/directory;" & vbLf)
        ' Plain text and folders both map to the recorder, so opening a file or its folder leaves
        ' its path in opened.log.
        NewFile(Xdg, "mimeapps.list", "[Default Applications]" & vbLf & "text/plain=record.desktop" & vbLf & "inode/directory=record.desktop" & vbLf)
        ' All three variables point at the temporary folder so only these associations are seen;
        ' the old values are kept for Dispose.
        For Each Name As String In {"XDG_CONFIG_HOME", "XDG_DATA_HOME", "XDG_CONFIG_DIRS"}
            SavedVariables(Name) = Environment.GetEnvironmentVariable(Name)
            Environment.SetEnvironmentVariable(Name, Xdg)
        Next
    End Sub

    ''' <summary>
    ''' Restores each variable after the test; a value that was null removes the variable again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Saved In SavedVariables
            Environment.SetEnvironmentVariable(Saved.Key, Saved.Value)
        Next
    End Sub

    Private Sub DoubleClickFoundRow(ByVal Form As FormMain, ByVal SearchText As String)
        Form.TextBoxFolderPath.Text = Folder
        Form.TextBoxKensakuMoji.Text = SearchText
        ' Selecting row 0 assumes the search has already listed at least one file once the search
        ' text is set.
        Form.ListView1.Items(0).Selected = True
        Raise(Form.ListView1, "OnDoubleClick")
    End Sub

    Private Function Opened() As String
        ' Empty until the recorder has run at least once, since the log does not exist before
        ' that.
        Return If(File.Exists(OpenedFile), File.ReadAllText(OpenedFile), "")
    End Function

    <Fact>
    Public Sub DoubleClickingAFoundRowOpensTheFileWithItsAssociatedProgram()
        Dim Note As String = NewFile(Folder, "note.txt")
        Using Form As New FormMain()
            DoubleClickFoundRow(Form, "note")
        End Using
        ' The launch runs apart from the test, so the log is polled rather than read once.
        Assert.True(WaitUntil(Function() Opened().Contains(Note)), "opened: " & Opened())
    End Sub

    <Fact>
    Public Sub ExplorerOrAFileGoneSinceTheListingOpensTheFolder()
        Dim Gone As String = NewFile(Folder, "gone.txt")
        Using Form As New FormMain()
            Form.CheckBoxExplorer.Checked = True
            DoubleClickFoundRow(Form, "gone")
            Assert.True(WaitUntil(Function() Opened().Trim() = Folder), "opened: " & Opened())

            ' Clearing the log lets the second assertion see only what the second double click
            ' opened.
            File.Delete(OpenedFile)
            Form.CheckBoxApplication.Checked = True
            ' The file is deleted after it was listed, so the second double click meets a row
            ' whose file is gone.
            File.Delete(Gone)
            Raise(Form.ListView1, "OnDoubleClick")
            Assert.True(WaitUntil(Function() Opened().Trim() = Folder), "opened: " & Opened())
        End Using
    End Sub

    <Fact>
    Public Sub OnlyAnExistingFileOfAnAssociatedTypeFindsAProgram()
        Dim Note As String = NewFile(Folder, "note.txt")
        Dim Data As String = Path.Combine(Folder, "data.bin")
        File.WriteAllBytes(Data, {0, 1, 2, 3, 255, 254})
        Using Form As New FormMain()
            ' The expected result is the desktop entry's name, not an executable path.
            Assert.Equal("record.desktop", Form.FindExecutableFile(Folder & "\note.txt"))
            ' An empty string is expected both for content of an unassociated type and, below, for
            ' a file that does not exist.
            Assert.Equal("", Form.FindExecutableFile(Data))
            Assert.Equal("", Form.FindExecutableFile(Path.Combine(Folder, "missing.txt")))
        End Using
    End Sub

End Class
