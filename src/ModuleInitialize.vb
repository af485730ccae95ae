' Holds the program-wide values other modules read, such as the dialog title, the shared
' DialogMessage and DialogAnswer, the log switches and the executable path fields. Initialize sets
' ProgramTitle and ProgramVersion, builds DialogTitle from them, and then calls
' StartParameterAcquisition.
Imports System.Net  ' PC名 取得用
Imports System.Reflection

Module ModuleInitialize
    Public Sub Initialize(ByVal CallModule As String)
        Dim SubName As String = MethodBase.GetCurrentMethod().Name ' サブルーチン名取得

        ProgramTitle = "AsFileSearch"
        ' Each assignment replaces the one before, so only the last value of ProgramVersion takes
        ' effect.
        ProgramVersion = "Ver 0.01  2016-10-10  Tue  21:52:19"
        ProgramVersion = "Ver 0.00  2021-05-20  Thu  20:38:19"
        ProgramVersion = "Ver 0.70  2024-07-15  Mon  18:41:19"
        ProgramVersion = "Ver 0.98v 2024-08-28  Wed  17:57:19"
        ProgramVersion = "Ver 0.98w 2024-08-28  Wed  22:53:19"
        ProgramVersion = "Ver 0.99  2024-08-29  Thu  13:14:19"
        ProgramVersion = "Ver 0.99a 2024-08-31  Sat  13:29:19"
        ProgramVersion = "Ver 0.99b 2024-08-31  Sat  13:54:19"
        ProgramVersion = "Ver 1.00  2024-09-01  Sat  01:20:19"

        ' Left takes the first nine characters of the version, such as "Ver 0.99a"; with the empty
        ' default prefix, the title is the program name, two spaces and that text.
        DialogTitle = DialogTitlePrefix & ProgramName & " " & " " & Left(ProgramVersion, 9)

        Call StartParameterAcquisition(SubName)

    End Sub

    Public HelpMessage As String
    Public ComputerName As String = Dns.GetHostName
    Public UserName As String = System.Environment.GetEnvironmentVariable("UserName")
    Public ProgramName As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName & ".exe"
    Public ProgramTitle As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName
    Public ProgramVersion As String = ""

    Public DialogTitle As String = ""               ' メッセージボックスに表示するタイトル
    Public DialogTitlePrefix As String = ""
    Public DialogMessage As String = ""
    ''' <summary>
    ''' Holds the reply of the last box, shared by the functions that ask the user whether to
    ''' continue.
    ''' </summary>
    Public DialogAnswer As Integer = 0
    ' デバッグモード フラグ
    Public DebugModeFlag As Boolean = False


    ' スタートパラメータ取得 結果待ち用
    ' 実行中ファイルパス ファイル名 拡張子
    Public ExecutePathFileName As String = ""
    Public ExecutePathName As String = ""
    Public ExecuteFileName As String = ""
    Public ExecuteBaseName As String = ""

    ''' <summary>
    ''' Set when the module's fields are initialized, before Initialize runs, so it uses the process
    ''' name rather than the title Initialize assigns.
    ''' </summary>
    Public ManualFileName As String = ProgramTitle & "_Manual.pdf"

    Public LogOutFlag As Boolean = False         ' ログ取得 フラグ
    Public LogDebugOutFlag As Boolean = False    ' デバッグログ取得 フラグ
    Public LogDumpOutFlag As Boolean = False     ' ダンプログ取得 フラグ

    Public WindowLimitX As Integer = 0           ' ウィンドウの制限位置

    Public WindowMainWidth As Integer = -1       ' メイン表示幅
    Public ExcelInstallFlag As Boolean = False   ' Excelインストール済みフラグ

    Public SortOder As Boolean = False	            ' 並び順
    Public FormSettingShowFlag As Boolean = False	' フォーム初期設定表示フラグ
End Module
