''' <summary>
''' Runs the NPC stand-in over a fresh device folder and puts the ftp stand-in first on PATH, as
''' start.sh does.
''' </summary>
Public Class NpcStandIn
    Implements IDisposable

    ''' <summary>
    ''' Root is four folders above the test assembly's folder, and stubs/ftp, stubs/npc and
    ''' tests/slow-link are found under it, so the build output must stay that deep.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "npc-" & Guid.NewGuid().ToString("N"))
    Private Server As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Dim StandIns As String = Path.Combine(Root, "stubs", "ftp")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(StandIns) Then
            Environment.SetEnvironmentVariable("PATH", StandIns & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
    End Sub

    Public Sub Start()
        Server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Root, "stubs", "npc", "bin", "Debug", "net48", "npc.exe") & """ 21 """ & Folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' It prints one line once it listens.
        Server.StandardOutput.ReadLine()
    End Sub

    Public Sub [Stop]()
        ' Does nothing when no server runs, so Dispose can follow a test that already stopped the
        ' server.
        If Server Is Nothing Then Exit Sub
        Server.Kill()
        ' Waiting for the exit means the next step sees the server gone, which the checks with the
        ' NPC down need.
        Server.WaitForExit()
        Server = Nothing
    End Sub

    ''' <summary>Runs the action over a slow link: tests/slow-link/ftp starts each get and put three seconds late.</summary>
    Public Sub OverSlowLink(ByVal Action As Action)
        Dim Fast As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "tests", "slow-link") & ":" & Fast)
        Try
            Action()
        Finally
            Environment.SetEnvironmentVariable("PATH", Fast)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
        Directory.Delete(Folder, True)
    End Sub

End Class

''' <summary>
''' xUnit makes one NpcStandIn for the whole class but a new instance of this class for each test,
''' so FTP_Read.dat is written again before every test.
''' </summary>
Public Class NpcTransferTests
    Implements IClassFixture(Of NpcStandIn)

    Private ReadOnly Npc As NpcStandIn
    Private ReadOnly DeviceImage() As Byte

    Public Sub New(ByVal Npc As NpcStandIn)
        Me.Npc = Npc
        ' A configuration that differs from the demo: host name and time server.
        DeviceImage = TimeClock.My.Resources.DemoSetup
        Text.Encoding.ASCII.GetBytes("LOBBY NPC   ").CopyTo(DeviceImage, 24)
        DeviceImage(64) = 10 : DeviceImage(65) = 0 : DeviceImage(66) = 0 : DeviceImage(67) = 9
        File.WriteAllBytes(Path.Combine(Npc.Folder, "FTP_Read.dat"), DeviceImage)
    End Sub

    ''' <summary>
    ''' One message answer is set up, and Start is clicked before Get within one UI call.
    ''' </summary>
    Private Function StartAndGetData() As Form1
        Dim Main As Form1 = Ui.StartForm1()
        Ui.AnswerMessage()
        Ui.Run(Sub()
                   Main.cmdStart.PerformClick()
                   Main.cmd_GetDataFromNPC.PerformClick()
               End Sub)
        Return Main
    End Function

    <Fact>
    Public Sub CheckComms_ReportsSuccessWithNpcUpAndFailureWithItDown()
        Dim Main As Form1 = Ui.StartForm1()
        Npc.Start()
        Ui.AnswerMessage()
        Ui.Run(Sub() Main.CheckCommsToolStripMenuItem.PerformClick())
        Npc.Stop()
        Ui.AnswerMessage()
        Ui.Run(Sub() Main.CheckCommsToolStripMenuItem.PerformClick())

        ' Messages keep their order: first the result with the server up, then the result with it
        ' down.
        Assert.Contains("Comms check was successful.", Ui.Messages(0))
        Assert.Contains("No comms, check IP address and try again.", Ui.Messages(1))
    End Sub

    <Fact>
    Public Sub GetData_LoadsTheNpcImageOverASlowLinkAndWarnsWhenTheNpcIsDown()
        Npc.Start()
        Dim Main As Form1 = Nothing
        Npc.OverSlowLink(Sub() Main = StartAndGetData())
        Npc.Stop()
        Assert.Contains("Data retrieve from NPC successful.", Ui.Messages.Single())
        Ui.Run(Sub()
                   Assert.True(Main.TabControl1.Enabled)
                   Assert.Equal(39, Main.pan_Events.Controls.Count)
                   Assert.Equal("Host Name - LOBBY NPC   ", Main.lbl_HostName.Text)
                   Assert.Equal("Time Server - 10.0.0.9", Main.lbl_TimeServer.Text)
               End Sub)

        ' The server is stopped now, so a fresh form's get must give one warning and leave the
        ' tabs disabled.
        Dim Fresh As Form1 = StartAndGetData()
        Assert.Contains("Warning, failed to retrieve data from NPC", Ui.Messages.Single())
        Assert.False(Ui.Run(Function() Fresh.TabControl1.Enabled))
    End Sub

    <Fact>
    Public Sub WriteData_UploadsTheEditedImageOverASlowLinkBeforeDeletingBoot()
        Npc.Start()
        ' A file named boot is put in the folder so the test can check that the write removes it.
        File.WriteAllText(Path.Combine(Npc.Folder, "boot"), "boot")
        Dim Main As Form1 = StartAndGetData()
        Ui.ChangeHostName(Main, "WRITTEN")
        Assert.True(Ui.Run(Function() Main.cmd_WriteDataToNPC.Enabled))
        ' The upload is done by the time Write returns, though the link holds it up.
        Npc.OverSlowLink(Sub() Ui.Run(Sub() Main.cmd_WriteDataToNPC.PerformClick()))

        ' Expected is the fetched device image with only the host name changed, so the upload must
        ' also keep the fetched time server bytes.
        Dim Expected() As Byte = CType(DeviceImage.Clone(), Byte())
        Text.Encoding.ASCII.GetBytes("WRITTEN     ").CopyTo(Expected, 24)
        Dim Written As String = Path.Combine(Npc.Folder, "FTP_Write.dat")
        Npc.Stop()
        Assert.Equal(Expected, File.ReadAllBytes(Written))
        Assert.False(File.Exists(Path.Combine(Npc.Folder, "boot")))
        ' A finished write disables the write button again.
        Assert.False(Ui.Run(Function() Main.cmd_WriteDataToNPC.Enabled))
    End Sub

End Class
