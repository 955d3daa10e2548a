' Stand-in for one member of Visual Basic's runtime that fails under Mono: MsgBox in the On Error
' handler of a send thread that is being aborted. Mono runs that handler on Thread.Abort, Windows
' does not, and Mono's box would disable the main window and keep it from closing. Compiled into
' the program only off Windows: on a thread being aborted no box shows, as on Windows; every other
' MsgBox is handed on.
Imports System.Threading

Friend Module MsgBoxOffWindows
    Friend Function MsgBox(Prompt As Object, Optional Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional Title As Object = Nothing) As MsgBoxResult
        If (Thread.CurrentThread.ThreadState And ThreadState.AbortRequested) <> 0 Then Return MsgBoxResult.Ok
        Return Interaction.MsgBox(Prompt, Buttons, Title)
    End Function
End Module
