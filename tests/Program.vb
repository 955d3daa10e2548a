Imports System.IO.Ports
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One run of the program as a person has it: Form1's My.Forms default instance, the one
''' My.Application shows and UPDATA returns to, in its own message loop. The steps of a test run
''' inside that loop once Form1_Load is done. The tests run in a HOME of their own (README), so the
''' registry and the desktop are theirs. Message boxes are answered with OK and kept; an exception
''' that the program lets out fails the test.
''' </summary>
Public NotInheritable Class Run
    Public ReadOnly Main As Form1 = Global.君控串口助手.My.MyProject.Forms.Form1
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Answerer As New Windows.Forms.Timer With {.Interval = 50}
    Private ReadOnly Steps As Action(Of Run)
    Private Failure As ExceptionDispatchInfo
    Private Done As Boolean

    Public Shared Sub Program(steps As Action(Of Run), Optional firstRun As Boolean = False)
        If firstRun Then Registry.CurrentUser.DeleteSubKeyTree("software\JK_COM", False)
        Dim run As New Run(steps)
        Dim escaped As ThreadExceptionEventHandler = Sub(sender, e) run.Failure = ExceptionDispatchInfo.Capture(e.Exception)
        AddHandler Application.ThreadException, escaped
        run.Answerer.Start()
        Application.Run(run.Main)
        run.Answerer.Dispose()
        RemoveHandler Application.ThreadException, escaped
        If run.Failure IsNot Nothing Then run.Failure.Throw()
        Assert.True(run.Done, "the program ended before the steps ran")
    End Sub

    Private Sub New(steps As Action(Of Run))
        Me.Steps = steps
        AddHandler Main.Load, Sub() Main.BeginInvoke(New MethodInvoker(AddressOf DoSteps))
    End Sub

    Private Sub DoSteps()
        Try
            Steps(Me)
            Done = True
        Catch ex As Exception
            Failure = ExceptionDispatchInfo.Capture(ex)
        End Try
        For Each open In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            open.Close()
        Next
    End Sub

    Public Shared ReadOnly Property Saved As RegistryKey
        Get
            Return Registry.CurrentUser.OpenSubKey("software\JK_COM")
        End Get
    End Property

    ''' <summary>The device end of channel n's stand-in cable (stubs/serial.sh), opened, with
    ''' nothing left waiting at either end.</summary>
    Public Shared Function Device(n As Integer) As SerialPort
        Dim port As New SerialPort("/dev/jk-device" & n)
        port.Open()
        port.DiscardInBuffer()
        Using programEnd As New SerialPort("/dev/ttyUSB" & (n - 1))
            programEnd.Open()
            programEnd.DiscardInBuffer()
        End Using
        Return port
    End Function

    ''' <summary>What the program has sent to a device end so far, as hex such as "01-03".</summary>
    Public Shared Function Received(device As SerialPort) As String
        Dim bytes(device.BytesToRead - 1) As Byte
        If bytes.Length > 0 Then device.Read(bytes, 0, bytes.Length)
        Return BitConverter.ToString(bytes)
    End Function

    ''' <summary>Lets the program handle what waits for it for this many milliseconds.</summary>
    Public Sub Wait(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Clicks into a box and types, as a person does.</summary>
    Public Sub Type(box As TextBox, text As String)
        Cursor.Position = box.PointToScreen(New Drawing.Point(5, 5))
        box.Focus()
        Wait(100)
        box.Text = text
    End Sub

    ''' <summary>Clicks after the text of a box and presses these keys one by one at the caret;
    ''' vbBack deletes the character before it.</summary>
    Public Sub Keys(box As TextBox, keys As String)
        Type(box, box.Text)
        box.Select(box.TextLength, 0)
        For Each key In keys
            If key = vbBack Then box.Select(box.SelectionStart - 1, 1)
            box.SelectedText = If(key = vbBack, "", key)
        Next
    End Sub

    Private Sub Answer() Handles Answerer.Tick
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(Field(box, "msgbox_text")))
            DirectCast(Field(box, "buttons"), Button())(0).PerformClick()
        Next
    End Sub

    Private Shared Function Field(box As Form, name As String) As Object
        Return box.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
    End Function
End Class
