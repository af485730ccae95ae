Public Class SearchTests

    <Fact>
    Public Sub TypingListsTheMatchesWithCaseWidthAndHyphensIgnoredOrSaysNoneFound()
        Dim Folder As String = NewFolder("search")
        NewFile(Folder, "Report-2024.txt")
        NewFile(Folder, "memo.txt")
        Using Form As New FormMain()
            Form.TextBoxFolderPath.Text = Folder

            Form.TextBoxKensakuMoji.Text = "ｒＥＰＯrt２０２４"
            Assert.Equal({"Report-2024.txt"}, ListedNames(Form))
            Assert.Equal("検索数：1 件", Form.LabelSearchCount.Text)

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
            SetField(Form, "SubFolderSubject", SearchOption.AllDirectories)

            Form.TextBoxKensakuMoji.Text = ".txt"
            Assert.Equal({"alpha.txt", "mid.txt", "zeta.txt"}, ListedNames(Form))

            Form.TextBoxJogaiMoji.Text = "MID"
            Form.TextBoxKensakuMoji.Text = "txt"
            Assert.Equal({"alpha.txt", "zeta.txt"}, ListedNames(Form))
        End Using
    End Sub

End Class
