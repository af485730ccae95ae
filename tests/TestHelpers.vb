' The forms share one X display and the settings, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches what FormMain_Load would set and the handlers it wires, since showing FormMain in a
''' test host never returns (CommandProcessorTimeZero waits for a process named AsFileSearch).
''' </summary>
Module TestHelpers

    Public Function NewFolder(ByVal Name As String) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "AsFileSearchTests", Name & "_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    Public Function NewFile(ByVal Folder As String, ByVal Name As String, Optional ByVal Text As String = "text") As String
        Dim FilePath As String = Path.Combine(Folder, Name)
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        File.WriteAllText(FilePath, Text)
        Return FilePath
    End Function

    Public Sub SetField(ByVal Form As FormMain, ByVal Name As String, ByVal Value As Object)
        GetType(FormMain).GetField(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Form, Value)
    End Sub

    ''' <summary>Raises a control's event the way a click or double click does.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal OnEventName As String)
        GetType(Control).GetMethod(OnEventName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>The file names (column 1) of the rows that FormMain lists.</summary>
    Public Function ListedNames(ByVal Form As FormMain) As String()
        Return Form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(Item) Item.SubItems(1).Text).ToArray()
    End Function

    Public Function WaitUntil(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 30) As Boolean
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Limit Then Return False
            Thread.Sleep(200)
        Loop
        Return True
    End Function

End Module
