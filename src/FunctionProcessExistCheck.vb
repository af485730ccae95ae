Imports System.Reflection

Module FunctionProcessExistCheck

    '■■■ プロセスが常駐しているならTrueが返る関数 ■■■

    Public Function FuncProcessExistCheck(ByVal CallModule As String, _
                                          ByVal ProcessName As String) _
                                               As Boolean

        Dim FunctionName As String = MethodBase.GetCurrentMethod().Name ' 関数名取得
        Dim ProcessExist As Boolean = False
        Dim ProcessCount As Integer = 0

        ' Names are compared case-insensitively and without ".exe", and the scan continues past a
        ' match. A process that fails while being read is logged, reported and skipped.
        For Each Process As Process In System.Diagnostics.Process.GetProcesses
            ProcessCount += 1
            Try
                If UCase(Process.ProcessName) = UCase(ProcessName) Then
                    ProcessExist = True
                End If
            Catch Ex As InvalidOperationException
                ' Under Mono a process that ends during the scan has no name left to read, where Windows
                ' took the names with the list, so it is skipped.
            Catch Ex As Exception
                LogErrorOut(FunctionName, Ex.Message)
                MsgBox(Ex.Message)
            End Try
        Next

        Return ProcessExist

    End Function

End Module
