Imports Microsoft.Win32
Public Class UPDATA
    Dim ftpName As String
    Dim ftpUser As String
    Dim ftpPassword As String
    Dim ftpList As String
    Dim DesktopPath As String '桌面路径
    Dim NowVer As Integer '当前版本号
    Dim NewVer As Integer '新版本号

    Dim key As RegistryKey
    Dim subkey As RegistryKey

    ''' <summary>
    ''' Closing this window brings back the default instance of Form1, so the main form reappears
    ''' whenever the update window goes away.
    ''' </summary>
    Private Sub UPDATA_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        Form1.Show()
    End Sub

    Private Sub UPDATA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The upload button is offered only when the release exe or the latest-version text file
        ' exists in the fixed local build folder.
        If My.Computer.FileSystem.FileExists("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手" & NewVer & ".exe") Or My.Computer.FileSystem.FileExists("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手最新版本.txt") = True Then
            Button_UpNewFile.Visible = True
        Else
            Button_UpNewFile.Visible = False
        End If
        ' The form is shown before the registry and FTP work below, so the window is already
        ' visible while the network calls block.
        Me.Show()
        '读取当前版本号
        key = Registry.CurrentUser
        ' CreateSubKey opens the key under HKEY_CURRENT_USER, or creates it if it is absent, so
        ' the read below does not need a separate existence check.
        subkey = key.CreateSubKey("software\JK_COM")
        ' If the value is missing, GetValue returns Nothing, which converts to 0, so any server
        ' version above 0 counts as newer in CheckNew.
        NowVer = subkey.GetValue("NowVer")
        '查找桌面路径
        DesktopPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' A trailing backslash is ensured so that later code can build file paths by plain
        ' concatenation, as in DesktopPath & file name.
        If DesktopPath.Substring(Len(DesktopPath) - 1, 1) <> "\" Then
            DesktopPath = DesktopPath + "\"
        End If
        ftpName = "ftp://update.example/wwwroot/FENVOLIO/"
        ftpUser = "ftp_user"
        ftpPassword = "<FTP_PASSWORD>"
        ' With no network available, nothing else runs and the buttons keep their designer state.
        If My.Computer.Network.IsAvailable Then
            Try
                Dim newWebRequest As Net.FtpWebRequest = Net.FtpWebRequest.Create(ftpName)
                Dim newNetworkCredential As New Net.NetworkCredential(ftpUser, ftpPassword)
                newWebRequest.Credentials = newNetworkCredential
                newWebRequest.Method = Net.WebRequestMethods.Ftp.ListDirectory
                ' This directory listing only proves the login and connection work. Any failure
                ' here or in CheckNew lands in the Catch, which hides all three action buttons.
                Dim newWebResponse As Net.FtpWebResponse = newWebRequest.GetResponse
                Dim newResponsStream As System.IO.Stream = newWebResponse.GetResponseStream
                Dim newStreamReader As New System.IO.StreamReader(newResponsStream, System.Text.Encoding.UTF32)
                ftpList = newStreamReader.ReadToEnd
                newWebResponse.Close()
                Me.Text = "连接君控服务器……OK！"
                CheckNew()
            Catch ex As Exception
                Me.Text = "连接君控服务器……失败！"
                Button_UpNewFile.Visible = False
                Button_DownNew.Visible = False
                Button1.Visible = False
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' CheckNew fetches the server's version text to the desktop and shows it in TextBox1. It
    ''' compares the first line's number against NowVer and enables the download button only if the
    ''' matching exe is also on the server.
    ''' </summary>
    Sub CheckNew()
        If FtpFileExists(ftpName, "君控串口助手最新版本.txt", ftpUser, ftpPassword) Then '查询最新版本txt
            Me.Text = "正在从君控服务器查询最新版本信息……"
            ' The arguments show a progress dialog, use a 100 ms connection timeout and overwrite
            ' any existing desktop copy.
            My.Computer.Network.DownloadFile(ftpName & "君控串口助手最新版本.txt", DesktopPath & "君控串口助手最新版本.txt", ftpUser, ftpPassword, True, 100, True)
            Dim sr As New System.IO.StreamReader(DesktopPath & "君控串口助手最新版本.txt", System.Text.Encoding.Default)
            TextBox1.Text = sr.ReadLine() & vbCrLf '读取第一行，即获取新版本号
            ' Val reads only the leading number. For example, "20200315 notes" gives 20200315, and
            ' a non-numeric first line gives 0.
            NewVer = Val(TextBox1.Text)
            ' Peek returns -1 at end of file, which ends the loop that appends the remaining lines
            ' as release notes.
            While sr.Peek() > 0
                TextBox1.Text = TextBox1.Text & sr.ReadLine() & vbCrLf
            End While
            TextBox1.SelectionStart = 0
            ' The reader must be closed before the Delete below, because the file stays open until
            ' then.
            sr.Close()
            sr = Nothing
            System.IO.File.Delete(DesktopPath & "君控串口助手最新版本.txt") '删除已下载txt
            ' As an example, NowVer 20190101 and NewVer 20200315 take this branch. Equal or lower
            ' server numbers fall to the Else branch.
            If NewVer > NowVer Then '若君控服务器最新版本大于当前版本号，则更新
                Me.Text = "发现新版本：君控串口助手" & NewVer
                If FtpFileExists(ftpName, "君控串口助手" & NewVer & ".exe", ftpUser, ftpPassword) Then
                    '下载连接
                    Button_DownNew.Text = "下载最新版本" & vbCrLf & "君控串口助手" & NewVer
                    Button_DownNew.Enabled = True
                    Button_DownNew.BackColor = Color.Lime
                Else
                    Button_DownNew.Text = "当前版本已是最新版本"
                    Button_DownNew.Enabled = False
                    Button_DownNew.BackColor = Color.LightGray
                End If
            Else
                Me.Text = "当前版本已是最新版本"
                Button_DownNew.Text = "当前版本已是最新版本"
                Button_DownNew.Enabled = False
                Button_DownNew.BackColor = Color.LightGray
            End If
        Else
            Button_DownNew.Visible = False
            ' When no version file is found, NewVer is set to this fixed value and the download
            ' button is hidden.
            NewVer = 20190101
            Me.Text = "君控服务器上未查询到最新版本信息！"
            MsgBox("君控服务器上未查询到最新版本信息！")
        End If
    End Sub
    ''' <summary>
    ''' The function requests a detailed listing of FtpPath and tests it with Contains over the
    ''' whole text. Any listing line that includes FileName as a substring therefore counts as a
    ''' match.
    ''' </summary>
    Private Function FtpFileExists(ByVal FtpPath As String, ByVal FileName As String, ByVal UserName As String, ByVal PassWord As String) '查找该文件夹下是否存在某文件
        '定义ftp协议
        Dim request As System.Net.FtpWebRequest = System.Net.WebRequest.Create(FtpPath)
        request.Credentials = New System.Net.NetworkCredential(UserName, PassWord)
        request.Method = Net.WebRequestMethods.Ftp.ListDirectoryDetails

        Dim response As System.Net.FtpWebResponse = request.GetResponse
        Dim responseStream As System.IO.Stream = response.GetResponseStream()
        Dim reader As New System.IO.StreamReader(responseStream)
        Dim list As String = reader.ReadToEnd()
        response.Close()
        If list.Contains(FileName) Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub Button_DownNew_Click(sender As Object, e As EventArgs) Handles Button_DownNew.Click
        Try
            ' The exe's presence is checked again at click time, so the download is skipped
            ' silently if the file has since left the server.
            If FtpFileExists(ftpName, "君控串口助手" & NewVer & ".exe", ftpUser, ftpPassword) Then
                Me.Text = "正在从君控服务器下载：" & "君控串口助手" & NewVer & ".exe"
                My.Computer.Network.DownloadFile(ftpName & "君控串口助手" & NewVer & ".exe", DesktopPath & "君控串口助手" & NewVer & ".exe", ftpUser, ftpPassword, True, 100, True)
                MsgBox("文件已下载至桌面：" & vbCrLf & DesktopPath & "君控串口助手" & NewVer & ".exe")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '上传新版本文件与当前新版本号
    Private Sub Button_UpNewFile_Click(sender As Object, e As EventArgs) Handles Button_UpNewFile.Click
        '新版本号取自待上传txt的第一行
        If My.Computer.FileSystem.FileExists("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手最新版本.txt") Then NewVer = Val(System.IO.File.ReadLines("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手最新版本.txt").FirstOrDefault())
        ' NewVer here comes from the local text file's first line, if that file exists. Otherwise
        ' it keeps its last value and chooses which exe name is looked for.
        If My.Computer.FileSystem.FileExists("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手" & NewVer & ".exe") Then
            Me.Text = "正在上传：君控串口助手" & NewVer & ".exe……"
            My.Computer.Network.UploadFile("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手" & NewVer & ".exe", ftpName & "君控串口助手" & NewVer & ".exe", ftpUser, ftpPassword)
            Me.Text = "正在上传：君控串口助手" & NewVer & ".exe……上传完毕！"
        End If

        If My.Computer.FileSystem.FileExists("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手最新版本.txt") Then
            Me.Text = "正在上传：君控串口助手最新版本.txt……"
            My.Computer.Network.UploadFile("D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\君控串口助手最新版本.txt", ftpName & "君控串口助手最新版本.txt", ftpUser, ftpPassword)

            ' After upload, the text file is downloaded back so that TextBox1 and NewVer reflect
            ' the server copy. This reuses the same read, close and delete steps as CheckNew.
            My.Computer.Network.DownloadFile(ftpName & "君控串口助手最新版本.txt", DesktopPath & "君控串口助手最新版本.txt", ftpUser, ftpPassword, True, 100, True)
            Dim sr As New System.IO.StreamReader(DesktopPath & "君控串口助手最新版本.txt", System.Text.Encoding.Default)
            TextBox1.Text = sr.ReadLine() & vbCrLf '读取第一行，即获取新版本号
            NewVer = Val(TextBox1.Text)
            While sr.Peek() > 0
                TextBox1.Text = TextBox1.Text & sr.ReadLine() & vbCrLf
            End While
            TextBox1.SelectionStart = 0
            sr.Close()
            sr = Nothing
            System.IO.File.Delete(DesktopPath & "君控串口助手最新版本.txt") '删除已下载txt
            Me.Text = "正在上传：君控串口助手最新版本.txt……上传完毕！"
        End If

    End Sub
End Class
