' Holds one method, Memorandum, which has an empty body.
Option Explicit On
Option Strict On
Module 更新履歴
    Public Sub Memorandum()
    End Sub
End Module
