' Expands %NAME% environment-variable references inside a path-like setting, one pair of percent
' signs at a time, and reports any failure. Each pass of the loop finds the first % and the next
' one, expands that span with Environment.ExpandEnvironmentVariables, and splices the result back
' in. It then rescans from the start, so percent signs produced by an expansion are handled too. A
' failure is written through LogErrorOut and, unless the user has already chosen to hide errors,
' shown in a Yes/No/Cancel box. It then stops expansion and returns the text as far as it got. The
' message and the reply go through the shared DialogMessage and DialogAnswer.
Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO

Module FunctionEnvironmentVariableChange

    '■■■ 先頭と末尾の % 形式の環境変数を環境変数に置き換える関数 ■■■

    Private CallCount As Integer = 0               ' 呼び出し回数
    ''' <summary>
    ''' CallCount and ErrorCount keep counting across all calls for the life of the program, and
    ''' both are shown in each error message.
    ''' </summary>
    Private ErrorCount As Integer = 0              ' エラー発生回数
    Private ExitDoFlag As Boolean = False
    ''' <summary>
    ''' Set once the user answers No; from then on every later failure, in this or any later call,
    ''' is only logged and no box is shown.
    ''' </summary>
    Private ErrorsContinueFlag As Boolean = False  ' エラー継続フラグ

    '  % 囲みの先頭の環境変数取得
    '  % 囲みの末尾の環境変数取得
    '  置換前環境変数取得
    '  先頭の環境変数を置換後に置き換える
    '  末尾の環境変数を置換後に置き換える
    '  " %でない%があった場合、ループを終了

    Public Function FuncEnvironmentVariableChange(ByVal CallModule As String, _
                                             ByVal OriginalPathName As String, _
                                             ByVal ItemName As String) As String

        Dim FunctionName As String = MethodBase.GetCurrentMethod().Name ' 関数名取得
        ' Working copy that is expanded in place; it is also what the function returns, even after
        ' a failure.
        Dim BeforePathName As String = OriginalPathName
        Dim AfterPathName As String
        Dim StartPosition As Integer = 0
        Dim EndPosition As Integer = 0
        Dim BeforeEnvironment As String = ""
        Dim AfterEnvironment As String = ""
        Dim LastPath As String = ""

        ' Counted before the early returns, so empty and percent-free values are included in
        ' CallCount.
        CallCount += 1

        If OriginalPathName = "" Then
            Return ""
        ElseIf Not OriginalPathName.IndexOf("%") >= 0 Then
            Return OriginalPathName
        End If

        ' The loop test scans the whole string again on each pass, so a value whose expansion
        ' contains % is expanded further.
        Do While BeforePathName.IndexOf("%") >= 0

            StartPosition = BeforePathName.IndexOf("%")
            ' Both positions are zero-based; EndPosition is -1 when the first % has no partner.
            EndPosition = BeforePathName.IndexOf("%", StartPosition + 1)

            ' The whole value is a single reference, for example "%TEMP%" with positions 0 and 5
            ' in a string of length 6.
            If StartPosition = 0 And EndPosition = Len(BeforePathName) - 1 Then
                '  先頭末尾環境変数の展開
                BeforeEnvironment = BeforePathName
                AfterEnvironment = Environment.ExpandEnvironmentVariables(BeforeEnvironment)
                ' Assigned before the check, so on failure the message and the return value show
                ' the expansion result, which is the unchanged text when the variable is not
                ' defined.
                BeforePathName = AfterEnvironment

                ' ExpandEnvironmentVariables leaves an undefined name as it was, so an unchanged
                ' result means the variable is not set; an empty result is also treated as a
                ' failure.
                If BeforeEnvironment = AfterEnvironment Or _
                    AfterEnvironment = "" Then

                    ErrorCount += 1
                    DialogMessage = _
                          "        Function = " & FunctionName & vbCrLf & _
                         "Source code line = 103 , " & FuncCurrentLineNumberGet() & vbCrLf & _
                          "      CallModule = " & CallModule & vbCrLf & _
                          "OriginalPathName = '" & OriginalPathName & "'" & vbCrLf & _
                          "        ItemName = '" & ItemName & "'" & vbCrLf & _
                          "       CallCount = " & CallCount.ToString & vbCrLf & _
                          "      ErrorCount = " & ErrorCount.ToString & vbCrLf & vbCrLf & _
                          "環境変数の展開に失敗しました。" & vbCrLf & vbCrLf & _
                          "項目名  " & ItemName & vbCrLf
                    ' A value with a backslash is shown as an indented folder tree built by
                    ' FuncFolderResolution; otherwise it is shown on one line.
                    If InStr(BeforePathName, "\") Then
                        DialogMessage = DialogMessage & _
                          "設定値  " & _
                          FuncFolderResolution(FunctionName, BeforePathName, "", 2, 2) & vbCrLf
                    Else
                        DialogMessage = DialogMessage & _
                          "設定値  " & BeforePathName & vbCrLf
                    End If
                    ' The report is logged before the user is asked, so it is kept whatever the
                    ' reply.
                    LogErrorOut(FunctionName, vbCrLf & "======================================================" & vbCrLf & _
                                             DialogMessage & _
                                               "======================================================" & vbCrLf)

                    DialogMessage = DialogMessage & vbCrLf & "継続しますか？" & vbCrLf & vbCrLf & "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"

                    ' The empty Then branch means no box is shown once the user has chosen to hide
                    ' errors.
                    If ErrorsContinueFlag Then
                    Else
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNoCancel _
                                                            Or MsgBoxStyle.Exclamation, _
                                                               DialogTitle)
                        ' Yes only closes the box, No hides every later error, and Cancel ends the
                        ' whole program at once.
                        Select Case DialogAnswer
                            Case MsgBoxResult.Yes
                            Case MsgBoxResult.No
                                ErrorsContinueFlag = True
                            Case MsgBoxResult.Cancel
                                End
                        End Select
                    End If

                    ' Stops at the first failure; any later references in the value are left
                    ' unexpanded.
                    Exit Do

                End If

                ' On success, go back to the loop test, which expands again if the result itself
                ' holds a %.
                Continue Do

            ElseIf EndPosition = -1 Then
                ' A lone % with no partner, as in "C:\50%\a", is reported, and the text is
                ' returned as it is.
                ErrorCount += 1
                DialogMessage = _
                      "        Function = " & FunctionName & vbCrLf & _
                     "Source code line = 160 , " & FuncCurrentLineNumberGet() & vbCrLf & _
                      "      CallModule = " & CallModule & vbCrLf & _
                      "OriginalPathName = '" & OriginalPathName & "'" & vbCrLf & _
                      "        ItemName = '" & ItemName & "'" & vbCrLf & _
                      "       CallCount = " & CallCount.ToString & vbCrLf & _
                      "      ErrorCount = " & ErrorCount.ToString & vbCrLf & vbCrLf & _
                      "環境変数の展開に失敗しました。" & vbCrLf & vbCrLf & _
                      "項目名  " & ItemName & vbCrLf & vbCrLf
                If InStr(BeforePathName, "\") Then
                    DialogMessage = DialogMessage & _
                      FuncFolderResolution(FunctionName, BeforePathName, "", 2, 2) & vbCrLf & vbCrLf & _
                      "対になる % が見つかりません。" & vbCrLf
                Else
                    DialogMessage = DialogMessage & _
                      BeforePathName & vbCrLf & vbCrLf & _
                      "対になる % が見つかりません。" & vbCrLf
                End If
                LogErrorOut(FunctionName, vbCrLf & "======================================================" & vbCrLf & _
                                         DialogMessage & _
                                           "======================================================" & vbCrLf)

                DialogMessage = DialogMessage & vbCrLf & "継続しますか？" & vbCrLf & vbCrLf & "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"

                If ErrorsContinueFlag Then
                Else
                    DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNoCancel _
                                                        Or MsgBoxStyle.Exclamation, _
                                                           DialogTitle)
                    Select Case DialogAnswer
                        Case MsgBoxResult.Yes
                        Case MsgBoxResult.No
                            ErrorsContinueFlag = True
                        Case MsgBoxResult.Cancel
                            End
                    End Select
                End If

                Exit Do

            End If

            ' Mid is one-based, so StartPosition + 1 turns the index into a position, and the
            ' length includes both % signs: for "C:\%TEMP%\x", positions 3 and 8 give Mid(s, 4, 6)
            ' = "%TEMP%".
            BeforeEnvironment = Mid(BeforePathName, StartPosition + 1, EndPosition - StartPosition + 1)
            AfterEnvironment = Environment.ExpandEnvironmentVariables(BeforeEnvironment)

            ' Same failure test as for a whole-value reference, but here the message names the
            ' unresolved reference.
            If BeforeEnvironment = AfterEnvironment Or _
                AfterEnvironment = "" Then

                ErrorCount += 1
                DialogMessage = _
                      "        Function = " & FunctionName & vbCrLf & _
                     "Source code line = 214 , " & FuncCurrentLineNumberGet() & vbCrLf & _
                      "      CallModule = " & CallModule & vbCrLf & _
                      "OriginalPathName = '" & OriginalPathName & "'" & vbCrLf & _
                      "        ItemName = '" & ItemName & "'" & vbCrLf & _
                      "       CallCount = " & CallCount.ToString & vbCrLf & _
                      "      ErrorCount = " & ErrorCount.ToString & vbCrLf & vbCrLf & _
                      "環境変数の展開に失敗しました。" & vbCrLf & vbCrLf & _
                      "項目名  " & ItemName & vbCrLf
                If InStr(BeforePathName, "\") Then
                    DialogMessage = DialogMessage & _
                          FuncFolderResolution(FunctionName, BeforePathName, "", 2, 2) & vbCrLf & vbCrLf & _
                          BeforeEnvironment & " が未設定です。" & vbCrLf
                Else
                    DialogMessage = DialogMessage & _
                          BeforePathName & vbCrLf & vbCrLf & _
                          BeforeEnvironment & " が未設定です。" & vbCrLf
                End If
                LogErrorOut(FunctionName, vbCrLf & "======================================================" & vbCrLf & _
                                         DialogMessage & _
                                           "======================================================" & vbCrLf)

                DialogMessage = DialogMessage & vbCrLf & "継続しますか？" & vbCrLf & vbCrLf & "    はい : 表示して継続    いいえ : 非表示で継続    キャンセル : 終了"

                If ErrorsContinueFlag Then
                Else
                    DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNoCancel _
                                                        Or MsgBoxStyle.Exclamation, _
                                                           DialogTitle)
                    Select Case DialogAnswer
                        Case MsgBoxResult.Yes
                        Case MsgBoxResult.No
                            ErrorsContinueFlag = True
                        Case MsgBoxResult.Cancel
                            End
                    End Select
                End If

                Exit Do

            End If

            ' A reference at the start followed by more text; the case where the reference fills
            ' the whole value was handled above.
            If StartPosition = 0 Then
                If EndPosition = Len(BeforePathName) Then
                    BeforePathName = AfterEnvironment
                Else
                    ' Text after the closing %: for "%APPDATA%\x" of length 11 with the closing %
                    ' at 8, Right takes 11 - 8 - 1 = 2 characters, "\x".
                    LastPath = Right(BeforePathName, Len(BeforePathName) - EndPosition - 1)
                    BeforePathName = AfterEnvironment & LastPath
                End If

            ElseIf EndPosition = Len(BeforePathName) Then
                BeforePathName = Left(BeforePathName, StartPosition) & AfterEnvironment & LastPath
            Else
                ' A reference in the middle or at the end keeps the StartPosition characters
                ' before it and the text after it, so "C:\%TEMP%\x" becomes "C:\" plus the
                ' expansion plus "\x"; when nothing follows, Right takes zero characters.
                AfterPathName = Left(BeforePathName, StartPosition)
                LastPath = Right(BeforePathName, Len(BeforePathName) - EndPosition - 1)
                BeforePathName = AfterPathName & AfterEnvironment & LastPath
            End If
        Loop

        ' Fully expanded on success, or the text as far as it got after a failure.
        Return BeforePathName

    End Function

End Module
