' Returns the source line of its caller, which the CallerLineNumber attribute fills in when the
' argument is left out.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Module FunctionCurrentLineNumberGet

    '■■■ 自身のソースコードの行番号を返す関数 ■■■

    Function FuncCurrentLineNumberGet(<CallerLineNumber> Optional ByVal CallerLineNumber As Integer = 0) As Integer
        Dim FunctionName As String = MethodBase.GetCurrentMethod().Name ' 関数名取得

        Return CallerLineNumber
    End Function
End Module
