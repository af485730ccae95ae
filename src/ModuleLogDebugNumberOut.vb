' Writes debug text to separate desktop files, one per channel number 0 to 9, each written only
' while that channel's DebugOutFlag entry is True. The three arrays run in parallel by channel
' number. LogDebugNumberOutpreParation sizes and clears them, and LogDebugNumberOut calls it on
' first use. A channel's file name is made on its first enabled write and kept for the rest of the
' run, with a header of program name and version written once. Every write opens the file for
' appending in Shift_JIS, writes one line and closes it.
Option Explicit On
Imports System.Globalization
Imports System.IO
Imports System.Text
Module ModuleLogDebugNumberOut

    ''' <summary>
    ''' Folder for all channel files; each file name is joined to it with a backslash.
    ''' </summary>
    Private DebugOutPathName = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private DebugOutFileName() As String
    Public DebugOutFlag() As Boolean
    Private HeaderOutFlag() As Boolean

    ''' <summary>
    ''' Stays False until the arrays exist, so the first write knows to prepare them.
    ''' </summary>
    Private LogDebugNumberOutReadyFlag As Boolean = False

    ''' <summary>
    ''' Taken again at each write, so that it stays the day of the date beside it.
    ''' </summary>
    Private DayOfWeek As String = Now().ToString("ddd",
        CultureInfo.CreateSpecificCulture("en-US"))

    ''' <summary>
    ''' Sizes each array to indexes 0 to 9 and clears them; calling it again wipes any DebugOutFlag
    ''' entries already switched on.
    ''' </summary>
    Public Sub LogDebugNumberOutpreParation(CallModule As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodBase.GetCurrentMethod().Name

        ReDim DebugOutFileName(9)
        ReDim DebugOutFlag(9)
        ReDim HeaderOutFlag(9)

        For Loop_Count = 0 To 9
            DebugOutFileName(Loop_Count) = ""
            DebugOutFlag(Loop_Count) = False
            HeaderOutFlag(Loop_Count) = False
        Next

        LogDebugNumberOutReadyFlag = True
    End Sub

    Public Sub LogDebugNumberOut(CallModule As String, DebugNumber As Integer, DebugOutData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodBase.GetCurrentMethod().Name

        If LogDebugNumberOutReadyFlag = False Then
            Call LogDebugNumberOutpreParation(ModuleName)
        End If

        Dim DebugMarkChar As String = ""
        ' Pads the caller name to the next multiple of four characters, and adds a full four
        ' spaces when it already is one: a 13-character name gets 3 spaces, a 4-character name
        ' gets 4.
        Dim MarkAppendSpace As Integer = 4 - (Len(CallModule) Mod 4)

        If DebugOutFlag(DebugNumber) = True Then

            Dim LogOutWriter_DebugOut As StreamWriter
            DayOfWeek = Now().ToString("ddd", CultureInfo.CreateSpecificCulture("en-US"))

            ' An empty name means this channel has not written yet in this run.
            If DebugOutFileName(DebugNumber) = "" Then

                Select Case DebugNumber

                    Case 0
                        DebugMarkChar = "● "
                    Case 1
                        DebugMarkChar = "■ "
                    Case 2
                        DebugMarkChar = "◆ "
                    Case 3
                        DebugMarkChar = "★ "
                    Case 4
                        DebugMarkChar = "▲ "
                    Case 5
                        DebugMarkChar = "○ "
                    Case 6
                        DebugMarkChar = "□ "
                    Case 7
                        DebugMarkChar = "◇ "
                    Case 8
                        DebugMarkChar = "☆ "
                    Case 9
                        DebugMarkChar = "△ "
                    Case Else
                        DebugMarkChar = "◎ "
                End Select

                ' Mark, title, date, day and time of the first write make the name, so each run
                ' gets its own file, e.g. one ending in DebugOut_3.txt for channel 3.
                DebugOutFileName(DebugNumber) = DebugMarkChar & ProgramTitle &
                    " " & Format(Now, "yyyy_MM_dd") & "  " & DayOfWeek & "  " & System.DateTime.Now.ToString("HH_mm_ss") & " DebugOut_" & DebugNumber.ToString & ".txt"
                HeaderOutFlag(DebugNumber) = True

            End If

            LogOutWriter_DebugOut = New StreamWriter(DebugOutPathName & "\" & DebugOutFileName(DebugNumber), True, Encoding.GetEncoding("Shift_jis"))

            If HeaderOutFlag(DebugNumber) = True Then
                LogOutWriter_DebugOut.Write(vbNewLine)
                LogOutWriter_DebugOut.Write(ProgramName & "  " & ProgramVersion)
                LogOutWriter_DebugOut.Write(vbNewLine)
                HeaderOutFlag(DebugNumber) = False
            End If

            If DebugOutData = "" Then
                LogOutWriter_DebugOut.Write(vbNewLine)
            ElseIf DebugOutData = FunctionCharacterRepeat.FuncCharacterRepeat(ModuleName, Left(DebugOutData, 1), Len(DebugOutData)) Then
                LogOutWriter_DebugOut.Write(DebugOutData & vbNewLine)
            Else
                LogOutWriter_DebugOut.Write(Format(Now, "yyyy/MM/dd") & "  " & DayOfWeek & "  " & System.DateTime.Now.ToString("HH:mm:ss.fff") & "  " &
                                          CallModule & Space(MarkAppendSpace) & "  " & DebugOutData & vbNewLine)
            End If

            ' Closing after each line flushes it and leaves the file unlocked between calls.
            LogOutWriter_DebugOut.Close()
        End If

    End Sub

End Module
