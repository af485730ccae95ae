Imports System.Reflection
Imports System.Threading  ' 待ち合わせ時間処理用

Module ModuleCommandProcessorTimeZero

    ''' <summary>
    ''' Blocks until the named process has used at most JudgmentTime seconds of privileged CPU time
    ''' per sample, for JudgmentCount samples in a row. If no process has that name, the loop never
    ''' ends.
    ''' </summary>
    Public Sub CommandProcessorTimeZero(ByVal CallModule As String, _
                                 ByVal ProcessName As String)
        Dim SubName As String = MethodBase.GetCurrentMethod().Name ' サブルーチン名取得

        Dim JudgmentTime As Single = My.Settings.Item("JudgmentTime") '判定する上限の上限の処理時間
        Dim JudgmentCount As Integer = My.Settings.Item("JudgmentCount") ' 上記が連続する回数
        Dim UntilPrevProcessingTime As Single = 0 ' 1つ残しまでの累計時間用
        Dim CurrentProcessingTime As Single = 0   ' 今回のプロセスの累計時間
        Dim ProcessingTime As Single = 0          ' 今回の処理時間
        Dim DeserveCount As Integer = JudgmentCount
        Dim EndFlag As Boolean = False   ' 終了フラグ

        FormMain.Refresh()
        Do Until EndFlag
            For Each PreviousProcess As Process In Process.GetProcesses

                Try ' ※ CurrentDirectory にはアクセスできない
                    If UCase(ProcessName) = UCase(PreviousProcess.ProcessName) Then
                        ' The whole time in seconds, so "00:01:05.1234567" gives 65.1234567.
                        CurrentProcessingTime = PreviousProcess.PrivilegedProcessorTime.TotalSeconds
                        ' The first sample is measured against zero, so it counts the whole
                        ' time so far.
                        ProcessingTime = CurrentProcessingTime - UntilPrevProcessingTime

                        ' A busy sample restarts the countdown from JudgmentCount.
                        If ProcessingTime <= JudgmentTime Then  ' 処理時間が判定上限値以下かを判定 
                            DeserveCount -= 1
                        Else
                            DeserveCount = JudgmentCount
                        End If
                        FormMain.LabelProcessTime.Text = ProcessingTime.ToString("#0.#####0") & "  " & DeserveCount.ToString
                        FormMain.Refresh()

                        If DeserveCount = 0 Then
                            EndFlag = True
                            Exit For
                        End If

                        ' 判定上限の上限の処理時間が連続している場合の処理(1/2)
                        ' DeserveCount（何回くり返せば準拠）ーーー１ずつ減らし
                        ' ゼロになったら実効準拠　終り　バリュー　上限＋１
                        ' ゼロになるまで繰り返す
                        UntilPrevProcessingTime = CurrentProcessingTime

                    End If

                Catch Ex As InvalidOperationException
                    ' Under Mono a process that ends during the scan has no name left to read, where Windows
                    ' took the names with the list, so it is skipped.
                Catch Ex As Exception
                    MessageBox.Show("プロセス情報の取得に失敗しました。" & vbCrLf & vbCrLf & _
                                "    ", DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    ' The time cannot be read, so the wait ends after this one message.
                    EndFlag = True

                    ' DoEvents keeps the form responding while this loop holds the UI thread.
                    Application.DoEvents()
                    Thread.Sleep(2000)
                Finally
                    PreviousProcess.Dispose()
                End Try
            Next
            Application.DoEvents()
            Thread.Sleep(100) ' 0.1 sec
        Loop
        '+++++++++++++++++++++++++++++++++++++++++++++++++

        FormMain.LabelProcessTime.Visible = False

        FormMain.Refresh()
    End Sub

End Module
