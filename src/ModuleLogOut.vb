' Appends timestamped lines to one desktop file per run, but only while LogOutFlag is True;
' otherwise nothing is written and no file is made. The file name is fixed on the first enabled
' write from ProgramTitle and that moment's date, day and time. Each call opens the file, writes
' one line and closes it.
Option Explicit On
Option Strict On
Imports System.Globalization
Imports System.IO
Imports System.Text
Module ModuleLogOut

    Private LogOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    Private LogOutFileName As String = ""

    Private DayOfWeek As String = Now().ToString("ddd", CultureInfo.CreateSpecificCulture("en-US"))

    Public Sub LogOut(CallModule As String, LogData As String)

        Dim ModuleName As String
        ModuleName = System.Reflection.MethodBase.GetCurrentMethod().Name

        If LogOutFlag = True Then
            DayOfWeek = Now().ToString("ddd", CultureInfo.CreateSpecificCulture("en-US"))

            If LogOutFileName = "" Then
                LogOutFileName = ProgramTitle & " " & Format(Now, "yyyy_MM_dd") & "  " & DayOfWeek & "  " &
                                System.DateTime.Now.ToString("HH_mm_ss") & " LogOut.txt"
            End If

            Dim LogOutWriter As New StreamWriter(LogOutPathName & "\" & LogOutFileName, True, Encoding.GetEncoding("Shift_JIS"))
            LogOutWriter.Write(Format(Now, "yyyy/MM/dd") & "  " & DayOfWeek & "  " & System.DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogData & vbNewLine)

            LogOutWriter.Close()
        End If

    End Sub

End Module
