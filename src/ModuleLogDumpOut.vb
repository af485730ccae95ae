' Writes a dump log to a file on the desktop, but only while LogDumpOutFlag is set. The first
' logged call names the file from the program title, computer, user, date and time. It then writes
' a header block with the log and executable locations, the version, the computer and the user.
' Every call appends one timestamped line, or an end marker for "End Of Log". The first message
' containing "■" renames the file with a "■" prefix, and PrefixFileName keeps later writes going
' to the renamed file.
Option Strict On
Imports System.Reflection

Module ModuleLogDumpOut
    Private LogDumpOutPathName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
    Private LogDumpOutFileName As String = ""
    Private PrefixFileName As String = ""
    Const AppendFlag As Boolean = True
    Const OverWriteFlag As Boolean = False
    ''' <summary>
    ''' Taken again at each logged call, so that it stays the day of the date beside it.
    ''' </summary>
    Dim DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    Public Sub LogDumpOut(ByVal CallModule As String, _
                          ByVal LogDumpData As String)

        Dim SubName As String = MethodBase.GetCurrentMethod().Name ' サブルーチン名取得

        Dim LogDumpWriter As System.IO.StreamWriter
        If LogDumpOutFlag Then
            '
            ' ログを取る場合のみ実行
            DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            ' ファイル名がブランクの場合にファイル名を生成
            If LogDumpOutPathName = "" Or LogDumpOutFileName = "" Then
                ' Runs only while no file name has been made yet, which makes it once per run.
                LogDumpOutFileName = ProgramTitle & " " & ComputerName & " " & UserName & " " & Format(Now, "yyyy_MM_dd") & " " & DayOfWeek & " " & Format(Now, "HH_mm_ss") & ".txt"
                ' ファイルを開く
                LogDumpWriter = New System.IO.StreamWriter(LogDumpOutPathName & "\" & LogDumpOutFileName, AppendFlag, System.Text.Encoding.GetEncoding("Shift_JIS"))
                ' These locals shadow the module-wide fields of the same names in
                ' ModuleInitialize, which are left untouched.
                Dim ExecutePathFileName As String = Application.ExecutablePath()
                Dim ExecutePathName As String = ""
                Dim ExecuteFileName As String = ""
                ' InStrRev finds the last backslash: for "C:\App\a.exe" it is at position 7,
                ' giving the path "C:\App" (6 characters) and the file "a.exe" (12 - 7 = 5
                ' characters).
                ExecutePathName = Left(ExecutePathFileName, InStrRev(ExecutePathFileName, "\") - 1)
                ExecuteFileName = Right(ExecutePathFileName, Len(ExecutePathFileName) - InStrRev(ExecutePathFileName, "\"))
                LogDumpWriter.Write("--------------  ----------------------------------------------------------------" & vbCrLf)
                ' HeadSpace 18 and TabSpace 2 give each deeper folder level of the tree level * 2
                ' + 18 leading spaces.
                LogDumpWriter.Write("   LogPathName  " & FuncFolderResolution(SubName, LogDumpOutPathName, "", 18, 2) & vbCrLf)
                LogDumpWriter.Write("   LogFileName  " & LogDumpOutFileName & vbCrLf)
                LogDumpWriter.Write("   ExePathName  " & FuncFolderResolution(SubName, ExecutePathName, "", 18, 2) & vbCrLf)
                LogDumpWriter.Write("   ExeFileName  " & ExecuteFileName & vbCrLf)
                LogDumpWriter.Write("ProgramVersion  " & ProgramVersion & vbCrLf)
                LogDumpWriter.Write("  ComputerName  " & ComputerName & vbCrLf)
                LogDumpWriter.Write("      UserName  " & UserName & vbCrLf)
                LogDumpWriter.Write("==============  ============  ================================ Start Of Log ====" & vbCrLf)
                LogDumpWriter.Close()
            End If

            ' The header block went to the name without a prefix; from here on the name includes
            ' PrefixFileName, which stays empty until the rename below.
            LogDumpWriter = New System.IO.StreamWriter(LogDumpOutPathName & "\" & PrefixFileName & LogDumpOutFileName, AppendFlag, System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' 現在の日付時刻とデータを出力
            If LogDumpData = "End Of Log" Then
                LogDumpWriter.Write("==============  ============  ================================== End Of Log ====" & vbCrLf)
            Else
                LogDumpWriter.Write(Format(Now, "yyyy/MM/dd") + " " + DayOfWeek + "  " + Date.Now.ToString("HH:mm:ss.fff") + "  " + LogDumpData + vbCrLf)
            End If
            LogDumpWriter.Close()

            ' Only the first message with "■" renames the file; afterwards PrefixFileName is no
            ' longer empty, so this test fails.
            If InStr(LogDumpData, "■") <> 0 And PrefixFileName = "" Then
                PrefixFileName = "■"
                My.Computer.FileSystem.RenameFile(LogDumpOutPathName & "\" & LogDumpOutFileName, PrefixFileName & LogDumpOutFileName)
            End If
        End If
    End Sub
End Module
