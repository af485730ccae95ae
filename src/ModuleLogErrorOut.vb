' Appends error lines to one desktop file per run, named on the first call from DialogTitlePrefix,
' ProgramTitle, this method's name, computer and user names, date, day and time. The first write
' puts DialogTitle and a blank line at the top. Lines starting with six dashes go in unchanged,
' and all others get a date and millisecond time. If writing fails, a Retry/Cancel box either
' calls the method again with the same arguments or ends the program.
Option Explicit On
Option Strict On
Imports System.Globalization
Imports System.IO
Imports System.Text
Module ModuleLogErrorOut

    ''' <summary>
    ''' Set once when the module is first used and not refreshed here, so the file name carries that
    ''' day.
    ''' </summary>
    Private DayOfWeek As String = Now().ToString("ddd", CultureInfo.CreateSpecificCulture("en-US"))

    Public LogErrorOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

    Public LogErrorOutFileName As String = ""
    Private HeaderOutFlag As Boolean = False

    Public Sub LogErrorOut(CallModule As String, LogErrorOutData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodBase.GetCurrentMethod().Name

        If LogErrorOutFileName = "" Then
            LogErrorOutFileName = DialogTitlePrefix & ProgramTitle &
                " " & ModuleName &
                " " & ComputerName & " " & UserName &
                " " & Format(Now, "yyyy_MM_dd") & " " & DayOfWeek & " " & Format(Now, "HH_mm_ss") & ".txt"
        End If

        Try

            Dim LogErrorOutWriter = New StreamWriter(LogErrorOutPathName & "\" & LogErrorOutFileName, True, Encoding.GetEncoding("Shift_JIS"))

            If HeaderOutFlag = False Then
                HeaderOutFlag = True
                LogErrorOutWriter.Write(DialogTitle & vbNewLine)
                LogErrorOutWriter.Write(vbNewLine)
            End If

            If Left(LogErrorOutData, 6) = "------" Then
                LogErrorOutWriter.Write(LogErrorOutData & vbNewLine)
            Else
                LogErrorOutWriter.Write(Format(Now, "yyyy/MM/dd") & "  " & DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogErrorOutData & vbNewLine)
            End If
            LogErrorOutWriter.Close()

        Catch ex As System.Exception
            ' A message of its own, so that the caller's DialogMessage is whole again after a retry.
            Dim ErrorMessage As String = DialogTitle & vbNewLine &
            vbNewLine &
            "エラー出力中 に エラーが発生しました。" & vbNewLine &
            vbNewLine &
            " ■ ModuleName = " & ModuleName & " LineNumber = 68 , " & FunctionCurrentLineNumberGet.FuncCurrentLineNumberGet(68) & vbNewLine &
            ex.Message
            DialogAnswer = MsgBox(ErrorMessage, MsgBoxStyle.RetryCancel)
            If DialogAnswer = MsgBoxResult.Retry Then
                LogErrorOut(CallModule, LogErrorOutData)
                ' Return keeps this call from reaching End once the retried call finishes; Cancel
                ' falls through to End, which stops the whole program.
                Return
            End If
            End

        End Try

    End Sub

End Module
