Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Module: Lays out a path as lines, one folder per line. Each level is indented TabSpace more
''' spaces after HeadSpace. HeadTitle prefixes only the first line, and the result has no trailing
''' line break.
''' </summary>
Module FunctionFolderResolution

    '■■■ フルパスのフォルダーを分解する関数 ■■■
    '  戻り値として返すパス名の構成は以下とする
    '
    '  ' 引数  TargetPathName にフォルダー名を含まないか空（ "" ）の場合
    '      HeadTitle ＋ TargetPathName
    '
    ' HeadTitle は常に左端に配置
    '  例1  TargetPathName が フォルダー名を含む場合
    '  HeadTitle + PathFolder( HeadTitle + Tab文字数 + "\\")
    '
    ' 第１階層名 と 第２階層名 は同じタブ数
    '  "\\"の検索は4Bytes目から検索    InStr(4, path, "\")
    '
    '     HeadTitle + PathFolder(1)( HeadTitle + Tab文字数 + "\")
    '      HeadTitle + PathFolder(2)(1 * Tab文字数 + "\")
    '        HeadTitle + FileName(2 * Tab文字数 )
    '
    '  例2  TargetPathName が フォルダー名を含む場合
    '  HeadTitle + Tab文字数 + "\"
    '
    '  検索手順
    '  "\"有りならば
    '    "\\"ならば
    '　    第１階層名と第２階層名の切り出し
    '      フォルダー単位をHeadTitleの下に追加 + Tab文字数 + "\"　※ "\" は含む
    '      残りからフォルダー名を抜く
    '    '\\"　以外の場合
    '      第１階層名
    '      残りからフォルダー名を抜く
    '    HeadTitle + PathFolder（1) + PathFolder(2)
    '    TargetPathName = 残りから
    '  フォルダーが無い場合
    '     HeadTitle + TargetPathName + 検索が終わった階層数 * Tab文字数
    '
    '     HeadTitle + PathFolder（2)(1 * Tab文字数) + PathFolder（1)
    '  HeadTitle + PathFolder（3)(2 * Tab文字数) + PathFolder（2)
    '           HeadTitle + TargetPathName(3 * Tab文字数  + FileName)

    Public Function FuncFolderResolution(ByVal CallModule As String, _
                                         ByVal TargetPathName As String, _
                                         ByVal HeadTitle As String, _
                                         ByVal HeadSpace As Integer, _
                                         ByVal TabSpace As Integer) As String

        Dim FunctionName As String = MethodBase.GetCurrentMethod().Name ' 関数名取得

        ' For an empty path, Yes returns an empty string and No ends the application. This dialog
        ' is shown even when error dialogs were turned off elsewhere, and it overwrites the shared
        ' DialogMessage and DialogAnswer.
        If TargetPathName = "" Then
            DialogMessage = "FuncFolderResolution が引数無しで呼び出されました。" & vbCrLf & vbCrLf & _
                            "呼び出し元モジュール名" & vbCrLf & CallModule & vbCrLf & vbCrLf & _
                            "無視して継続します。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Exclamation _
                                                                          Or MsgBoxStyle.YesNo,
                                                              DialogTitle)
            If DialogAnswer = MsgBoxResult.Yes Then
                Return ""
            Else
                ' アイコン停止状態で終了
                End
            End If
        End If

        ' 引数 TargetPathName に "\" が含まれるか判定
        If InStr(TargetPathName, "\") = 0 Then
            ' "\" がないか0バイトならば戻り値は HeadTitle + TargetPathName　で終了
            Return HeadTitle + TargetPathName
        End If

        ' 引数に "\" があったら本文開始
        Dim PathFolder As String = TargetPathName
        Dim GeneratedString As String    ' 生成文字列
        Dim SearchLevel As Integer = 0

        ' For a UNC path, searching from position 3 skips the leading "\\". So "\\srv\share\f.txt"
        ' gives the first line "\\srv" and leaves "\share\f.txt". A bare "\\srv" is left whole below.
        If Left(PathFolder, 2) = "\\" And InStr(3, PathFolder, "\") <> 0 Then
            ' フォルダーを切り分ける　戻り値　検索ペイン上部表示ヘッダー部分
            ' 省略形として　最初の処理　表示開始　＋　第１階層名　＋　第２階層名
            '
            ' HeadTitle + PathFolder(HeadTitle + Tab文字数 + "\\")
            '
            ' 第１階層名 と 第２階層名 は同じタブ数
            ' "\\"の検索は4Bytes目から検索    InStr(4, path, "\")
            ' HeadTitle + PathFolder（1) (HeadTitle + Tab文字数 + "\")
            ' HeadTitle + PathFolder（2) (1 * Tab文字数 + "\")
            ' HeadTitle + PathFolder（3) (2 * Tab文字数 + Filename)
            '
            GeneratedString = HeadTitle + _
                          Left(PathFolder, InStr(3, PathFolder, "\") - 1) & vbCrLf
            PathFolder = Right(PathFolder, Len(PathFolder) - InStr(3, PathFolder, "\") + 1)
        ElseIf InStr(4, PathFolder, "\") = 0 Then
            ' HeadTitle + TargetPathName + 検索が終わった階層数 * Tab文字数
            '
            ' HeadTitle + PathFolder（2)(1 * Tab文字数) + PathFolder（1)
            ' HeadTitle + PathFolder（3)(2 * Tab文字数) + PathFolder（2)
            '          HeadTitle + TargetPathName(3 * Tab文字数  + FileName)

            ' There is no folder to split off, so the path is the one line.
            Return HeadTitle + PathFolder
        Else
            ' フォルダーを切り分ける　戻り値　検索ペイン上部表示ヘッダー部分
            ' 省略形として　最初の処理　表示開始　＋　第１階層名　＋　第２階層名
            '
            ' HeadTitle + PathFolder(HeadTitle + Tab文字数 + "\\")
            '
            ' 第１階層名 と 第２階層名 は同じタブ数
            ' "\\"の検索は4Bytes目から検索    InStr(4, path, "\")
            ' HeadTitle + PathFolder（1) (HeadTitle + Tab文字数 + "\")
            ' HeadTitle + PathFolder（2) (1 * Tab文字数 + "\")
            ' HeadTitle + PathFolder（3) (2 * Tab文字数 + Filename)
            '
            GeneratedString = HeadTitle + _
                          Left(PathFolder, InStr(4, PathFolder, "\") - 1) & vbCrLf
            ' Searching from position 4 keeps the drive root with the first folder. "C:\a\b.txt"
            ' gives "C:\a" and leaves "\b.txt".
            PathFolder = Right(PathFolder, Len(PathFolder) - InStr(4, PathFolder, "\") + 1)
        End If

        ' 残りのパスに \ がある回数だけ繰り返し
        Do While InStr(2, PathFolder, "\") <> 0
            ' 生成文字列 += SearchLevel * Tab数 + 検索フォルダーから \まで
            ' 　エクスプローラー用表示文字列
            SearchLevel += 1
            ' Searching from 2 skips the remainder's own leading backslash. Each folder keeps its
            ' "\" and sits SearchLevel * TabSpace + HeadSpace spaces in.
            GeneratedString += Space(SearchLevel * TabSpace + HeadSpace) + Left(PathFolder, InStr(2, PathFolder, "\") - 1) & vbCrLf

            ' 生成文字列 += \から次の \までの切り出し+vbCRLF
            ' PathFolder = \から後ろの残り
            PathFolder = Right(PathFolder, (Len(PathFolder) - InStr(2, PathFolder, "\") + 1))
        Loop

        ' The last part goes one level deeper. With HeadSpace 2 and TabSpace 2, "C:\a\b.txt"
        ' becomes "C:\a", a line break, then four spaces and "\b.txt".
        Return GeneratedString + Space((SearchLevel + 1) * TabSpace + HeadSpace) + PathFolder

    End Function

End Module
