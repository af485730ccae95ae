' Main search window of a file finder. Up to ten saved folder slots appear as radio buttons. The
' selected slot's folder is enumerated once into three parallel cache arrays holding directory,
' file name and last-write time. After that, each change to the search or exclusion text filters
' that cache into ListView1. FormMain_Load copies the slot's settings into the option fields, and
' the option check boxes flip those same fields and rerun FileSearch, which first calls
' CacheDataSakusei whenever DataCacheCompleteFlag is still False. Choosing a different slot saves
' its number and restarts the application, and double-clicking a row passes its directory and name
' to ApplicationRun.
Imports System
Imports System.Configuration
Imports System.IO
Imports System.Runtime.InteropServices


Public Class FormMain
    ''' <summary>
    ''' Prefix that most handlers join with their own method name to form the CallModule text passed
    ''' to the logging calls.
    ''' </summary>
    Dim ThisFormName As String = "FormMain"
    '***** .Win32API をタスクに設定して 'Lib "user32"' を 'Lib "user32.dll"' の様に変更してDLLを明記
    ' ウィンドウメッセージ用の定数。ウィンドウメッセージの値はwinuser.hを参照してください。
    Const WM_SYSCOMMAND As Integer = &H112
    ' WM_SYSCOMMAND の wParam に利用します。wParamの値はWinuser.hまたはWin32SDKのマニュアルを参照してください。
    Const SC_CLOSE As Int32 = &HF060
    ''
    '' 指定したウィンドウ名を持っているウィンドウのウィンドウハンドルを返します。
    '引数
    '    lpClassName :ウィンドウクラスを表す文字列を指定します。
    '                 検索条件に含めない場合は、この引数をNULLに指定してください。
    '    lpWindowName:ウィンドウ名を表す文字列を指定します。 検索条件に含めない場合は、
    '                 この引数をNULLに指定してください。
    '戻り値
    '    指定したウィンドウ名を持っているウィンドウのウィンドウハンドルを返します。
    '    指定したウィンドウ名を持っているウィンドウが存在しない場合は、0を返します。
    Public Declare Auto Function FindWindow Lib "user32.dll" _
        (ByVal lpClassName As String, _
        ByVal lpWindowName As String) As IntPtr

    ''' <summary>
    ''' Used by KeyboardControl to send WM_SYSCOMMAND with SC_CLOSE to the window that FindWindow
    ''' returns.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" _
     (ByVal hwnd As IntPtr, _
      ByVal wMsg As Int32, _
      ByVal wParam As Int32, _
      ByVal lParam As Int32) As Int32

    ''' <summary>
    ''' Options of the selected slot. FormMain_Load reads them from settings keys made of the field
    ''' name plus the slot digit, so slot 3 reads "SubFolder3", "IgnoreHyphen3" and so on. The check
    ''' box handlers later flip them in place.
    ''' </summary>
    Dim FolderPath As String = ""
    Dim Nickname As String = ""
    Dim SubFolder As Boolean = False
    Dim FileNameSearch As Boolean = False
    Dim PreCache As Boolean = False
    Dim FullHalfSameView As Boolean = False
    Dim UpperLowerSameView As Boolean = False
    Dim IgnoreHyphen As Boolean = False
    Dim IgnoreSpaces As Boolean = False
    ''' <summary>
    ''' Column of the last header click; ListView1_ColumnClick records it only on every other click.
    ''' </summary>
    Dim LastSortColumn As Integer = -1
    ''' <summary>
    ''' Holds a SearchOption value (AllDirectories or TopDirectoryOnly), chosen from SubFolder in
    ''' FormMain_Load and passed to EnumerateFiles in CacheDataSakusei.
    ''' </summary>
    Dim SubFolderSubject As Integer = 0
    Dim AutoColumnWidth As Boolean = False
    Dim OptionButtonShow As Boolean = False
    Dim OptionShow As Boolean = False
    Dim FormMainTopMost As Boolean = False
    Dim RadioButtonLeft As Integer = -1
    ''' <summary>
    ''' Slot number as text, used as the suffix of settings keys; SelectArray is the same number as
    ''' an index into RadioButtonArray.
    ''' </summary>
    Dim SelectIndex As String = "0"
    Dim SelectArray As Integer = 0
    Dim KyuSelectIndex As String = ""
    Dim GaitouMigiIchi As Integer = 0
    ''' <summary>
    ''' Search text, exclusion text and the current cached candidate after FileSearch has folded
    ''' width, case, hyphens and spaces; matching is a plain substring test between them.
    ''' </summary>
    Dim StrConvSearchData As String = ""
    Dim StrConvJogaiData As String = ""
    Dim StrConvGetSearchData As String = ""
    Dim DebugOutValue As String = ""
    Dim DebugOutNumber As String = ""

    ''' <summary>
    ''' Capacity of one cache build; ReDim with this upper bound gives each array 1000001 slots,
    ''' indexes 0 to 1000000.
    ''' </summary>
    Public CacheArrayMaxValue As Long = 1000000
    ''' <summary>
    ''' Upper bound of FileSearch's scan loop; CacheDataSakusei first sets it to the capacity, then
    ''' to the number of files actually stored.
    ''' </summary>
    Public CacheArrayMax As Long = 0
    ''' <summary>
    ''' Number of files stored so far; the three cache arrays share this index, so entry k of each
    ''' describes the same file.
    ''' </summary>
    Public CacheArrayCount As Integer = -1
    Public CacheArrayIndex As Integer = -1
    Public CachePathNameArray As String()
    Public CacheFileNameArray As String()
    Public CacheDateTimeArray As String()
    Public CacheFileCount As Integer = 0

    Public SearchArrayMax As Long = 1000000
    Public SearchArrayIndex As Integer = -1

    Dim KeyboardPathName As String = ""
    Dim KeyboardFileName As String = ""
    Dim KeyboardFlag As Boolean = False
    ''' <summary>
    ''' Set at the end of CacheDataSakusei; TextBoxKensakuMoji_TextChanged and FileSearch only start
    ''' a build while it is still False.
    ''' </summary>
    Dim DataCacheCompleteFlag As Boolean = False
    ''' <summary>
    ''' True while CacheDataSakusei's DoEvents runs. A keystroke that comes in then leaves the build
    ''' alone, and the search that started the build runs on the text as it is after it.
    ''' </summary>
    Dim DataCacheBuildingFlag As Boolean = False
    Dim SelectPathName As String = ""
    Dim SelectFileName As String = ""
    Dim KensakuMojiHozon As String = ""
    ''' <summary>
    ''' Index i of this array is slot i, the same digit used in the settings keys.
    ''' </summary>
    Dim RadioButtonArray() As RadioButton
    ''' <summary>
    ''' Becomes True only as the last step of FormMain_Load. Until then the check box and radio
    ''' handlers change fields or captions but start no search and no restart.
    ''' </summary>
    Dim FormMainReadyFlag As Boolean = False
    Dim ListViewItemSorter As ListViewItemComparer
    Dim ListViewSortClickFlag As Boolean = False
    ''' <summary>
    ''' The regular face of ListView1's bold designer font, made once and shared by every row.
    ''' </summary>
    Dim ListViewRowFont As Font
    '---------------------------------------------------------------------------------
    ' Windows の OS 関連付け アプリケーション を起動する Win32API
    '
    '戻り値 32 以下はエラー
    '
    '上記以外は成功です
    '
    '2 ファイル名エラー
    '3 パスエラー
    '5 参照エラー
    '8 メモリ不足エラー
    '31 関連付けエラー
    '
    <DllImport("shell32.dll")> _
    Private Shared Function FindExecutable( _
        ByVal lpFile As String, _
        ByVal lpDirectory As String, _
        ByVal lpResult As System.Text.StringBuilder) As Integer
    End Function


    ''' <summary>
    ''' The row font is made after InitializeComponent, because ListView1 and its font exist only
    ''' from that call on.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ListViewRowFont = New Font(ListView1.Font, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Switching TopMost on and then off raises the window above the others without leaving it
    ''' pinned on top.
    ''' </summary>
    Public Sub FormMainLoad(ByVal CallModule As String)
        WindowState = FormWindowState.Normal
        TopMost = True 'フォームを最前面にする(Trueだとなる)
        TopMost = False 'フォームを最前面にする(Trueだとなる)

    End Sub

    ''' <param name="sender">発生元オブジェクト名</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim CallModule As String = "FormMain" & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name

        ModuleLogDebugNumberOut.LogDebugNumberOutpreParation(CallModule & "  Line 97 , " & FuncCurrentLineNumberGet(97))
        ' Initialization runs before any ModuleInitialize field (title, log flag, dialog fields,
        ' window limits) is read below.
        ModuleInitialize.Initialize(CallModule)

        ' Every slot button shares one Click handler, which finds the sender's index by comparing
        ' against this array.
        RadioButtonArray = New RadioButton() {RadioButton0, RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8, RadioButton9}
        For i As Integer = 0 To RadioButtonArray.Length - 1
            AddHandler RadioButtonArray(i).Click, AddressOf RadioButtonUpdate_Click
        Next

        Text = ModuleInitialize.DialogTitle
        ModuleLogOut.LogOut(CallModule, ModuleInitialize.DialogTitle)
        ModuleLogDebugOut.LogDebugOut(CallModule, ModuleInitialize.DialogTitle)

        ' Restores the position and size that FormMain_ResizeEnd saves under the same keys.
        Me.Left = My.Settings(Me.Name & "_Left")
        Me.Top = My.Settings(Me.Name & "_Top")
        Me.Width = My.Settings(Me.Name & "_Width")
        Me.Height = My.Settings(Me.Name & "_Height")
        '
        ModuleInitialize.DialogMessage = ""
        ' For each screen, appends its name and bounds to a message text and lowers WindowLimitX
        ' to the smallest screen X seen. WindowMainWidth takes the width of the first screen met
        ' while it is still -1. With screens at X 0 and X -1920, WindowLimitX ends no higher than
        ' -1920.
        For Each S As Screen In Screen.AllScreens
            ModuleInitialize.DialogMessage = ModuleInitialize.DialogMessage & "デバイス名  :  " & S.DeviceName & vbCrLf & _
                                              "        X , Y  :  " & S.Bounds.X & " , " & S.Bounds.Y & vbCrLf & _
                                              " 高さ x 幅  :  " & S.Bounds.Height & " x " & S.Bounds.Width & vbCrLf & vbCrLf

            If S.Bounds.X < ModuleInitialize.WindowLimitX Then
                ModuleInitialize.WindowLimitX = S.Bounds.X
            End If

            If ModuleInitialize.WindowMainWidth = -1 Then
                ModuleInitialize.WindowMainWidth = S.Bounds.Width
            End If

        Next
        '
        ModuleInitialize.DialogMessage = ModuleInitialize.DialogMessage & "    x Limit  :  " & ModuleInitialize.WindowLimitX

        ' A left edge at or beyond the leftmost screen edge, or a top at or above 0, is treated as
        ' off-screen. Yes moves the form to 300,300; No, the default button, keeps it where it is.
        If Me.Left <= ModuleInitialize.WindowLimitX Or Me.Top <= 0 Then
            ModuleInitialize.DialogMessage = "フォームの表示位置は次のとおりです。" & vbCrLf & vbCrLf & _
                                             "    FoemMain.Left,Top = " & Me.Left & "," & Me.Top & vbCrLf & vbCrLf & _
                                             "     はい(Y)" & vbTab & " 300,300 にします。" & vbCrLf & _
                                             "  いいえ(N)" & vbTab & " このまま続行します。"
            ModuleInitialize.DialogAnswer = MsgBox(ModuleInitialize.DialogMessage, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, ModuleInitialize.DialogTitle)
            If ModuleInitialize.DialogAnswer = MsgBoxResult.Yes Then
                Me.Left = 300
                Me.Top = 300
            End If
        End If

        ' When the settings form is due at start-up, its return button is disabled, its restart
        ' button is shown in red, and this form is minimized and hidden; the load still continues
        ' below.
        If ModuleInitialize.FormSettingShowFlag Then
            FormSetting.ButtonReturn.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
            FormSetting.ButtonReturn.Enabled = False
            FormSetting.ButtonReStart.ForeColor = System.Drawing.Color.White
            FormSetting.ButtonReStart.BackColor = System.Drawing.Color.Red
            FormSetting.Show()
            WindowState = FormWindowState.Minimized
            Me.Hide()
        End If

        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "==========================================================================================================================")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "LogOutFlag = " & ModuleInitialize.LogOutFlag)
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "")
        ' With logging on, the caption shows the flag so the mode is visible at a glance.
        If ModuleInitialize.LogOutFlag Then
            Text = Text & "  LogOut=" & ModuleInitialize.LogOutFlag
        End If

        ' Collects the enabled debug channels 0 to 9 for the caption. With channels 1 and 3 on,
        ' DebugOutNumber becomes "DebugOut=1 , 3" and DebugOutValue becomes "DebugOut_1 , 3".
        For i As Integer = 0 To 9
            If ModuleLogDebugNumberOut.DebugOutFlag(i) Then
                If DebugOutValue = "" Then
                    DebugOutValue = "DebugOut_" & i.ToString
                    DebugOutNumber = "DebugOut=" & i.ToString
                Else
                    DebugOutValue = DebugOutValue & " , " & i.ToString
                    DebugOutNumber = DebugOutNumber & " , " & i.ToString
                End If
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "DebugOut" & i.ToString & " = " & ModuleLogDebugNumberOut.DebugOutFlag(i))
        Next
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "DebugOut = " & DebugOutValue)
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "==========================================================================================================================")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 2, "")
        If DebugOutValue <> "" Then
            Text = Text & "  " & DebugOutNumber
        End If

        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "==========================================================================================================================")
        ' First pass over all ten slots, setting each button's visibility, enabled state, caption
        ' and left position. The option fields it fills are overwritten by the selected slot's
        ' values after the loop.
        For i As Integer = 0 To RadioButtonArray.Length - 1
            SelectIndex = i.ToString
            SelectArray = Val(SelectIndex)
            FolderPath = FuncEnvironmentVariableChange(CallModule & " 1/3", My.Settings("FolderPath" & SelectIndex), "")
            Nickname = My.Settings("Nickname" & SelectIndex)
            SubFolder = My.Settings("SubFolder" & SelectIndex)
            FileNameSearch = My.Settings("FileNameSearch" & SelectIndex)
            PreCache = My.Settings("PreCache" & SelectIndex)
            FullHalfSameView = My.Settings("FullHalfSameView" & SelectIndex)
            UpperLowerSameView = My.Settings("UpperLowerSameView" & SelectIndex)
            IgnoreHyphen = My.Settings("IgnoreHyphen" & SelectIndex)
            IgnoreSpaces = My.Settings("IgnoreSpaces" & SelectIndex)
            AutoColumnWidth = My.Settings("AutoColumnWidth" & SelectIndex)
            OptionButtonShow = My.Settings("OptionButtonShow" & SelectIndex)
            OptionShow = My.Settings("OptionShow" & SelectIndex)
            FormMainTopMost = My.Settings("FormMainTopMost" & SelectIndex)
            RadioButtonLeft = My.Settings("RadioButtonLeft" & SelectIndex)

            ' A slot with neither a folder nor a nickname has no button shown.
            If FolderPath = "" And Nickname = "" Then
                RadioButtonArray(SelectArray).Visible = False
            Else
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, " My.Settings('FolderPath" & SelectIndex & "') = '" & My.Settings("FolderPath" & SelectIndex) & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "                FolderPath" & SelectIndex & " = '" & FolderPath & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "                  Nickname" & SelectIndex & " = '" & Nickname & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "                 SubFolder" & SelectIndex & " = '" & SubFolder & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "            FileNameSearch" & SelectIndex & " = '" & FileNameSearch & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "                  PreCache" & SelectIndex & " = '" & PreCache & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "          FullHalfSameView" & SelectIndex & " = '" & FullHalfSameView & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "        UpperLowerSameView" & SelectIndex & " = '" & UpperLowerSameView & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "              IgnoreHyphen" & SelectIndex & " = '" & IgnoreHyphen & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "              IgnoreSpaces" & SelectIndex & " = '" & IgnoreSpaces & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "           AutoColumnWidth" & SelectIndex & " = '" & AutoColumnWidth & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "          OptionButtonShow" & SelectIndex & " = '" & OptionButtonShow & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "                OptionShow" & SelectIndex & " = '" & OptionShow & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "           FormMainTopMost" & SelectIndex & " = '" & FormMainTopMost & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "           RadioButtonLeft" & SelectIndex & " = '" & RadioButtonLeft.ToString & "'")
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "")

                ' A slot's button can be clicked only while its folder exists on disk.
                RadioButtonArray(SelectArray).Enabled = System.IO.Directory.Exists(FolderPath)
                If Nickname = "" Then
                    ' Without a nickname, the caption is a fixed word followed by the slot digit
                    ' converted to full width, so slot 3 shows a full-width 3.
                    RadioButtonArray(SelectArray).Text = "フォルダー" & StrConv(SelectIndex, VbStrConv.Wide)
                Else
                    RadioButtonArray(SelectArray).Text = Nickname
                End If
                RadioButtonArray(SelectArray).Left = My.Settings("RadioButtonLeft" & SelectIndex)
            End If
        Next
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "==========================================================================================================================")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModule, 1, "")

        ' Val turns the stored text into the array index, so "4" gives 4.
        SelectIndex = My.Settings("SelectIndex")
        SelectArray = Val(SelectIndex)

        ' The boxes take the saved states before the flags are read below. Each handler flips its
        ' flag, so box and flag then start in agreement.
        CheckBoxPreCache.Checked = My.Settings("PreCache" & SelectIndex)
        CheckBoxTargetDirectory.Checked = My.Settings("SubFolder" & SelectIndex)
        CheckBoxSearchTarget.Checked = My.Settings("FileNameSearch" & SelectIndex)
        CheckBoxFullhalf.Checked = My.Settings("FullHalfSameView" & SelectIndex)
        CheckBoxUpperLower.Checked = My.Settings("UpperLowerSameView" & SelectIndex)
        CheckBoxIgnoreHyphen.Checked = My.Settings("IgnoreHyphen" & SelectIndex)
        CheckBoxIgnoreSpace.Checked = My.Settings("IgnoreSpaces" & SelectIndex)
        CheckBoxAutoColumnWidth.Checked = My.Settings("AutoColumnWidth" & SelectIndex)
        CheckBoxFormMainTopMost.Checked = My.Settings("FormMainTopMost" & SelectIndex)

        ' Second read, for the selected slot only; from here on these values drive the captions,
        ' the cache depth and every search.
        FolderPath = FuncEnvironmentVariableChange(CallModule & " 2/3", My.Settings("FolderPath" & SelectIndex), "")
        Nickname = My.Settings("Nickname" & SelectIndex)
        SubFolder = My.Settings("SubFolder" & SelectIndex)
        FileNameSearch = My.Settings("FileNameSearch" & SelectIndex)
        PreCache = My.Settings("PreCache" & SelectIndex)
        FullHalfSameView = My.Settings("FullHalfSameView" & SelectIndex)
        UpperLowerSameView = My.Settings("UpperLowerSameView" & SelectIndex)
        IgnoreHyphen = My.Settings("IgnoreHyphen" & SelectIndex)
        IgnoreSpaces = My.Settings("IgnoreSpaces" & SelectIndex)
        AutoColumnWidth = My.Settings("AutoColumnWidth" & SelectIndex)
        OptionButtonShow = My.Settings("OptionButtonShow" & SelectIndex)
        OptionShow = My.Settings("OptionShow" & SelectIndex)
        FormMainTopMost = My.Settings("FormMainTopMost" & SelectIndex)
        '
        Select Case SelectIndex
            ' The value is compared as a string. Anything ordered before "0" or after "9" asks the
            ' user: OK stores "0" and restarts the application, and Cancel closes the form.
            Case "0" To "9"
            Case Is < "0"
                DialogMessage = "My.Settings('SelectIndex') の値 '" & My.Settings("SelectIndex") & "' が不正です。" & vbCrLf & vbCrLf & _
                                "    '0' を設定して継続します。"
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, DialogTitle)
                If DialogAnswer <> MsgBoxResult.Ok Then
                    ButtonClose.PerformClick()
                    Return
                End If
                My.Settings("SelectIndex") = "0"
                Application.Restart()
            Case Is > "9"
                DialogMessage = "My.Settings('SelectIndex') の値 '" & My.Settings("SelectIndex") & "' が不正です。" & vbCrLf & vbCrLf & _
                                "    '0' を設定して継続します。"
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, DialogTitle)
                If DialogAnswer <> MsgBoxResult.Ok Then
                    ButtonClose.PerformClick()
                    Return
                End If
                My.Settings("SelectIndex") = "0"
                Application.Restart()
        End Select

        ' Three outcomes for the selected folder. With no path, the settings form is opened after
        ' OK. An existing folder fills the captions and options. A path that does not exist shows
        ' a message, opens the settings form and ends the load.
        If FolderPath = "" Then
            DialogMessage = "選択されているフォルダーが未指定です。" & vbCrLf & vbCrLf & _
                            "    FolderPath" & SelectIndex & " を設定してください。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, DialogTitle)
            If DialogAnswer <> MsgBoxResult.Ok Then
                ButtonClose.PerformClick()
                Hide()
                FormSetting.TopMost = True
                ' The form is closed, so the load goes no further.
                Return
            End If
            ' After OK the settings form opens and the load continues without pre-caching.
            ButtonSetting.PerformClick()
            ' With no folder there is nothing to cache ahead.
            PreCache = False
        ElseIf Directory.Exists(FolderPath) Then
            TextBoxFolderPath.Text = FolderPath

            If Nickname = "" Then
                RadioButtonArray(SelectArray).Text = "フォルダー" & StrConv(SelectIndex, VbStrConv.Wide)
            Else
                RadioButtonArray(SelectArray).Text = Nickname
            End If

            ' Each caption shows the current state of its flag; the check box handlers switch the
            ' same pairs of captions.
            If PreCache = True Then
                CheckBoxPreCache.Text = "先行キャッシュ 有効"
            Else
                CheckBoxPreCache.Text = "先行キャッシュ 無効"
            End If
            If SubFolder = True Then
                SubFolderSubject = SearchOption.AllDirectories
                CheckBoxTargetDirectory.Text = "オールディレクトり"
            Else
                SubFolderSubject = SearchOption.TopDirectoryOnly
                CheckBoxTargetDirectory.Text = "トップディレクトり"
            End If
            Select Case FileNameSearch
                Case False
                    CheckBoxSearchTarget.Text = "パス名検索"
                Case True
                    CheckBoxSearchTarget.Text = "ファイル名検索"
            End Select

            If FullHalfSameView = True Then
                CheckBoxFullhalf.Text = "全角・半角 同一視"
            Else
                CheckBoxFullhalf.Text = "全角・半角 別視"
            End If
            If UpperLowerSameView = True Then
                CheckBoxUpperLower.Text = "大・小文字 同一視"
            Else
                CheckBoxUpperLower.Text = "大・小文字 別視"
            End If
            If IgnoreHyphen = True Then
                CheckBoxIgnoreHyphen.Text = "ハイフン 無視"
            Else
                CheckBoxIgnoreHyphen.Text = "ハイフン 対象"
            End If
            If IgnoreSpaces = True Then
                CheckBoxIgnoreSpace.Text = "空白 無視"
            Else
                CheckBoxIgnoreSpace.Text = "空白 対象"
            End If
            If AutoColumnWidth = True Then
                CheckBoxAutoColumnWidth.Text = "自動列幅 有効"
            Else
                CheckBoxAutoColumnWidth.Text = "自動列幅 無効"
            End If

            ' The hide button follows OptionButtonShow, and OptionSetting then lays out the option
            ' panel according to OptionShow.
            ButtonOptionHide.Visible = OptionButtonShow
            OptionSetting(CallModule, OptionShow)

            If FormMainTopMost = True Then
                CheckBoxFormMainTopMost.Text = "最前面 有効"
            Else
                CheckBoxFormMainTopMost.Text = "最前面 無効"
            End If

        Else
            ' The load returns here with FormMainReadyFlag still False, so the radio and check box
            ' handlers stay inactive on this form.
            DialogMessage = "Folder" & SelectIndex & " のパスが見つかりません。" & vbCrLf & vbCrLf & FuncFolderResolution(CallModule, FolderPath, "", 2, 2)
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, DialogTitle)
            WindowState = FormWindowState.Minimized
            FormSetting.Show()
            Return
        End If

        ' Shown until the first search or cache build clears the label.
        LabelProcessTime.Text = "Waiting..."
        Show()
        KeyboardPathName = FuncEnvironmentVariableChange(CallModule & " 3/3", My.Settings("KeyboardPathName"), "")
        KeyboardFileName = My.Settings("KeyboardFileName")
        ' The keyboard button is enabled only when the configured program file exists.
        If File.Exists(KeyboardPathName & "\" & KeyboardFileName) Then
            ButtonKeyborde.Enabled = True
        Else
            ButtonKeyborde.Enabled = False
        End If
        ' Gives the full capacity back before any build; CacheDataSakusei sets it again at its
        ' start.
        CacheArrayMax = CacheArrayMaxValue
        LabelCache.Text = "キャッシュ"
        LabelCache.Enabled = False

        ' Focus goes to the search box with the caret after any text already in it.
        TextBoxKensakuMoji.Select()
        TextBoxKensakuMoji.SelectionStart = TextBoxKensakuMoji.Text.Length

        ' Clear removes the columns as well as the rows, so the three columns are added again
        ' below.
        ListView1.Clear() 'ListViewをクリア
        ListView1.View = View.Details 'View プロパティを Details に設定
        'ListViewのカラムクリック時に、ソートを行うイベント設定
        AddHandler ListView1.ColumnClick, AddressOf ListView1_ColumnClick
        '
        ListView1.Columns.Add("パス名", 250, HorizontalAlignment.Left)
        ListView1.Columns.Add("ファイル名", 250, HorizontalAlignment.Left)
        ListView1.Columns.Add("更新日時", 130, HorizontalAlignment.Left)
        ListView1.GridLines = True '罫線を入れる
        ListView1.EndUpdate()
        ' A width of -2 asks the ListView to size the column automatically; the date column is
        ' then set back to 130 pixels. The Try keeps a failure on that column from stopping the
        ' load.
        If CheckBoxAutoColumnWidth.Checked Then
            For Each lvc As ColumnHeader In ListView1.Columns
                lvc.Width = -2
            Next lvc
        End If
        Try
            ListView1.Columns(2).Width = 130
        Catch ex As Exception
        End Try

        ' Setting Checked marks the slot without raising Click, so RadioButtonUpdate_Click does
        ' not run for it.
        RadioButtonArray(SelectArray).Checked = True

        ' With pre-caching on, the cache is built now behind a tinted background, so the first
        ' keystroke finds it ready. Otherwise the first search builds it.
        If PreCache = True Then
            LabelSearchCount.Text = ""
            Me.BackColor = System.Drawing.Color.MistyRose
            CommandProcessorTimeZero(CallModule, ModuleInitialize.ProgramTitle)
            CacheDataSakusei(CallModule)
            Me.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        Else
            ' ストップウォッチスタート
            CommandProcessorTimeZero(CallModule, ModuleInitialize.ProgramTitle)
        End If
        'Excelのインストール有無の確認
        ' Without COM the lookup throws, which is taken as Excel not installed.
        Try
            If System.Type.GetTypeFromProgID("Excel.Application") IsNot Nothing Then
                ModuleInitialize.ExcelInstallFlag = True
            End If
        Catch ex As NotImplementedException
        End Try
        ' Same raise-to-front toggle as FormMainLoad; the ready flag is set last so handlers act
        ' only on a fully loaded form.
        Me.TopMost = True
        Me.TopMost = False
        FormMainReadyFlag = True

    End Sub

    ''' <summary>
    ''' Shared Click handler of all slot buttons. The clicked button turns cyan while its rows are
    ''' cleared. If it is checked, RadioButtonFolderUpdate restarts the application when the slot
    ''' differs from the saved one. For the same slot, emptying the search text raises TextChanged,
    ''' and that event lists the whole cache again.
    ''' </summary>
    Public Sub RadioButtonUpdate_Click(sender As Object, e As EventArgs)
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        If FormMainReadyFlag Then
            For i As Integer = 0 To RadioButtonArray.Length - 1
                If RadioButtonArray(i).Equals(sender) Then
                    'color handling
                    RadioButtonArray(i).BackColor = Color.Cyan
                    ' Only the rows go: the columns stay for the same folder, and a different folder
                    ' restarts the process.
                    ListView1.Items.Clear()
                    If RadioButtonArray(i).Checked Then
                        RadioButtonFolderUpdate(CallModule & "," & FuncCurrentLineNumberGet(540), i.ToString)
                    End If
                    ' This raises TextChanged only when the box was not already empty.
                    TextBoxKensakuMoji.Text = ""
                    RadioButtonArray(i).BackColor = Color.FromKnownColor(KnownColor.Control)
                Else
                    RadioButtonArray(i).BackColor = Color.FromKnownColor(KnownColor.Control)
                End If
            Next i
        End If
        ' The repaint makes the colour change and the cleared list visible at once.
        Refresh()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Me.Close()
    End Sub

    ''' <summary>
    ''' FindExecutable writes the associated program's path into the 255-character buffer. Any
    ''' result of 32 or below is an error code and gives an empty string, which ApplicationRun
    ''' treats as no association.
    ''' </summary>
    Public Function FindExecutableFile(ByVal fileName As String) As String
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Dim sb As New System.Text.StringBuilder(255)

        If FindExecutable(fileName, Nothing, sb) <= 32 Then
            Return String.Empty
        Else
            Return sb.ToString()
        End If
    End Function

    ''' <summary>
    ''' Opens the row chosen in ListView1. In Explorer mode only the folder is shown. Web addresses
    ''' and shortcuts go to Explorer unchanged. Otherwise the folder and the file must exist and the
    ''' file must have an associated program, and it is then handed to Explorer, which opens it with
    ''' that program.
    ''' </summary>
    Private Sub ApplicationRun(ByVal CallModule As String)
        '================================================================================================================================================================
        ' ファイル名から拡張子を取り出す
        '
        ' パス ファイル名 のバックアップを取る
        ' ファイル名から拡張子を取り出す
        ' パスのみを取り出す
        ' ファイル名のみを取り出す
        ' 拡張子パス名の取り出し
        ' フォルダー存在確認
        ' ファイルの存在確認
        ' ファイルのシェルを取得する
        '================================================================================================================================================================
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Full path of the chosen row, rebuilt from the directory and name columns.
        Dim HenkanFileName As String = SelectPathName & "\" & SelectFileName

        ' エクスプローラーで開く
        If CheckBoxExplorer.Checked = True Then
            ' The quotes keep a folder name with spaces as one argument.
            System.Diagnostics.Process.Start("EXPLORER.EXE", """" & SelectPathName & """")
            Return
        End If
        ' ネットフォルダー 又は .lnk はアプリで開ける
        If Microsoft.VisualBasic.Left(HenkanFileName, 7) = "http://" Or _
            Microsoft.VisualBasic.Left(HenkanFileName, 8) = "https://" Or _
            Microsoft.VisualBasic.Right(HenkanFileName, 4) = ".lnk" Then
            System.Diagnostics.Process.Start("EXPLORER.EXE", """" & HenkanFileName & """")
            Return
        End If
        ' パスだけ取出し
        Dim Tmp_Path As String
        ' Splits at the last backslash: "C:\a\b.txt" gives Tmp_Path "C:\a" and Tmp_File "b.txt",
        ' and Ext below becomes "txt". A name with no dot leaves Ext empty.
        Tmp_Path = Microsoft.VisualBasic.Left(HenkanFileName, InStrRev(HenkanFileName, "\") - 1)
        ' ファイル名だけ取出し
        Dim Tmp_File As String
        Tmp_File = Microsoft.VisualBasic.Right(HenkanFileName, Len(HenkanFileName) - InStrRev(HenkanFileName, "\"))
        ' ファイルの拡張子を取出し
        Dim Ext As String = ""
        ' InStrRev returns 0 when there is no dot, and 0 counts as False here.
        If InStrRev(Tmp_File, ".") Then '拡張子と区切りのドットがある場所
            Ext = Microsoft.VisualBasic.Right(Tmp_File, Len(Tmp_File) - InStrRev(Tmp_File, "."))
        End If

        Dim BackupPathFile As String = Tmp_Path 'バックアップパスファイル
        ' パスの存在を確認する
        If Directory.Exists(Tmp_Path) = False Then
            System.Windows.Forms.MessageBox.Show("指定されたパスが見つかりません。 " & vbCrLf & vbCrLf & _
                                                 "パス名" & vbCrLf & vbCrLf & "    '" & BackupPathFile & "'" & vbCrLf & vbCrLf & _
                                                 "ファイル名" & vbCrLf & vbCrLf & "    '" & Tmp_File & "'", _
                                                 ModuleInitialize.DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' ファイルの存在を確認する
        If File.Exists(HenkanFileName) = False Then
            ' The file is gone but its folder is present, so Explorer opens with /select on that
            ' folder.
            If Directory.Exists(Tmp_Path) Then
                System.Diagnostics.Process.Start("EXPLORER.EXE", "/select,""" & Tmp_Path & """")
            Else
                System.Windows.Forms.MessageBox.Show("指定されたファイルが見つかりません。 " & vbCrLf & vbCrLf & _
                                                     "パス名" & vbCrLf & vbCrLf & "    '" & BackupPathFile & "'" & vbCrLf & vbCrLf & _
                                                     "ファイル名" & vbCrLf & vbCrLf & "    '" & Tmp_File & "'", _
                                                     ModuleInitialize.DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            Exit Sub
        End If
        ' ファイルのシェルを取得する
        Dim File_Shell As String = FindExecutableFile(HenkanFileName)
        ' An empty result means FindExecutable found no program for the extension, which the
        ' message reports.
        If File_Shell = String.Empty Then '関連付けされたファイルが有るか
            System.Windows.Forms.MessageBox.Show("指定されたファイル " & vbCrLf & vbCrLf & _
                                                 "        '" & Tmp_File & "'" & vbCrLf & vbCrLf & _
                                                 "の拡張子 " & vbCrLf & vbCrLf & _
                                                 "        '" & Ext & "'" & vbCrLf & vbCrLf & _
                                                 "に関連付けされたアプリケーションはありません。", _
                                                 ModuleInitialize.DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            System.Diagnostics.Process.Start("EXPLORER.EXE", """" & HenkanFileName & """")
            ' After a launch, Enter goes to the close button.
            AcceptButton = ButtonClose
        End If
        ButtonClose.Select()
    End Sub

    ''' <summary>
    ''' Every change of the search text reruns the whole search over the cache and returns the caret
    ''' to the end of the text.
    ''' </summary>
    Private Sub TextBoxKensakuMoji_TextChanged(sender As Object, e As EventArgs) Handles TextBoxKensakuMoji.TextChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        If DataCacheBuildingFlag Then Return
        LabelProcessTime.Text = ""
        LabelSearchCount.Text = ""
        LabelSearchCount.Visible = True
        ' The cache is built on the first change when pre-caching did not build it at load.
        If DataCacheCompleteFlag = False Then CacheDataSakusei(CallModule)
        FileSearch(CallModule & "," & FuncCurrentLineNumberGet(709), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
        TextBoxKensakuMoji.Select()
        TextBoxKensakuMoji.SelectionStart = TextBoxKensakuMoji.Text.Length

    End Sub

    ''' <summary>
    ''' Fills the three cache arrays from the folder in TextBoxFolderPath and lists every file in
    ''' ListView1 as it goes, with redraw suspended. The DoEvents call for each file keeps the
    ''' window responsive and lets the count label repaint. At the end the scan bound is cut to the
    ''' count and DataCacheCompleteFlag is set, so later searches only read the arrays.
    ''' </summary>
    Private Sub CacheDataSakusei(ByVal CallModule As String)
        Dim CallModuleName As String = "FormMain." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        BeginControlUpdate(Me.ListView1)
        ListView1.Items.Clear()
        ListView1.ListViewItemSorter = Nothing
        TextBoxKensakuMoji.BackColor = System.Drawing.Color.Yellow
        ' Row index in ListView1. It starts at -1 and is raised once per file, so row k always
        ' shows cache entry k.
        Dim sikiichi As Integer = -1
        LabelProcessTime.Visible = True
        LabelProcessTime.Text = ""

        CacheArrayMax = CacheArrayMaxValue
        ' ReDim without Preserve drops any earlier cache contents.
        ReDim CachePathNameArray(CacheArrayMax)
        ReDim CacheFileNameArray(CacheArrayMax)
        ReDim CacheDateTimeArray(CacheArrayMax)
        CacheArrayCount = 0
        CacheFileCount = 0

        LabelCache.Text = "キャッシュ：保存中"
        LabelCache.Enabled = True
        ' EnumerateFiles yields files lazily, so the folder is read while the loop runs;
        ' SubFolderSubject decides whether subfolders are included.
        Dim CheckFile = System.IO.Directory.EnumerateFiles(TextBoxFolderPath.Text, "*.*", SubFolderSubject)
        ' --------------------------------------
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 755 , " & FuncCurrentLineNumberGet(755))
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "==========================================================================================================================")
        For Each f In CheckFile
            DataCacheBuildingFlag = True
            System.Windows.Forms.Application.DoEvents() ' LogDebugNumberOut が遅い為、時間ストップコマンド呼び出し
            DataCacheBuildingFlag = False
            ' The path is the text before the last separator and the name is the text after it.
            ' For example, "C:\a\b.txt" gives "C:\a" and "b.txt".
            CachePathNameArray(CacheArrayCount) = Microsoft.VisualBasic.Left(f, InStrRev(f, IO.Path.DirectorySeparatorChar) - 1)
            CacheFileNameArray(CacheArrayCount) = Microsoft.VisualBasic.Right(f, Len(f) - InStrRev(f, IO.Path.DirectorySeparatorChar))
            ' The DateTime is stored as text in the current culture's date format, and the list
            ' shows and sorts that text.
            CacheDateTimeArray(CacheArrayCount) = File.GetLastWriteTime(CachePathNameArray(CacheArrayCount) & "\" & CacheFileNameArray(CacheArrayCount))
            'Module Name 名通知
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, CacheFileNameArray(CacheArrayCount))
            CacheArrayCount += 1
            LabelCache.Text = "キャッシュ：" & CacheArrayCount.ToString & " 件"
            sikiichi += 1
            Dim lvi As String() = {CachePathNameArray(sikiichi), CacheFileNameArray(sikiichi), CacheDateTimeArray(sikiichi)}
            ListView1.Items.Add(New ListViewItem(lvi))
            ListView1.Items(sikiichi).Font = ListViewRowFont
        Next
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "==========================================================================================================================")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 781 , " & FuncCurrentLineNumberGet(781))
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "")
        ' --------------------------------------
        If CacheArrayCount = 0 Then LabelCache.Text = "キャッシュ：0 件"

        ' Auto-sizing is reapplied now that the rows exist, then the date column is fixed at 130
        ' pixels.
        If CheckBoxAutoColumnWidth.Checked Then
            For Each lvc As ColumnHeader In ListView1.Columns
                lvc.Width = -2
            Next lvc
        End If

        Try
            ListView1.Columns(2).Width = 130
        Catch ex As Exception
        End Try

        LabelCache.Enabled = True
        ' FileSearch loops from 0 to this bound. That covers entries 0 to count-1 plus the slot at
        ' index count, which still holds Nothing; InStr on Nothing gives 0, so that slot adds no
        ' row.
        CacheArrayMax = CacheArrayCount
        DataCacheCompleteFlag = True
        TextBoxKensakuMoji.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        EndControlUpdate(Me.ListView1)

    End Sub

    ''' <summary>
    ''' Filters the cache with SearchData and drops entries that contain JogaiData. The two texts
    ''' and each cached value are folded the same way: width and case first, according to the two
    ''' flags, then removal of hyphen-like characters and spaces, according to the other two. The
    ''' cached value is the file name or the directory, depending on FileNameSearch. A row is kept
    ''' when the folded exclusion text is absent and the folded search text occurs in it. The
    ''' results are then sorted on the searched column.
    ''' </summary>
    Private Sub FileSearch(ByVal CallModule As String, ByVal SearchData As String, ByVal JogaiData As String)
        Dim CallModuleName As String = "FormMain." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        BeginControlUpdate(Me.ListView1)
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 817 , " & FuncCurrentLineNumberGet(817))
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "==========================================================================================================================")
        ListView1.Items.Clear()
        ListView1.ListViewItemSorter = Nothing
        TextBoxKensakuMoji.BackColor = System.Drawing.Color.Yellow
        Dim AllListViewLines As Integer = 0
        Dim sikiichi As Integer = -1
        LabelProcessTime.Visible = True
        LabelProcessTime.Text = ""

        '================================================================================================================================================================
        ' 文字列を半角に変換する
        ' http://itpro.nikkeibp.co.jp/article/WORD/20040622/145211/
        ' VbStrConv 列挙体 大文字・小文字は区別していない模様
        ' 定数 値 説明   MicrosoftDummy Default (デフォルト)
        ' vbWide 128 ワイドなテキストに変換します
        ' vbNarrow 256 半角なテキストに変換します
        ' vbKatakana 8 カタカナに変換します
        ' vbHiragana 16 ひらがなに変換します
        ' vbUppercase 1 大文字に変換します
        ' vbLowercase 2 小文字に変換します
        ' vbProperCase 3 各単語の先頭文字を大文字に変換します
        ' 複数指定には +  例 vbUppercase + vbNarrow
        '================================================================================================================================================================
        Dim TwoFlagSeibetsu As String

        ' An empty search text stays empty; InStr with an empty search string returns 1 for any
        ' non-empty candidate, so an empty search lists every cached entry.
        If SearchData = "" Then
            StrConvSearchData = ""
        Else
            ' The two flags are joined as text, so full/half on and case off gives "TrueFalse",
            ' which selects narrowing only. With both on, full-width "ａｂｃ" becomes "abc" and then
            ' "ABC".
            TwoFlagSeibetsu = CStr(FullHalfSameView) & CStr(UpperLowerSameView)
            If TwoFlagSeibetsu = CStr(True) & CStr(True) Then
                StrConvSearchData = StrConv(StrConv(SearchData, VbStrConv.Narrow), VbStrConv.Uppercase)
            ElseIf TwoFlagSeibetsu = CStr(True) & CStr(False) Then
                StrConvSearchData = StrConv(SearchData, VbStrConv.Narrow)
            ElseIf TwoFlagSeibetsu = CStr(False) & CStr(False) Then
                StrConvSearchData = SearchData
            ElseIf TwoFlagSeibetsu = CStr(False) & CStr(True) Then
                StrConvSearchData = StrConv(SearchData, VbStrConv.Uppercase)
            End If
        End If

        ' 除外文字の変換
        If JogaiData = "" Then
            ' The exclusion text is folded by the same rules as the search text, so both are
            ' compared in the same form.
            StrConvJogaiData = ""
        Else
            TwoFlagSeibetsu = CStr(FullHalfSameView) & CStr(UpperLowerSameView)
            If TwoFlagSeibetsu = CStr(True) & CStr(True) Then
                StrConvJogaiData = StrConv(StrConv(JogaiData, VbStrConv.Narrow), VbStrConv.Uppercase)
            ElseIf TwoFlagSeibetsu = CStr(True) & CStr(False) Then
                StrConvJogaiData = StrConv(JogaiData, VbStrConv.Narrow)
            ElseIf TwoFlagSeibetsu = CStr(False) & CStr(False) Then
                StrConvJogaiData = JogaiData
            ElseIf TwoFlagSeibetsu = CStr(False) & CStr(True) Then
                StrConvJogaiData = StrConv(JogaiData, VbStrConv.Uppercase)
            End If
        End If
        ' The characters that the names lose below are dropped from both texts as well.
        If IgnoreHyphen Then
            For Each Kigou As String In {"-", "－", "ｰ", "ー", "_", "＿"}
                StrConvSearchData = StrConvSearchData.Replace(Kigou, "")
                StrConvJogaiData = StrConvJogaiData.Replace(Kigou, "")
            Next
        End If
        If IgnoreSpaces Then
            For Each Kigou As String In {" ", "　"}
                StrConvSearchData = StrConvSearchData.Replace(Kigou, "")
                StrConvJogaiData = StrConvJogaiData.Replace(Kigou, "")
            Next
        End If
        '
        If DataCacheCompleteFlag = False Then CacheDataSakusei(CallModuleName)

        ' The loop variable is the shared CacheArrayIndex field, so after the loop it holds
        ' CacheArrayMax + 1.
        For CacheArrayIndex = 0 To CacheArrayMax
            ' Pumping messages on each entry keeps the window live and lets the remaining-count
            ' label repaint during long scans.
            System.Windows.Forms.Application.DoEvents() ' LogDebugNumberOut が遅い為、時間ストップコマンド呼び出し
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 889 , " & FuncCurrentLineNumberGet(889) & "  CacheFileNameArray(" & CacheArrayIndex.ToString & ") ='" & CacheFileNameArray(CacheArrayIndex) & "'")
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 891 , " & FuncCurrentLineNumberGet(891) & "  Full/Half = " & FullHalfSameView & "  Upper/Lower = " & UpperLowerSameView & "  Hyphen = " & IgnoreHyphen & "  Spaces = " & IgnoreSpaces)
            '================================================================================================================================================================
            ' ファイル名にあたるデーターを編集する
            '================================================================================================================================================================
            If FileNameSearch Then
                ' In file name mode only the name is matched; otherwise only the directory part
                ' is.
                StrConvGetSearchData = CacheFileNameArray(CacheArrayIndex)
            Else
                StrConvGetSearchData = CachePathNameArray(CacheArrayIndex)
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 899 , " & FuncCurrentLineNumberGet(899) & "  Original      StrConvGetSearchData ='" & StrConvGetSearchData & "'")
            '
            If StrConvGetSearchData = "" Then
                ' An empty or Nothing candidate becomes "" and skips the conversions, so it can
                ' match neither text.
                StrConvGetSearchData = ""
            Else
                ' Same flag pairs as for the typed texts, so candidate and search text end up
                ' folded alike.
                TwoFlagSeibetsu = CStr(FullHalfSameView) & CStr(UpperLowerSameView)
                If TwoFlagSeibetsu = CStr(True) & CStr(True) Then
                    StrConvGetSearchData = StrConv(StrConv(StrConvGetSearchData, VbStrConv.Narrow), VbStrConv.Uppercase)
                ElseIf TwoFlagSeibetsu = CStr(True) & CStr(False) Then
                    StrConvGetSearchData = StrConv(StrConvGetSearchData, VbStrConv.Narrow)
                ElseIf TwoFlagSeibetsu = CStr(False) & CStr(False) Then
                    StrConvGetSearchData = StrConvGetSearchData
                ElseIf TwoFlagSeibetsu = CStr(False) & CStr(True) Then
                    StrConvGetSearchData = StrConv(StrConvGetSearchData, VbStrConv.Uppercase)
                End If
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 922 , " & FuncCurrentLineNumberGet(922) & "  Fu/Ha Up/Lo   StrConvGetSearchData ='" & StrConvGetSearchData & "'")
            '================================================================================================================================================================
            ' ハイフン無視を行うときは、ハイフン類の文字を取り除く
            '================================================================================================================================================================
            ' 文字列がB文字列中にあればGaitouMigiIchiに位置見つけた位置を記録、見つかった文字を消してＢ文字列を再セット
            '================================================================================================================================================================
            If IgnoreHyphen Then
                Dim KigouHanNokori1 As Integer = 0
                ' Each pass cuts out the first hit. For example, "a-b-c" at position 2 becomes "a"
                ' & "b-c" = "ab-c", then at position 3 becomes "ab" & "c" = "abc". Hyphens,
                ' long-vowel marks and underscores in both widths are removed from the cached name
                ' here, as from the typed texts above.
                Do Until InStr(StrConvGetSearchData, "-") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "-")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouHanNokori1 = KigouHanNokori1 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 936 , " & FuncCurrentLineNumberGet(936) & "  HalfHyphen    StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouZenNokori1 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "－") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "－")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouZenNokori1 = KigouZenNokori1 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 946 , " & FuncCurrentLineNumberGet(946) & "  FullHyphen    StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouHanNokori2 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "ｰ") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "ｰ")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouHanNokori2 = KigouHanNokori2 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 956 , " & FuncCurrentLineNumberGet(956) & "  HalfKigou     StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouZenNokori2 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "ー") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "ー")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouZenNokori2 = KigouZenNokori2 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 966 , " & FuncCurrentLineNumberGet(966) & "  FullKigou     StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouHanNokori3 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "_") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "_")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouHanNokori3 = KigouHanNokori3 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 976 , " & FuncCurrentLineNumberGet(976) & "  HalfUnderbar  StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouZenNokori3 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "＿") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "＿")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouZenNokori3 = KigouZenNokori3 + 1
                Loop
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 988 , " & FuncCurrentLineNumberGet(988) & "  FullUnderbar  StrConvGetSearchData ='" & StrConvGetSearchData & "'")

            ' Half-width and full-width spaces are both removed, as from the typed texts above.
            If IgnoreSpaces Then
                Dim KigouHanNokori4 As Integer = 0
                Do Until InStr(StrConvGetSearchData, " ") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, " ")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouHanNokori4 = KigouHanNokori4 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1002 , " & FuncCurrentLineNumberGet(1002) & "  HalfSpase     StrConvGetSearchData ='" & StrConvGetSearchData & "'")

                Dim KigouZenNokori4 As Integer = 0
                Do Until InStr(StrConvGetSearchData, "　") = 0
                    GaitouMigiIchi = InStr(StrConvGetSearchData, "　")
                    StrConvGetSearchData = Microsoft.VisualBasic.Left(StrConvGetSearchData, GaitouMigiIchi - 1) & Microsoft.VisualBasic.Right(StrConvGetSearchData, Len(StrConvGetSearchData) - GaitouMigiIchi)
                    KigouZenNokori4 = KigouZenNokori4 + 1
                Loop
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1012 , " & FuncCurrentLineNumberGet(1012) & "  FullSpace     StrConvGetSearchData ='" & StrConvGetSearchData & "'")
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1018 , " & FuncCurrentLineNumberGet(1018) & "  Final         StrConvGetSearchData ='" & StrConvGetSearchData & "'")
            '===============================================================================================
            ' 除外文字がある場合は表示をしない
            '===============================================================================================
            If StrConvJogaiData <> "" And InStr(StrConvGetSearchData, StrConvJogaiData) <> 0 Then
                ' Reached when the folded exclusion text occurs in the candidate. Exclusion is
                ' tested before the match, so an entry containing both texts is dropped. With
                ' IgnoreHyphen on, "abc_old.txt" folds to "abcold.txt", so exclusion "old" removes
                ' it even though search "abc" matches.
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1026 , " & FuncCurrentLineNumberGet(1026) & "  JogaiMoji ='" & TextBoxJogaiMoji.Text & "'")
                '==============================================================================================================================================
                ' 探したい文字列があればリストに入れる
                '==============================================================================================================================================
            ElseIf InStr(StrConvGetSearchData, StrConvSearchData) Then
                ' Reached when InStr gives a nonzero 1-based position for the search text. The row
                ' shows the original cache values, not the folded ones.
                sikiichi += 1
                Dim lvi As String() = {CachePathNameArray(CacheArrayIndex), CacheFileNameArray(CacheArrayIndex), CacheDateTimeArray(CacheArrayIndex)}
                ListView1.Items.Add(New ListViewItem(lvi))
                ListView1.Items(sikiichi).Font = ListViewRowFont
                AllListViewLines = AllListViewLines + 1
                ' Number of entries still to scan, shown while the loop runs.
                LabelProcessTime.Text = (CacheArrayMax - CacheArrayIndex).ToString
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1041 , " & FuncCurrentLineNumberGet(1041) & "  OOOO StrConvGetSearchData = '" & StrConvGetSearchData & "'  StrConvSearchData = '" & StrConvSearchData & "'")
            Else
                ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1045 , " & FuncCurrentLineNumberGet(1045) & "  XXXX StrConvGetSearchData = '" & StrConvGetSearchData & "'  StrConvSearchData = '" & StrConvSearchData & "'")
            End If
            ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "")
        Next

        If CheckBoxAutoColumnWidth.Checked Then
            For Each lvc As ColumnHeader In ListView1.Columns
                lvc.Width = -2
            Next lvc
        End If

        Try
            ListView1.Columns(2).Width = 130
        Catch ex As Exception
        End Try

        ' In both cases the close button is highlighted and takes Enter. No match shows a red
        ' message. Otherwise the count is shown in blue, or nothing at all when the search box is
        ' empty.
        If AllListViewLines < 1 Then
            LabelSearchCount.ForeColor = System.Drawing.Color.Red
            LabelSearchCount.Text = "見つかりません。"
            LabelSearchCount.Visible = True
            ButtonClose.BackColor = Color.SkyBlue
            AcceptButton = ButtonClose
            ButtonClose.Select()
        Else
            LabelSearchCount.ForeColor = System.Drawing.Color.Blue
            If TextBoxKensakuMoji.Text = "" Then
                LabelSearchCount.Text = ""
                LabelSearchCount.Visible = False
            Else
                LabelSearchCount.Text = "検索数：" & AllListViewLines.ToString & " 件"
                LabelSearchCount.Visible = True
            End If
            ButtonClose.BackColor = Color.SkyBlue
            AcceptButton = ButtonClose
            ButtonClose.Select()
        End If
        TextBoxKensakuMoji.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        LabelProcessTime.Text = ""
        LabelProcessTime.Visible = False
        ListView1.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        ' Results are sorted by directory in path mode and by file name in file name mode; the
        ' comparer's column decides which.
        Select Case FileNameSearch
            Case False
                ' 明細項目クリック時にソートを行うカスタムコンパレーターをセット
                ListView1.ListViewItemSorter = New ListViewItemComparer(0)
                ' ソート実行
                ListView1.Sort()
            Case True
                ' 明細項目クリック時にソートを行うカスタムコンパレーターをセット
                ListView1.ListViewItemSorter = New ListViewItemComparer(1)
                ' ソート実行
                ListView1.Sort()
        End Select
        EndControlUpdate(Me.ListView1)
        Refresh()
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "=========================================================================================================================")
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "Line 1116 , " & FuncCurrentLineNumberGet(1116))
        ModuleLogDebugNumberOut.LogDebugNumberOut(CallModuleName, 0, "")

        TextBoxKensakuMoji.Select()
    End Sub
    ''' <summary>
    ''' Saves position and size after each move or resize; FormMain_Load reads them back at the next
    ''' start.
    ''' </summary>
    Private Sub FormMain_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name

        My.Settings(Me.Name & "_Left") = Me.Left
        My.Settings(Me.Name & "_Top") = Me.Top
        My.Settings(Me.Name & "_Width") = Me.Width
        My.Settings(Me.Name & "_Height") = Me.Height
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Each header click installs a comparer for that column, and assigning ListViewItemSorter
    ''' makes the ListView sort again. The flag alternates on each click, so LastSortColumn changes
    ''' only on every other click.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs)
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ListViewSortClickFlag = Not (ListViewSortClickFlag)
        If ListViewSortClickFlag = True Then LastSortColumn = e.Column
        ' カスタムコンパレーターをセット
        ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub

    'DeclareしてSendMesssageを使う
    Private Const WM_SETREDRAW As Integer = &HB
    'ListViewの描画を停止
    ''' <summary>
    ''' 描画の開始
    ''' </summary>
    ''' <param name="control">コントロール</param>
    Public Shared Sub BeginControlUpdate(ByVal control As Control)
        ' メッセージを送信して停止
        SendMessage(New System.Runtime.InteropServices.HandleRef(control, control.Handle), WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' 描画の終了
    ''' </summary>
    ''' <param name="control">コントロール</param>
    Public Shared Sub EndControlUpdate(ByVal control As Control)
        ' Always tries to turn redraw back on and repaint. Any exception is swallowed, so the
        ' steps that follow in CacheDataSakusei and FileSearch still run.
        Try
            'メッセージを送信して停止を解除
            SendMessage(New System.Runtime.InteropServices.HandleRef(control, control.Handle), WM_SETREDRAW, New IntPtr(1), IntPtr.Zero)
            '再描画をする
            control.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Dim SelectListItem As ListViewItem

        ' SelectedItems(0) is the first selected row. Its Text is the directory column and subitem
        ' 1 is the file name, matching the order rows are built in.
        SelectListItem = ListView1.SelectedItems(0)

        SelectPathName = SelectListItem.Text
        SelectFileName = SelectListItem.SubItems(1).Text
        ApplicationRun(CallModule)
    End Sub

    Private Sub ButtonSetting_Click(sender As Object, e As EventArgs) Handles ButtonSetting.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' The settings form opens and this form is minimized instead of closed.
        FormSetting.Show()
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Saves the chosen slot as the start-up slot. When it differs from the stored one, the
    ''' application restarts so FormMain_Load reads the new slot's settings and builds a fresh
    ''' cache, and End stops this instance at once. Choosing the same slot only saves it again.
    ''' </summary>
    Private Sub RadioButtonFolderUpdate(ByVal CallModule As String, ByVal FolderSelectNumber As String)
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        KyuSelectIndex = My.Settings("SelectIndex")
        My.Settings("SelectIndex") = FolderSelectNumber
        My.Settings.Save()
        If KyuSelectIndex <> FolderSelectNumber Then
            SelectIndex = My.Settings("SelectIndex")
            SelectArray = Val(SelectIndex)
            Application.Restart()
            End
        End If
    End Sub

    ''' <summary>
    ''' The two open-mode boxes exclude each other; checking one clears the other, while unchecking
    ''' one leaves the other unchanged.
    ''' </summary>
    Private Sub CheckBoxExplorer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxExplorer.CheckedChanged
        If CheckBoxExplorer.Checked = True Then
            CheckBoxApplication.Checked = False
        End If
    End Sub

    Private Sub CheckBoxApplication_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxApplication.CheckedChanged
        If CheckBoxApplication.Checked = True Then
            CheckBoxExplorer.Checked = False
        End If
    End Sub

    Private Sub CheckBoxPreCache_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPreCache.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
    End Sub

    Private Sub CheckBoxTargetDirectory_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTargetDirectory.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
    End Sub

    ''' <summary>
    ''' Search option handlers flip their field instead of reading Checked, so field and box stay in
    ''' step only because FormMain_Load sets both from the same setting. Once the form is ready, the
    ''' search reruns at once on the current texts.
    ''' </summary>
    Private Sub CheckBoxSearchTarget_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSearchTarget.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        FileNameSearch = Not (FileNameSearch)
        Select Case FileNameSearch
            Case False
                CheckBoxSearchTarget.Text = "パス名検索"
            Case True
                CheckBoxSearchTarget.Text = "ファイル名検索"
        End Select
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1268), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub

    Private Sub CheckBoxFullhalf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFullhalf.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Flipping the width rule changes how both typed texts and every cached value are folded
        ' on the next FileSearch.
        FullHalfSameView = Not (FullHalfSameView)
        If FullHalfSameView = True Then
            CheckBoxFullhalf.Text = "全角・半角 同一視"
        Else
            CheckBoxFullhalf.Text = "全角・半角 別視"
        End If
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1287), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub

    Private Sub CheckBoxUpperLower_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUpperLower.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Turning on case folding makes "ABC" and "abc" fold to the same text on the next search.
        UpperLowerSameView = Not (UpperLowerSameView)
        If UpperLowerSameView = True Then
            CheckBoxUpperLower.Text = "大・小文字 同一視"
        Else
            CheckBoxUpperLower.Text = "大・小文字 別視"
        End If
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1306), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub

    Private Sub CheckBoxIgnoreHyphen_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIgnoreHyphen.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Turns removal of the six hyphen and underscore characters in FileSearch on or off.
        IgnoreHyphen = Not (IgnoreHyphen)
        If IgnoreHyphen Then
            CheckBoxIgnoreHyphen.Text = "ハイフン 無視"
        Else
            CheckBoxIgnoreHyphen.Text = "ハイフン 対象"
        End If
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1325), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub
    Private Sub CheckBoxIgnoreSpace_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIgnoreSpace.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        ' Turns removal of half-width and full-width spaces in FileSearch on or off.
        IgnoreSpaces = Not (IgnoreSpaces)
        If IgnoreSpaces Then
            CheckBoxIgnoreSpace.Text = "空白 無視"
        Else
            CheckBoxIgnoreSpace.Text = "空白 対象"
        End If
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1344), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub

    Private Sub CheckBoxAutoColumnWidth_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoColumnWidth.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        AutoColumnWidth = Not (AutoColumnWidth)
        If AutoColumnWidth Then
            CheckBoxAutoColumnWidth.Text = "自動列幅 有効"
        Else
            CheckBoxAutoColumnWidth.Text = "自動列幅 無効"
        End If
        ' Rerunning the search is what applies the new width rule, because FileSearch reads
        ' CheckBoxAutoColumnWidth.Checked when it lays out the columns.
        If FormMainReadyFlag Then FileSearch(CallModule & "," & FuncCurrentLineNumberGet(1362), TextBoxKensakuMoji.Text, TextBoxJogaiMoji.Text)
    End Sub

    Private Sub CheckBoxFormMainTopMost_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFormMainTopMost.CheckedChanged
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        FormMainTopMost = Not (FormMainTopMost)
        If FormMainTopMost Then
            CheckBoxFormMainTopMost.Text = "最前面 有効"
        Else
            CheckBoxFormMainTopMost.Text = "最前面 無効"
        End If
        ' Applied straight to the window once loaded; no search is involved.
        If FormMainReadyFlag Then TopMost = FormMainTopMost
    End Sub

    ''' <summary>
    ''' Reassigns the search text to raise TextChanged, so the new exclusion text takes effect.
    ''' Emptying it first lists everything, then restoring it runs the real search. When the search
    ''' box is already empty, neither assignment changes the text and no search runs.
    ''' </summary>
    Private Sub TextBoxJogaiMoji_Leave(sender As Object, e As EventArgs) Handles TextBoxJogaiMoji.Leave
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Dim KensakuMojiTemp As String = TextBoxKensakuMoji.Text
        TextBoxKensakuMoji.Text = ""
        TextBoxKensakuMoji.Text = KensakuMojiTemp
    End Sub

    Private Sub ButtonOptionShow_Click(sender As Object, e As EventArgs) Handles ButtonOptionShow.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        OptionShow = Not OptionShow
        ' OptionShow is flipped, but the panel is always shown here; only ButtonOptionHide hides
        ' it.
        OptionSetting(CallModule, True)
    End Sub
    Private Sub ButtonOptionHide_Click(sender As Object, e As EventArgs) Handles ButtonOptionHide.Click
        Dim CallModule As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        OptionSetting(CallModule, False)
    End Sub

    ''' <summary>
    ''' Shows or hides the option check boxes and moves the list to fit. When OptionButtonShow is
    ''' False, both toggle buttons are hidden. With the options shown and a form width of 1000, the
    ''' list starts at 298 and is 670 wide. With them hidden, it starts at 148 and is 1000 - 330 +
    ''' 150 = 820 wide.
    ''' </summary>
    Private Sub OptionSetting(ByVal CallModule As String, ByVal VisibleValue As Boolean)
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        '===================================================================================================================
        ' OptionButtonShow が表示されるならば
        '===================================================================================================================
        If OptionButtonShow Then
            '決定した VisibleValue を ButtonOptionHide に設定
            ButtonOptionHide.Visible = VisibleValue
            ButtonOptionShow.Enabled = True
        Else
            ButtonOptionShow.Visible = False
            ButtonOptionHide.Visible = False
        End If
        CheckBoxPreCache.Visible = VisibleValue
        CheckBoxTargetDirectory.Visible = VisibleValue
        CheckBoxSearchTarget.Visible = VisibleValue
        CheckBoxFullhalf.Visible = VisibleValue
        CheckBoxUpperLower.Visible = VisibleValue
        CheckBoxIgnoreHyphen.Visible = VisibleValue
        CheckBoxIgnoreSpace.Visible = VisibleValue
        CheckBoxAutoColumnWidth.Visible = VisibleValue
        CheckBoxFormMainTopMost.Visible = VisibleValue
        Select Case VisibleValue
            Case False
                ButtonOptionHide.Enabled = False
                ButtonOptionShow.Enabled = True
                ListView1.Left = 148
                ListView1.Width = Me.Width - 330 + 150
                LabelCache.Left = 148
                LabelSearchCount.Left = 278
            Case True
                ButtonOptionShow.Enabled = False
                ButtonOptionHide.Enabled = True
                ListView1.Left = 298
                ListView1.Width = Me.Width - 330
                LabelCache.Left = 298
                LabelSearchCount.Left = 428
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the configured helper program. On starts it and colours the button, off closes its
    ''' window. The timer then polls whether the program is still running.
    ''' </summary>
    Private Sub ButtonKeyborde_Click(sender As Object, e As EventArgs) Handles ButtonKeyborde.Click
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        KeyboardFlag = Not (KeyboardFlag)
        KeyboardControl(KeyboardFlag)
        TextBoxKensakuMoji.Select()
        TimerKeyborde.Enabled = True
    End Sub

    ''' <summary>
    ''' Branches on the KeyboardFlag field. When it is off, FindWindow looks for a window of the
    ''' given class. If one is found, a close system command is sent and the button colour, flag and
    ''' timer are reset; if none is found, nothing else changes.
    ''' </summary>
    Private Sub KeyboardControl(ByVal Setting As Boolean)
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name

        If KeyboardFlag Then
            System.Diagnostics.Process.Start(KeyboardPathName & "\" & KeyboardFileName)
            ButtonKeyborde.BackColor = Color.Pink
        Else
            Dim hwnd As IntPtr
            ' A zero handle means no such window exists.
            hwnd = FindWindow("IPTip_Main_Window", "")
            If hwnd <> IntPtr.Zero Then
                Call SendMessage(hwnd, WM_SYSCOMMAND, SC_CLOSE, 0)
                ButtonKeyborde.BackColor = Color.FromKnownColor(KnownColor.Control)
                KeyboardFlag = False
                TimerKeyborde.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls while the helper program runs. When the process check reports False, the button
    ''' colour, flag and timer are reset, so closing the program by hand also resets the button.
    ''' </summary>
    Private Sub TimerKeyborde_Tick(sender As Object, e As EventArgs) Handles TimerKeyborde.Tick
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Dim CheckFileName = KeyboardFileName
        ' InStr's nonzero position counts as True, and the cut is made at the last dot, so
        ' "tool.exe" gives "tool".
        If InStr(CheckFileName, ".") Then '拡張子と区切りのドットがある場所
            CheckFileName = Microsoft.VisualBasic.Left(CheckFileName, InStrRev(CheckFileName, ".") - 1)
        End If
        If FuncProcessExistCheck(CallModuleName, CheckFileName) = False Then    ' True / False
            ButtonKeyborde.BackColor = Color.FromKnownColor(KnownColor.Control)
            KeyboardFlag = False
            TimerKeyborde.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After the folder text is processed, focus goes back to the search box.
    ''' </summary>
    Private Sub TextBoxFolderPath_Leave(sender As Object, e As EventArgs) Handles TextBoxFolderPath.Leave
        Dim CallModuleName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        '-----------------------------------------------------------------------------------
        ' 必ず　FolderPath_Leave に実装　「絶対」にこれ以外に呼ばない事
        TextBoxFolderPath.Text = FuncEnvironmentVariableChange(CallModuleName, TextBoxFolderPath.Text, "")
        TextBoxKensakuMoji.Select()
    End Sub

End Class
