''' <summary>
''' Stand-in for MapWinUtility's Logger, which can't be had here. Msg writes "title: message" to
''' standard output instead of showing a message box, and answers Ok.
''' </summary>
Public Class Logger
    Public Shared Function Msg(ByVal aMessage As String, ByVal aStyle As MsgBoxStyle, ByVal aTitle As String) As MsgBoxResult
        Console.WriteLine(aTitle & ": " & aMessage)
        Return MsgBoxResult.Ok
    End Function
End Class
