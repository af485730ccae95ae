''' <summary>
''' Drives FormMain's search by setting the folder, search and exclusion text boxes and reading the
''' listed file names back. Matching ignores case, full width and hyphens, and rows come sorted by
''' file name. One test checks that a keystroke during the cache build lists no match twice. Another
''' starts the program and compares the pixels of two check boxes.
''' </summary>
Public Class SearchTests

    <Fact>
    Public Sub TypingListsTheMatchesWithCaseWidthAndHyphensIgnoredOrSaysNoneFound()
        Dim Folder As String = NewFolder("search")
        NewFile(Folder, "Report-2024.txt")
        NewFile(Folder, "memo.txt")
        NewFile(Folder, "Year End.txt")
        Using Form As New FormMain()
            Form.TextBoxFolderPath.Text = Folder

            ' Full-width letters and digits, mixed case and no hyphen must still match
            ' Report-2024.txt.
            Form.TextBoxKensakuMoji.Text = "ｒＥＰＯrt２０２４"
            Assert.Equal({"Report-2024.txt"}, ListedNames(Form))
            Assert.Equal("検索数：1 件", Form.LabelSearchCount.Text)

            Form.TextBoxKensakuMoji.Text = "report-2024"
            Assert.Equal({"Report-2024.txt"}, ListedNames(Form))
            ' The space in the file name must be matched as typed, in lower case.
            Form.TextBoxKensakuMoji.Text = "year end"
            Assert.Equal({"Year End.txt"}, ListedNames(Form))

            Form.TextBoxKensakuMoji.Text = "zzz"
            Assert.Empty(ListedNames(Form))
            Assert.Equal("見つかりません。", Form.LabelSearchCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FoundRowsAreSortedByFileNameAndExcludedTextDropsRows()
        Dim Folder As String = NewFolder("sort")
        NewFile(Folder, Path.Combine("a", "zeta.txt"))
        NewFile(Folder, Path.Combine("b", "alpha.txt"))
        NewFile(Folder, Path.Combine("c", "mid.txt"))
        Using Form As New FormMain()
            Form.TextBoxFolderPath.Text = Folder
            ' Each file sits in its own subfolder, so the search must include subfolders to find
            ' all three.
            SetField(Form, "SubFolderSubject", SearchOption.AllDirectories)

            Form.TextBoxKensakuMoji.Text = ".txt"
            ' The expected order alpha, mid, zeta follows the file names; the subfolders a, b, c
            ' would give zeta first.
            Assert.Equal({"alpha.txt", "mid.txt", "zeta.txt"}, ListedNames(Form))

            ' Exclusion ignores case as well: "MID" drops mid.txt.
            Form.TextBoxJogaiMoji.Text = "MID"
            Form.TextBoxKensakuMoji.Text = "txt"
            Assert.Equal({"alpha.txt", "zeta.txt"}, ListedNames(Form))
        End Using
    End Sub

    <Fact>
    Public Sub AKeystrokeDuringTheCacheBuildListsEachMatchOnce()
        Dim Folder As String = NewFolder("keystroke")
        NewFile(Folder, "note1.txt")
        NewFile(Folder, "note2.txt")
        NewFile(Folder, "memo.txt")
        Using Form As New FormMain()
            Form.TextBoxFolderPath.Text = Folder
            ' Reading Handle creates the window handle, which BeginInvoke needs before it can
            ' queue a call.
            Assert.NotEqual(IntPtr.Zero, Form.Handle)
            ' Runs in the build's DoEvents, as a key typed then would.
            Form.BeginInvoke(New Action(Sub() Form.TextBoxKensakuMoji.Text = "note"))

            Form.TextBoxKensakuMoji.Text = "n"
            ' Each note must appear once, even though the queued text change ran while the first
            ' search was still building.
            Assert.Equal({"note1.txt", "note2.txt"}, ListedNames(Form))
        End Using
    End Sub

    <Fact>
    Public Sub TheOptionBoxesAreCheckedAsSaved()
        Dim Home As String = NewHome()
        RunAndClose(Home)
        ' Only the hyphen option is turned off, and the program is started again so it reads the
        ' change.
        SetSavedSetting(Home, "IgnoreHyphen0", "False")

        Dim Program As Process = StartProgram(Home)
        WaitForWindow(WindowTitle)
        ' The two boxes differ only in their saved settings (IgnoreSpaces0 is True).
        Dim Checked As String = CheckMark("空白 無視")
        Dim Unchecked As String = CheckMark("ハイフン 対象")
        CloseProgram(Program, WindowTitle)
        Assert.NotEqual(Checked, Unchecked)
    End Sub

    ''' <summary>The pixels of a check box's left end, where its check mark is drawn.</summary>
    Private Function CheckMark(ByVal Caption As String) As String
        Dim Box As IntPtr = FindProgramWindow(Caption)
        Assert.NotEqual(IntPtr.Zero, Box)
        ' import captures a strip 14 pixels wide from the box's left edge and prints its pixels as
        ' text, so two captures compare as strings.
        Dim Info As New ProcessStartInfo("import", "-window " & Box.ToInt64() & " -crop 14x100+0+0 txt:-")
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Using Import As Process = Process.Start(Info)
            Return Import.StandardOutput.ReadToEnd()
        End Using
    End Function

End Class
