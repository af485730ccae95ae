''' <summary>
''' Checks that a lone server name resolves to itself unchanged.
''' </summary>
Public Class FolderResolutionTests

    <Fact>
    Public Sub AServerNameAloneStaysOneLine()
        Assert.Equal("\\srv", FuncFolderResolution("FolderResolutionTests", "\\srv", "", 2, 2))
    End Sub

End Class
