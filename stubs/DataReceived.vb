' Stand-in for SerialPort.DataReceived, which Mono on Linux never raises. Compiled into the
' program only off Windows: while Form1 lives, a timer raises DataReceived on each of its open
' ports that has bytes waiting, so the program's own SerialPortN_DataReceived handlers do the work.
Imports System.IO.Ports
Imports System.Reflection

Partial Public Class Form1
    Friend Shared ReadOnly CharsReceived As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)
    Friend Shared ReadOnly RaiseDataReceived As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private WithEvents DataReceivedTimer As New Timer With {.Interval = 20, .Enabled = True}

    Private Sub DataReceivedTimer_Tick(sender As Object, e As EventArgs) Handles DataReceivedTimer.Tick
        For Each port In {SerialPort1, SerialPort2, SerialPort3, SerialPort4}
            If port.IsOpen AndAlso port.BytesToRead > 0 Then RaiseDataReceived.Invoke(port, {CharsReceived})
        Next
    End Sub

    Private Sub DataReceivedTimer_Stop(sender As Object, e As EventArgs) Handles Me.Disposed
        DataReceivedTimer.Dispose()
    End Sub
End Class
