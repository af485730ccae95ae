' Appends timestamped debug lines to a text file on the desktop, but only while LogDebugOutFlag is
' set. The file name is made on the first logged call and kept for the rest of the run, and that
' first call also writes a header with the program name and version. Each call opens the file in
' append mode with Shift_JIS encoding and closes it again. An empty string writes a blank line,
' and a line made of one repeated character, such as a row of "=", is written without a timestamp.
Imports System.Reflection

Module ModuleLogDebugOut
    Private DebugOutPathName As Object = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
    Private DebugOutFileName As Object = ""
    Private HeaderOutFlag As Boolean = False
    ''' <summary>
    ''' Taken again at each logged call, so that it stays the day of the date beside it.
    ''' </summary>
    Private DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

    Public Sub LogDebugOut(ByVal CallModule As String, _
                           ByVal DebugOutData As String)

        Dim SubName As String = MethodBase.GetCurrentMethod().Name ' サブルーチン名取得
        Dim DebugOut As System.IO.StreamWriter
        Dim CallModuleTabAdjust As Integer
        ' Pads the caller's name towards the next multiple of four: a 6-letter name gives 4 - 2 =
        ' 2 spaces, and an 8-letter name gives a full 4.
        CallModuleTabAdjust = 4 - _
                            Len(CallModule) Mod 4

        If LogDebugOutFlag Then
            ' ログを取る場合のみ実行
            DayOfWeek = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            '
            ' ファイル名がブランクの場合にファイル名を生成
            If DebugOutFileName = "" Then
                ' ファイル名生成
                DebugOutFileName = "● " & ProgramTitle & " " & _
                            Format(Now, "yyyy_MM_dd") & "  " & _
                            DayOfWeek & "  " & _
                            Date.Now.ToString("HH_mm_ss") & " DebugOut.txt"
                ' The header goes only into a newly named file, so once per run.
                HeaderOutFlag = True
            End If
            DebugOut = New System.IO.StreamWriter(DebugOutPathName & "\" & DebugOutFileName, True, System.Text.Encoding.GetEncoding("Shift_jis"))
            If HeaderOutFlag Then
                DebugOut.Write("" & vbCrLf)
                DebugOut.Write(ProgramName & "  " & ProgramVersion)
                DebugOut.Write(vbCrLf)
                HeaderOutFlag = False
            End If

            ' 現在の日付時刻とデータを出力()
            If DebugOutData = "" Then
                ' 指定データがブランクならば空行のみ出力
                DebugOut.Write(vbCrLf)
            ElseIf DebugOutData = FuncCharacterRepeat(SubName, Left(DebugOutData, 1), Len(DebugOutData)) Then
                ' 全体の長さの１文字目の繰り返しのならそのまま出力(* や = が多い)
                DebugOut.Write(DebugOutData & vbCrLf)
            Else
                ' 現在の日付時刻とデータを出力
                DebugOut.Write(Format(Now, "yyyy/MM/dd") & "  " & _
                               DayOfWeek & "  " & _
                               Date.Now.ToString("HH:mm:ss.fff") & _
                               "  " & CallModule & _
                               Space(CallModuleTabAdjust) & _
                               "  " & DebugOutData & vbCrLf)
            End If

            ' ログファイルを閉じる
            DebugOut.Close()
        End If

    End Sub

End Module
