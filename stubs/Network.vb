' Stand-in for one member of Visual Basic's runtime that fails under Mono: Network.DownloadFile
' with showUI True always throws NullReferenceException in Mono's progress dialog. Compiled into
' the program only off Windows: My.Computer.Network hands the same download on without the dialog.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New NetworkWithoutProgressDialog
    End Class

    Friend Class NetworkWithoutProgressDialog
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class
End Namespace
