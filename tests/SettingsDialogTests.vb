''' <summary>
''' Drives each settings dialog from Form1's buttons and checks both the label text and the bytes
''' the change stores in the image. A dialog's answer is set up before the click that opens it, and
''' the two address dialogs opened inside the network dialog are answered in the order they open.
''' Cancel, and an OK with nothing changed, are checked to leave the image as it was.
''' </summary>
Public Class SettingsDialogTests

    ''' <summary>
    ''' First and Last are both included, so 24 to 35 gives the 12 host name bytes.
    ''' </summary>
    Private Shared Function Bytes(ByVal Image() As Byte, ByVal First As Integer, ByVal Last As Integer) As Byte()
        Return Image.Skip(First).Take(Last - First + 1).ToArray()
    End Function

    <Fact>
    Public Sub HostName_ChangeReachesLabelAndBytesAndOnlyAllowedCharactersCanBeTyped()
        Dim Main As Form1 = Ui.StartWithDemo()
        Dim Refused, Accepted As Boolean
        Ui.Answer(Of TextInput_Dialog)(Sub(Dialog)
                                           Dim Bang As New KeyPressEventArgs("!"c)
                                           Ui.Raise(Dialog.TB_InputText, "KeyPress", Bang)
                                           Dim Letter As New KeyPressEventArgs("a"c)
                                           Ui.Raise(Dialog.TB_InputText, "KeyPress", Letter)
                                           ' Handled True means the key was refused, so '!' must
                                           ' be refused and 'a' let through.
                                           Refused = Bang.Handled
                                           Accepted = Not Letter.Handled
                                           ' Setting the text directly raises no KeyPress, so the
                                           ' parentheses and space are stored as given.
                                           Dialog.GetSet_InputString = "Hall (B)"
                                           Dialog.OK_Button.PerformClick()
                                       End Sub)
        Ui.Run(Sub() Main.cmd_ChangeHostName.PerformClick())

        Assert.True(Refused)
        Assert.True(Accepted)
        ' The 8 characters are padded with 4 spaces to fill the 12-byte field, both in the label
        ' and in bytes 24 to 35.
        Assert.Equal("Host Name - Hall (B)    ", Ui.Run(Function() Main.lbl_HostName.Text))
        Assert.Equal(Text.Encoding.ASCII.GetBytes("Hall (B)    "), Bytes(Ui.Image(Main), 24, 35))
    End Sub

    <Fact>
    Public Sub TimeServer_ChangeReachesLabelAndBytes()
        Dim Main As Form1 = Ui.StartWithDemo()
        ' The dialog is filled through GetSet_IP_Address, and its OK handler accepts the text only
        ' as four parts from 0 to 255.
        Ui.Answer(Of Input_IP_Address)(Sub(Dialog)
                                           Dialog.GetSet_IP_Address = "129.6.15.28"
                                           Dialog.OK_Button.PerformClick()
                                       End Sub)
        Ui.Run(Sub() Main.cmd_TimeServer.PerformClick())

        Assert.Equal("Time Server - 129.6.15.28", Ui.Run(Function() Main.lbl_TimeServer.Text))
        ' Bytes 64 to 67 hold the four address parts in order.
        Assert.Equal(New Byte() {129, 6, 15, 28}, Bytes(Ui.Image(Main), 64, 67))
    End Sub

    <Fact>
    Public Sub NetworkSettings_OkStoresIpMaskAndDhcpAndCancelChangesNothing()
        Dim Main As Form1 = Ui.StartWithDemo()
        Ui.Answer(Of NetworkSettings_Dialog)(Sub(Dialog)
                                                 ' These buttons open the two Input_IP_Address
                                                 ' dialogs answered below: the first sets the address
                                                 ' and the second sets the mask.
                                                 Dialog.cmd_ChangeIP.PerformClick()
                                                 Dialog.cmd_ChangeMask.PerformClick()
                                                 Dialog.rb_DHCP_Yes.Checked = True
                                                 Dialog.OK_Button.PerformClick()
                                             End Sub)
        Ui.Answer(Of Input_IP_Address)(Sub(Dialog)
                                           Dialog.GetSet_IP_Address = "10.20.30.40"
                                           Dialog.OK_Button.PerformClick()
                                       End Sub)
        Ui.Answer(Of Input_IP_Address)(Sub(Dialog)
                                           ' Every part fits a byte, so the mask passes the same
                                           ' check as an address.
                                           Dialog.GetSet_IP_Address = "255.255.0.0"
                                           Dialog.OK_Button.PerformClick()
                                       End Sub)
        Ui.Run(Sub() Main.cmd_NetworkSettings.PerformClick())

        Dim Image() As Byte = Ui.Image(Main)
        Assert.Equal(New Byte() {10, 20, 30, 40}, Bytes(Image, 60, 63))
        Assert.Equal(New Byte() {255, 255, 0, 0}, Bytes(Image, 92, 95))
        ' DHCP Yes is stored as 1 in byte 41.
        Assert.Equal(1, Image(41))
        Assert.Equal({"10.20.30.40", "255.255.0.0", "Yes"}, Ui.Run(Function() {Main.lbl_HardCodeIP_Address.Text, Main.lbl_HardCodedIP_Mask.Text, Main.lbl_DHCP_YesNo.Text}))

        Dim Before() As Byte = CType(Image.Clone(), Byte())
        ' DHCP is switched to No but the dialog is cancelled, so neither the image nor the label
        ' may change.
        Ui.Answer(Of NetworkSettings_Dialog)(Sub(Dialog)
                                                 Dialog.rb_DHCP_No.Checked = True
                                                 Dialog.Cancel_Button.PerformClick()
                                             End Sub)
        Ui.Run(Sub() Main.cmd_NetworkSettings.PerformClick())
        Assert.Equal(Before, Ui.Image(Main))
        Assert.Equal("Yes", Ui.Run(Function() Main.lbl_DHCP_YesNo.Text))
    End Sub

    <Fact>
    Public Sub BACnet_ChangeReachesImageAndLabels()
        Dim Main As Form1 = Ui.StartWithDemo()
        Ui.Answer(Of BACnet_SetupDialog)(Sub(Dialog)
                                             ' Index 2 of the type list is stored as 2 in byte 50
                                             ' and shown as Ethernet. Learn-as index 1 is stored
                                             ' as 1 in byte 57 and shown as B0.
                                             Dialog.cb_BACnetType.SelectedIndex = 2
                                             Dialog.nud_BACnetID.Value = 999999
                                             ' The priority goes to byte 53.
                                             Dialog.nud_BACnet_Priority.Value = 16
                                             Dialog.cb_BACnetLearnAs.SelectedIndex = 1
                                             Dialog.OK_Button.PerformClick()
                                         End Sub)
        Ui.Run(Sub() Main.cmd_BACnetSettings.PerformClick())

        Dim Image() As Byte = Ui.Image(Main)
        ' 999999 is hex 0F423F: high byte at 100, middle at 101, low at 52.
        Assert.Equal(New Byte() {2, &HF, &H42, &H3F, 16, 1}, {Image(50), Image(100), Image(101), Image(52), Image(53), Image(57)})
        Assert.Equal({"Ethernet", "999999", "16", "B0"}, Ui.Run(Function() {Main.lbl_BACnet_Over.Text, Main.lbl_BACnet_ID.Text, Main.lbl_BACnet_Proritiy.Text, Main.lbl_BACnet_LearnAs.Text}))
    End Sub

    <Fact>
    Public Sub TimeAndLocation_SouthAndWestReachImageAndLabelsAndSurviveASecondOk()
        Dim Main As Form1 = Ui.StartWithDemo()
        Ui.Answer(Of TimeAndLocation)(Sub(Dialog)
                                          ' Index 23 is the -5 hour Eastern zone, stored as -300
                                          ' minutes. 300 is hex 12C, so its 32-bit two's
                                          ' complement is FFFFFED4.
                                          Dialog.cb_TimeZone.SelectedIndex = 23
                                          ' Daylight saving index 1 is stored as 1 in byte 72 and
                                          ' shown as Automatic, US.
                                          Dialog.cb_DaylightSaving.SelectedIndex = 1
                                          Dialog.nud_LatDegs.Value = 22
                                          Dialog.nud_LatMins.Value = 54
                                          Dialog.nud_LongDegs.Value = 43
                                          Dialog.nud_LongMins.Value = 12
                                          ' The demo is North and West: North becomes South.
                                          Dialog.cmd_NORTHnotSOUTH.PerformClick()
                                          Dialog.OK_Button.PerformClick()
                                      End Sub)
        Ui.Run(Sub() Main.cmd_TimeAndLocationSettings.PerformClick())

        Dim Image() As Byte = Ui.Image(Main)
        ' -300 minutes as a big-endian 32-bit value, then US daylight saving.
        Assert.Equal(New Byte() {&HFF, &HFF, &HFE, &HD4, 1}, Bytes(Image, 68, 72))
        ' Minutes above 127 carry South and West.
        Assert.Equal(New Byte() {22, 54 + 128, 43, 12 + 128}, Bytes(Image, 86, 89))
        ' The label shows the minutes without the added 128, followed by the S and W they stand
        ' for.
        Assert.Equal({"-5 - Eastern", "Automatic, US", "22" & Chr(176) & "54'S  43" & Chr(176) & "12'W"}, Ui.Run(Function() {Main.lbl_TimeZone.Text, Main.lbl_DaylightSavings.Text, Main.lbl_LongLat.Text}))

        Dim Before() As Byte = CType(Image.Clone(), Byte())
        ' Pressing OK with nothing changed must write back the same bytes, which checks that the
        ' South and West bits and the negative zone survive being read back into the dialog.
        Ui.Answer(Of TimeAndLocation)(Sub(Dialog) Dialog.OK_Button.PerformClick())
        Ui.Run(Sub() Main.cmd_TimeAndLocationSettings.PerformClick())
        Assert.Equal(Before, Ui.Image(Main))
    End Sub

End Class
