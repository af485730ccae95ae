' Builds a string of one character repeated a given number of times.
Imports System.Reflection

Module FunctionCharacterRepeat

    '■■■ 指定してた文字列を指定した回数繰り返す関数 ■■■

    Public Function FuncCharacterRepeat(ByVal CallModule As String, _
                                        ByVal RepeatCharacter As String, _
                                        ByVal RepeatCount As Integer) As String

        Dim FunctionName As String = MethodBase.GetCurrentMethod().Name ' 関数名取得

        ' Only the first character of RepeatCharacter is used: "ab" with a count of 3 gives "aaa",
        ' and a count of 0 gives "".
        FuncCharacterRepeat = New String(CChar(RepeatCharacter), RepeatCount)

    End Function

End Module
