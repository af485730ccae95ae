' Reads the command line once at startup. The first element, the program's own path, is split into
' folder, file and base name, and the base name goes into HelpMessage. Each later element is a
' switch for form-position reset, help, showing the settings form, debug channels 0 to 9 or the
' two log flags; anything else gets a message and is skipped. The /DebugOut switches write into
' DebugOutFlag, so LogDebugNumberOutpreParation has to run before this. It sizes that array, and
' it would clear any flags set here if it ran afterwards.
Option Explicit On
Option Strict On
Module ModuleStartParameterAcquisition

    Public Sub StartParameterAcquisition(CallModule As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodBase.GetCurrentMethod().Name
        Dim StartParameterCount As Integer = 0

        Dim StartParameter As String
        For Each StartParameter In System.Environment.GetCommandLineArgs()

            If StartParameterCount = 0 Then
                ExecutePathFileName = StartParameter
                ' For C:\Tools\AsFileSearch.exe this gives C:\Tools, AsFileSearch.exe and
                ' AsFileSearch. The path needs a separator and the name needs a dot.
                ExecutePathName = Left(ExecutePathFileName, InStrRev(ExecutePathFileName, IO.Path.DirectorySeparatorChar) - 1)
                ExecuteFileName = Right(ExecutePathFileName, Len(ExecutePathFileName) - InStrRev(ExecutePathFileName, IO.Path.DirectorySeparatorChar))
                ExecuteBaseName = Left(ExecuteFileName, InStrRev(ExecuteFileName, ".") - 1)

                ' Built from the first element, which the loop handles before any switch, so the
                ' unknown-switch message below has it.
                HelpMessage =
                  "指定されたパス以下のファイルを検索します。" & vbNewLine &
                  vbNewLine &
                  ExecuteBaseName & ".exe [ /F ] [ /H ] " & vbNewLine &
                  vbNewLine &
                  "    /F , /Fpr  または  /FormPositionReset" & vbNewLine &
                  vbNewLine &
                  "        フォームの表示位置をリセットします。" & vbNewLine &
                  vbNewLine &
                  "    /H  または  /Help  /?" & vbNewLine &
                  vbNewLine &
                  "        簡易説明を表示します。（この画面）"

            Else

                ' Upper-casing makes these switches case-free: /f, /Fpr and /formpositionreset all
                ' match.
                Select Case UCase(StartParameter)

                    Case "/F", "/FPR", UCase("/FormPositionReset")
                        My.Settings.Item("FormMain_Left") = 300
                        My.Settings.Item("FormMain_Top") = 300
                        My.Settings.Item("FormSetting_Left") = 300
                        My.Settings.Item("FormSetting_Top") = 300

                    Case "/?", "/H", UCase("/Help")
                        ' Shows help and then ends the program, so switches after this one are
                        ' never read.
                        MsgBox(HelpMessage, MsgBoxStyle.Information, DialogTitle)
                        End

                    Case UCase("/FormSetting=Show")
                        FormSettingShowFlag = True

                    Case Else

                        ' This inner match uses the switch as typed, so it is case-sensitive:
                        ' /debugout3 does not match /DebugOut3 and ends in the unknown-switch
                        ' message.
                        Select Case StartParameter

                            Case "/DebugOut0"
                                DebugOutFlag(0) = True
                            Case "/DebugOut1"
                                DebugOutFlag(1) = True
                            Case "/DebugOut2"
                                DebugOutFlag(2) = True
                            Case "/DebugOut3"
                                DebugOutFlag(3) = True
                            Case "/DebugOut4"
                                DebugOutFlag(4) = True
                            Case "/DebugOut5"
                                DebugOutFlag(5) = True
                            Case "/DebugOut6"
                                DebugOutFlag(6) = True
                            Case "/DebugOut7"
                                DebugOutFlag(7) = True
                            Case "/DebugOut8"
                                DebugOutFlag(8) = True
                            Case "/DebugOut9"
                                DebugOutFlag(9) = True

                            Case "/LogOut"
                                LogOutFlag = True
                            Case "/LogDebugOut"
                                LogDebugOutFlag = True

                            Case Else
                                ' The switch is ignored and the loop goes on with the next one.
                                MsgBox("起動パラメータ " & vbNewLine &
                                   vbNewLine &
                                   "    '" & StartParameter & "'" & vbNewLine &
                                   vbNewLine &
                                   "        が判別できません。" & vbNewLine &
                                   vbNewLine &
                                   "無視して続行します。" & vbNewLine &
                                   vbNewLine &
                                   HelpMessage _
                                   , MsgBoxStyle.Information, DialogTitle)
                        End Select
                End Select
            End If
            ' The count only tells the first element, the program path, apart from the switches.
            StartParameterCount = StartParameterCount + 1
        Next

    End Sub
End Module
