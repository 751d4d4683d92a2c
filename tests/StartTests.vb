''' <summary>
''' Checks what the main form shows at startup, that Exit closes it, the IP address setting and the
''' demo load. Each test starts a fresh default Form1 through Ui. Clicks and most assertions run
''' inside Ui.Run, on the form's UI thread. Dialogs that a click opens are answered by actions
''' queued with Ui.Answer before the click, in the order the dialogs open. The settings test saves
''' and reloads user settings, so it writes the user.config file that later runs read.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsSplashThenTabsVersionAndIpAddressInTitle()
        Dim Main As Form1 = Ui.StartForm1()
        Ui.Run(Sub()
                   Assert.True(Main.SplashScreen.Visible)
                   Assert.Equal("IP Address - " & TimeClock.My.MySettings.Default.IP_Address, Main.Text)
                   Assert.Equal("Version: 1.0.0.X", Main.lbl_SoftwareVersion.Text)
                   Assert.True(IO.Directory.Exists(TimeClock.My.MySettings.Default.DataStoreLocation))
                   Assert.EndsWith("Zendarex", TimeClock.My.MySettings.Default.DataStoreLocation)
                   ' PerformClick runs the START handler at once on the UI thread, so the checks
                   ' after it see its effects.
                   Main.cmdStart.PerformClick()
                   Assert.True(Main.SplashScreen.IsDisposed)
                   Assert.Equal({"General Settings", "Schedule Events"}, Main.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                   ' The tabs stay disabled until an image is loaded; LoadDemoTests sees them
                   ' enabled after the demo loads.
                   Assert.False(Main.TabControl1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheMainWindow()
        Dim Main As Form1 = Ui.StartForm1()
        Ui.Run(Sub() Main.ExitToolStripMenuItem.PerformClick())
        ' Disposal is read in a second Run, after the Exit handler has returned on the UI thread.
        Assert.True(Ui.Run(Function() Main.IsDisposed))
    End Sub

End Class

Public Class SettingsMenuTests

    <Fact>
    Public Sub IpAddress_RefusesBadAddress_StoresGoodOne_AndSettingSurvivesSaveAndReload()
        Dim Main As Form1 = Ui.StartForm1()
        Dim Settings As TimeClock.My.MySettings = TimeClock.My.MySettings.Default
        Dim StillOpenAfterBadAddress As Boolean
        ' The answer is queued before the menu click because the dialog is modal and Run at 44
        ' blocks until it closes. AnswerMessage comes first because the error box opens during the
        ' first OK click.
        Ui.Answer(Of Input_IP_Address)(Sub(Dialog)
                                           Ui.AnswerMessage()
                                           Dialog.GetSet_IP_Address = "10.1.300.3"
                                           Dialog.OK_Button.PerformClick()
                                           StillOpenAfterBadAddress = Dialog.Visible
                                           Dialog.GetSet_IP_Address = "10.1.2.3"
                                           Dialog.OK_Button.PerformClick()
                                       End Sub)
        Ui.Run(Sub() Main.IPAddressToolStripMenuItem.PerformClick())

        Assert.True(StillOpenAfterBadAddress)
        ' Single fails if more than one message box was answered, so the good address must raise
        ' none.
        Assert.Contains("0 to 255", Ui.Messages.Single())
        Assert.Equal("10.1.2.3", Settings.IP_Address)
        Assert.Equal("IP Address - 10.1.2.3", Ui.Run(Function() Main.Text))
        ' The menu item shows the address in brackets, while the title shows it after a dash.
        Assert.Equal("IP Address - (10.1.2.3)", Ui.Run(Function() Main.IPAddressToolStripMenuItem.Text))

        Settings.Save()
        Settings.Reload()
        Assert.Equal("10.1.2.3", Settings.IP_Address)
        ' A default that was only read must be saved as it is, not as empty: the file just saved
        ' (the newest user.config) is removed so that IP_Address falls back to its default.
        Dim SettingsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' Last throws if no user.config is found, so the save must have written one under this
        ' folder.
        IO.File.Delete(IO.Directory.GetFiles(SettingsFolder, "user.config", IO.SearchOption.AllDirectories).OrderBy(Function(f) IO.File.GetLastWriteTimeUtc(f)).Last())
        Settings.Reload()
        Assert.Equal("127.0.0.1", Settings.IP_Address)
        Settings.Save()
        Settings.Reload()
        Assert.Equal("127.0.0.1", Settings.IP_Address)
    End Sub

End Class

Public Class LoadDemoTests

    <Fact>
    Public Sub LoadDemo_ShowsDemoImageAndWriteStaysDisabledAfterAnEdit()
        ' StartWithDemo has already pressed START and loaded the demo image.
        Dim Main As Form1 = Ui.StartWithDemo()
        Ui.Run(Sub()
                   Assert.True(Main.TabControl1.Enabled)
                   Assert.Equal(39, Main.pan_Events.Controls.Count)
                   Assert.Equal("Host Name - NPC DEMO    ", Main.lbl_HostName.Text)
                   Assert.Equal("Time Server - 64.90.182.55", Main.lbl_TimeServer.Text)
                   Assert.Equal({"IP", "12345", "8", "A0"}, {Main.lbl_BACnet_Over.Text, Main.lbl_BACnet_ID.Text, Main.lbl_BACnet_Proritiy.Text, Main.lbl_BACnet_LearnAs.Text})
                   ' The fourth control on the events panel is cast to SchedEvent, so the demo
                   ' must fill at least four rows of that type.
                   Dim Row4 As SchedEvent = CType(Main.pan_Events.Controls(3), SchedEvent)
                   Row4.Enable.Checked = True
                   Assert.False(Main.cmd_WriteDataToNPC.Enabled)
               End Sub)
    End Sub

End Class
