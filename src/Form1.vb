' Declares one designer-generated partial form that holds controls and per-channel state for four
' serial-port channels, numbered 1 to 4. Each channel gets its own thread, port number, delay, two
' byte buffers, a receive string, a sending flag and a refresh delegate. The threads and delegates
' are bound to their methods when the form's fields are initialized, before the constructor body
' runs. Registry key fields are declared alongside this state.
Imports System.IO.Ports
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so that every control field is created before any other
    ''' code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed component
            ' container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button_Send4 As System.Windows.Forms.Button
    Friend WithEvents TextBox_Rc4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Port4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button__Clear4 As System.Windows.Forms.Button
    Friend WithEvents SerialPort4 As System.IO.Ports.SerialPort
    Friend WithEvents Button_UnReg As System.Windows.Forms.Button
    Friend WithEvents Label_Stop As System.Windows.Forms.Label

    Dim key As Microsoft.Win32.RegistryKey
    Dim subkey As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Imported from kernel32. It gives the milliseconds elapsed since Windows started, as a
    ''' 32-bit DWORD.
    ''' </summary>
    Public Declare Function GetTickCount Lib "kernel32" () As UInteger
    ''' <summary>
    ''' Each Thread object is only created here, not started, and a .NET Thread can be started only
    ''' once.
    ''' </summary>
    Private THD1 As System.Threading.Thread = New System.Threading.Thread(AddressOf Send1)
    Private THD2 As System.Threading.Thread = New System.Threading.Thread(AddressOf Send2)
    Private THD3 As System.Threading.Thread = New System.Threading.Thread(AddressOf Send3)
    Private THD4 As System.Threading.Thread = New System.Threading.Thread(AddressOf Send4)
    Private NowVer As Integer
    Private COM_S As Short
    Private Port1_n As Short
    Private Port2_n As Short
    Private Port3_n As Short
    Private Port4_n As Short
    Private Delays_1 As Double
    Private Delays_2 As Double
    Private Delays_3 As Double
    Private Delays_4 As Double
    ''' <summary>
    ''' The fx and Rc buffers stay Nothing until they are assigned elsewhere.
    ''' </summary>
    Private fx1 As Byte()
    Private Rc1 As Byte()
    Private fx2 As Byte()
    Private Rc2 As Byte()
    Private fx3 As Byte()
    Private Rc3 As Byte()
    Private fx4 As Byte()
    Private Rc4 As Byte()
    Private ReceiveData1 As String
    Private Sending_1 As Boolean
    Private ReceiveData2 As String
    Private Sending_2 As Boolean
    Private ReceiveData3 As String
    Private Sending_3 As Boolean
    Private ReceiveData4 As String
    Private Sending_4 As Boolean
    ''' <summary>
    ''' Each channel's refresh delegate is bound once, at field initialization, to that channel's
    ''' method.
    ''' </summary>
    Private RecieveRefresh1 As RecieveRefreshMethodDelegate = AddressOf RecieveRefreshMethod1
    Private RecieveRefresh2 As RecieveRefreshMethodDelegate = AddressOf RecieveRefreshMethod2
    Private RecieveRefresh3 As RecieveRefreshMethodDelegate = AddressOf RecieveRefreshMethod3
    Private RecieveRefresh4 As RecieveRefreshMethodDelegate = AddressOf RecieveRefreshMethod4
End Class
