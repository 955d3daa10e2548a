Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One run of the program as a person has it: Form1's My.Forms default instance, the one
''' My.Application shows and UPDATA returns to, in its own message loop. The steps of a test run
''' inside that loop once Form1_Load is done. The tests run in a HOME of their own (README), so
''' the registry and the desktop are theirs. Message boxes are answered with OK and kept.
''' </summary>
Public NotInheritable Class Run
    Public ReadOnly Main As Form1 = Global.君控串口助手.My.MyProject.Forms.Form1
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 50}
    Private ReadOnly Steps As Action(Of Run)
    Private Failure As ExceptionDispatchInfo

    Public Shared Sub Program(steps As Action(Of Run), Optional firstRun As Boolean = False)
        If firstRun Then Registry.CurrentUser.DeleteSubKeyTree("software\JK_COM", False)
        Dim run As New Run(steps)
        run.Answerer.Start()
        Application.Run(run.Main)
        run.Answerer.Dispose()
        If run.Failure IsNot Nothing Then run.Failure.Throw()
    End Sub

    Private Sub New(steps As Action(Of Run))
        Me.Steps = steps
        AddHandler Main.Load, Sub() Main.BeginInvoke(New MethodInvoker(AddressOf DoSteps))
    End Sub

    Private Sub DoSteps()
        Try
            Steps(Me)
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

    ''' <summary>Lets the program handle what waits for it for this many milliseconds.</summary>
    Public Sub Wait(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Clicks into a box and types, as a person does.</summary>
    Public Sub Type(box As TextBox, text As String)
        Cursor.Position = box.PointToScreen(New Drawing.Point(5, 5))
        box.Focus()
        Wait(100)
        box.Text = text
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
