Imports System.IO
Imports Xunit

''' <summary>
''' 检查更新 against the stand-in update server (stubs/ftp.sh), whose folder is served from
''' /tmp/jk-update. A test that changes the served files puts them back.
''' </summary>
Public Class UpdateTests
    ''' <summary>
    ''' The update server serves this folder. The first line of the version file is the version the
    ''' program compares with its own.
    ''' </summary>
    Private Const Served As String = "/tmp/jk-update/wwwroot/FENVOLIO/"
    Private Const VersionFile As String = Served & "君控串口助手最新版本.txt"
    ''' <summary>
    ''' Downloads land on the desktop of the tests' own home, which may not exist yet, so
    ''' CheckForUpdates creates it.
    ''' </summary>
    Private Shared ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "/"

    Private Shared Function CheckForUpdates(run As Run) As UPDATA
        Directory.CreateDirectory(Desktop)
        run.Main.Button_Updata.PerformClick()
        ' The click hides the main window and shows the My.Forms default update form, which is the
        ' instance returned.
        Return Global.君控串口助手.My.MyProject.Forms.UPDATA
    End Function

    <Fact>
    Public Sub J14_NewerVersionShowsItsNotesAndLightsDownload_ClosingShowsTheMainWindow()
        Run.Program(
            Sub(run)
                Dim update = CheckForUpdates(run)
                Assert.False(run.Main.Visible)
                ' The served file names a newer version, so the title and the button name it, the
                ' notes start with the version line, and download is enabled. The check itself
                ' must not put the version file on the desktop.
                Assert.Equal("发现新版本：君控串口助手20190601", update.Text)
                Assert.StartsWith("20190601", update.TextBox1.Text)
                Assert.Contains("示例更新说明", update.TextBox1.Text)
                Assert.Equal("下载最新版本" & vbCrLf & "君控串口助手20190601", update.Button_DownNew.Text)
                Assert.True(update.Button_DownNew.Enabled)
                Assert.False(File.Exists(Desktop & "君控串口助手最新版本.txt"))
                update.Close()
                ' Closing the update form shows the main window again.
                Assert.True(run.Main.Visible)
            End Sub, firstRun:=True)
    End Sub

    <Fact>
    Public Sub Update_SameVersionOrNoExeIsTheLatest_NoVersionFileGivesItsMessage()
        ' The served version file is kept as bytes and written back in Finally, so later tests see
        ' it unchanged.
        Dim shipped = File.ReadAllBytes(VersionFile)
        Try
            ' The first version equals the program's own and gives the latest-version title. The
            ' second is newer and gets the newer-version title, but with no exe served for it the
            ' button still says latest and stays disabled.
            For Each version In {"20190501", "20190701"}
                File.WriteAllText(VersionFile, version & vbLf)
                Run.Program(
                    Sub(run)
                        Dim update = CheckForUpdates(run)
                        Assert.Equal(If(version = "20190501", "当前版本已是最新版本", "发现新版本：君控串口助手20190701"), update.Text)
                        Assert.Equal("当前版本已是最新版本", update.Button_DownNew.Text)
                        Assert.False(update.Button_DownNew.Enabled)
                    End Sub, firstRun:=True)
            Next
            ' With no version file at all, the check shows its message and hides the download
            ' button.
            File.Delete(VersionFile)
            Run.Program(
                Sub(run)
                    Dim update = CheckForUpdates(run)
                    Assert.Equal("君控服务器上未查询到最新版本信息！", run.Messages.Last())
                    Assert.False(update.Button_DownNew.Visible)
                End Sub)
        Finally
            File.WriteAllBytes(VersionFile, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub J15_DownloadPutsTheNewExeOnTheDesktop()
        Run.Program(
            Sub(run)
                ' Deleting first means the compared file can only come from this download.
                File.Delete(Desktop & "君控串口助手20190601.exe")
                Dim update = CheckForUpdates(run)
                update.Button_DownNew.PerformClick()
                ' The desktop copy must match the served file, and the last message ends with the
                ' saved file's name.
                Assert.Equal(File.ReadAllText(Served & "君控串口助手20190601.exe"), File.ReadAllText(Desktop & "君控串口助手20190601.exe"))
                Assert.EndsWith("君控串口助手20190601.exe", run.Messages.Last())
                ' The update server gone before the next click: its message, and the program goes on.
                Try
                    ' pkill stops the FTP server. The loop then waits until port 21 on localhost
                    ' refuses connections, so the click below meets a server that is down.
                    Process.Start("bash", "-c 'pkill -f pyftpdlib; while (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; do sleep 0.1; done'").WaitForExit()
                    update.Button_DownNew.PerformClick()
                    ' Three messages: the first-run greeting, the first download's and the failed
                    ' one's. The failed one is not the success message, and the program keeps
                    ' running.
                    Assert.Equal(3, run.Messages.Count)
                    Assert.DoesNotContain("文件已下载至桌面", run.Messages.Last())
                Finally
                    ' The server is started again whatever happens, for the tests that follow.
                    Process.Start("bash", Path.Combine(AppContext.BaseDirectory, "../../../../stubs/ftp.sh")).WaitForExit()
                End Try
            End Sub, firstRun:=True)
    End Sub

    ''' <summary>The maintainer's build output that UPDATA.vb names lies in the working folder.</summary>
    Private Declare Function rename Lib "libc" (oldName As String, newName As String) As Integer

    ' Off Windows that path is one file name with backslashes: FileExists finds it so, while the
    ' upload, under MONO_IOMAP, opens it through folders. The maintainer's file stands in both.
    Private Shared Sub Maintain(name As String, content As String)
        ' The content is written twice: under folders made by turning backslashes into slashes,
        ' and as one file whose name keeps the backslashes.
        Directory.CreateDirectory(Path.GetDirectoryName(name.Replace("\"c, "/"c)))
        File.WriteAllText(name.Replace("\"c, "/"c), content)
        File.WriteAllText("maintained", content)
        ' The second file is first written under a plain name, then moved with libc rename, which
        ' takes the backslashed name as it stands; 0 means the rename succeeded.
        Assert.Equal(0, rename("maintained", name))
    End Sub

    <Fact>
    Public Sub J16_MaintainerUploadsTheExeAndTheVersionFile()
        ' This is the build path the update form looks for before it shows the upload button.
        Const build As String = "D:\DWG\Visual Studio 2010\Projects\君控串口助手\君控串口助手\bin\Debug\"
        Dim shipped = File.ReadAllBytes(VersionFile)
        Maintain(build & "君控串口助手20190701.exe", "new build")
        Maintain(build & "君控串口助手最新版本.txt", "20190701" & vbLf & "notes" & vbLf)
        Try
            Run.Program(
                Sub(run)
                    Dim update = CheckForUpdates(run)
                    ' With the build present, the upload button shows. After the click, the served
                    ' folder holds the new exe and the version file with its notes, and the notes
                    ' box shows the new version.
                    Assert.True(update.Button_UpNewFile.Visible)
                    update.Button_UpNewFile.PerformClick()
                    Assert.Equal("new build", File.ReadAllText(Served & "君控串口助手20190701.exe"))
                    Assert.Equal("20190701" & vbLf & "notes" & vbLf, File.ReadAllText(VersionFile))
                    Assert.StartsWith("20190701", update.TextBox1.Text)
                End Sub, firstRun:=True)
        Finally
            ' Cleanup removes both copies of each file, the folder tree that starts at D:, and the
            ' served files this test changed.
            File.Delete(build & "君控串口助手20190701.exe")
            File.Delete(build & "君控串口助手最新版本.txt")
            Directory.Delete("D:", True)
            File.WriteAllBytes(VersionFile, shipped)
            File.Delete(Served & "君控串口助手20190701.exe")
        End Try
    End Sub
End Class
