<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.tbFTP_Output = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.pan_Events = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tp_Settings = New System.Windows.Forms.TabPage()
        Me.gb_NetworkSettings = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmd_NetworkSettings = New System.Windows.Forms.Button()
        Me.lbl_DHCP_YesNo = New System.Windows.Forms.Label()
        Me.lbl_HardCodedIP_Mask = New System.Windows.Forms.Label()
        Me.lbl_HardCodeIP_Address = New System.Windows.Forms.Label()
        Me.lbl_IP_Address = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gb_TimeAndLocation = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl_LongLat = New System.Windows.Forms.Label()
        Me.lbl_DaylightSavings = New System.Windows.Forms.Label()
        Me.lbl_TimeZone = New System.Windows.Forms.Label()
        Me.cmd_TimeAndLocationSettings = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmd_TimeServer = New System.Windows.Forms.Button()
        Me.lbl_TimeServer = New System.Windows.Forms.Label()
        Me.gb_BACnet = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmd_BACnetSettings = New System.Windows.Forms.Button()
        Me.lbl_BACnet_ID = New System.Windows.Forms.Label()
        Me.lbl_BACnet_Over = New System.Windows.Forms.Label()
        Me.lbl_BACnet_LearnAs = New System.Windows.Forms.Label()
        Me.lbl_BACnet_Proritiy = New System.Windows.Forms.Label()
        Me.cmd_ChangeHostName = New System.Windows.Forms.Button()
        Me.lbl_HostName = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmd_CompareFiles = New System.Windows.Forms.Button()
        Me.tb_Diff1 = New System.Windows.Forms.TextBox()
        Me.tb_FileName2 = New System.Windows.Forms.TextBox()
        Me.tb_FileName1 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmd_RunFTP = New System.Windows.Forms.Button()
        Me.cmd_WriteDataToNPC = New System.Windows.Forms.Button()
        Me.cmd_GetDataFromNPC = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadDemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IPAddressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckCommsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.SplashScreen = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_SoftwareVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1.SuspendLayout()
        Me.tp_Settings.SuspendLayout()
        Me.gb_NetworkSettings.SuspendLayout()
        Me.gb_TimeAndLocation.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb_BACnet.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        CType(Me.SplashScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(18, 21)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(75, 23)
        Me.cmdConnect.TabIndex = 0
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'tbFTP_Output
        '
        Me.tbFTP_Output.Location = New System.Drawing.Point(126, 21)
        Me.tbFTP_Output.Multiline = True
        Me.tbFTP_Output.Name = "tbFTP_Output"
        Me.tbFTP_Output.Size = New System.Drawing.Size(386, 244)
        Me.tbFTP_Output.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "NPC File|*.dat|All files|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "NPC File|*.dat|All files|*.*"
        '
        'pan_Events
        '
        Me.pan_Events.AutoScroll = True
        Me.pan_Events.Location = New System.Drawing.Point(1, 6)
        Me.pan_Events.Name = "pan_Events"
        Me.pan_Events.Size = New System.Drawing.Size(833, 365)
        Me.pan_Events.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tp_Settings)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(12, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(848, 433)
        Me.TabControl1.TabIndex = 8
        '
        'tp_Settings
        '
        Me.tp_Settings.Controls.Add(Me.gb_NetworkSettings)
        Me.tp_Settings.Controls.Add(Me.gb_TimeAndLocation)
        Me.tp_Settings.Controls.Add(Me.gb_BACnet)
        Me.tp_Settings.Controls.Add(Me.cmd_ChangeHostName)
        Me.tp_Settings.Controls.Add(Me.lbl_HostName)
        Me.tp_Settings.Location = New System.Drawing.Point(4, 22)
        Me.tp_Settings.Name = "tp_Settings"
        Me.tp_Settings.Size = New System.Drawing.Size(840, 407)
        Me.tp_Settings.TabIndex = 4
        Me.tp_Settings.Text = "General Settings"
        Me.tp_Settings.UseVisualStyleBackColor = True
        '
        'gb_NetworkSettings
        '
        Me.gb_NetworkSettings.Controls.Add(Me.Panel3)
        Me.gb_NetworkSettings.Controls.Add(Me.cmd_NetworkSettings)
        Me.gb_NetworkSettings.Controls.Add(Me.lbl_DHCP_YesNo)
        Me.gb_NetworkSettings.Controls.Add(Me.lbl_HardCodedIP_Mask)
        Me.gb_NetworkSettings.Controls.Add(Me.lbl_HardCodeIP_Address)
        Me.gb_NetworkSettings.Controls.Add(Me.lbl_IP_Address)
        Me.gb_NetworkSettings.Controls.Add(Me.Label26)
        Me.gb_NetworkSettings.Controls.Add(Me.Label25)
        Me.gb_NetworkSettings.Controls.Add(Me.Label20)
        Me.gb_NetworkSettings.Controls.Add(Me.Label18)
        Me.gb_NetworkSettings.Location = New System.Drawing.Point(16, 54)
        Me.gb_NetworkSettings.Name = "gb_NetworkSettings"
        Me.gb_NetworkSettings.Size = New System.Drawing.Size(261, 143)
        Me.gb_NetworkSettings.TabIndex = 26
        Me.gb_NetworkSettings.TabStop = False
        Me.gb_NetworkSettings.Text = "Network Settings"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(9, 42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(245, 1)
        Me.Panel3.TabIndex = 29
        '
        'cmd_NetworkSettings
        '
        Me.cmd_NetworkSettings.Location = New System.Drawing.Point(180, 114)
        Me.cmd_NetworkSettings.Name = "cmd_NetworkSettings"
        Me.cmd_NetworkSettings.Size = New System.Drawing.Size(75, 23)
        Me.cmd_NetworkSettings.TabIndex = 28
        Me.cmd_NetworkSettings.Text = "Change"
        Me.cmd_NetworkSettings.UseVisualStyleBackColor = True
        '
        'lbl_DHCP_YesNo
        '
        Me.lbl_DHCP_YesNo.AutoSize = True
        Me.lbl_DHCP_YesNo.Location = New System.Drawing.Point(139, 88)
        Me.lbl_DHCP_YesNo.Name = "lbl_DHCP_YesNo"
        Me.lbl_DHCP_YesNo.Size = New System.Drawing.Size(44, 13)
        Me.lbl_DHCP_YesNo.TabIndex = 7
        Me.lbl_DHCP_YesNo.Text = "Yes/No"
        '
        'lbl_HardCodedIP_Mask
        '
        Me.lbl_HardCodedIP_Mask.AutoSize = True
        Me.lbl_HardCodedIP_Mask.Location = New System.Drawing.Point(139, 67)
        Me.lbl_HardCodedIP_Mask.Name = "lbl_HardCodedIP_Mask"
        Me.lbl_HardCodedIP_Mask.Size = New System.Drawing.Size(76, 13)
        Me.lbl_HardCodedIP_Mask.TabIndex = 6
        Me.lbl_HardCodedIP_Mask.Text = "xxx.xxx.xxx.xxx"
        '
        'lbl_HardCodeIP_Address
        '
        Me.lbl_HardCodeIP_Address.AutoSize = True
        Me.lbl_HardCodeIP_Address.Location = New System.Drawing.Point(139, 46)
        Me.lbl_HardCodeIP_Address.Name = "lbl_HardCodeIP_Address"
        Me.lbl_HardCodeIP_Address.Size = New System.Drawing.Size(76, 13)
        Me.lbl_HardCodeIP_Address.TabIndex = 5
        Me.lbl_HardCodeIP_Address.Text = "xxx.xxx.xxx.xxx"
        '
        'lbl_IP_Address
        '
        Me.lbl_IP_Address.AutoSize = True
        Me.lbl_IP_Address.Location = New System.Drawing.Point(139, 25)
        Me.lbl_IP_Address.Name = "lbl_IP_Address"
        Me.lbl_IP_Address.Size = New System.Drawing.Size(76, 13)
        Me.lbl_IP_Address.TabIndex = 4
        Me.lbl_IP_Address.Text = "xxx.xxx.xxx.xxx"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "DHCP for IP address"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Hard-coded IP mask"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Hard-coded IP Address"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "IP Address"
        '
        'gb_TimeAndLocation
        '
        Me.gb_TimeAndLocation.Controls.Add(Me.Panel1)
        Me.gb_TimeAndLocation.Controls.Add(Me.Label19)
        Me.gb_TimeAndLocation.Controls.Add(Me.lbl_LongLat)
        Me.gb_TimeAndLocation.Controls.Add(Me.lbl_DaylightSavings)
        Me.gb_TimeAndLocation.Controls.Add(Me.lbl_TimeZone)
        Me.gb_TimeAndLocation.Controls.Add(Me.cmd_TimeAndLocationSettings)
        Me.gb_TimeAndLocation.Controls.Add(Me.Label14)
        Me.gb_TimeAndLocation.Controls.Add(Me.Label13)
        Me.gb_TimeAndLocation.Controls.Add(Me.Label12)
        Me.gb_TimeAndLocation.Controls.Add(Me.Label11)
        Me.gb_TimeAndLocation.Controls.Add(Me.cmd_TimeServer)
        Me.gb_TimeAndLocation.Controls.Add(Me.lbl_TimeServer)
        Me.gb_TimeAndLocation.Location = New System.Drawing.Point(16, 222)
        Me.gb_TimeAndLocation.Name = "gb_TimeAndLocation"
        Me.gb_TimeAndLocation.Size = New System.Drawing.Size(291, 175)
        Me.gb_TimeAndLocation.TabIndex = 25
        Me.gb_TimeAndLocation.TabStop = False
        Me.gb_TimeAndLocation.Text = "Time and Location"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(6, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(279, 1)
        Me.Panel1.TabIndex = 26
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(279, 1)
        Me.Panel2.TabIndex = 27
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(98, 118)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 13)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "30/04/2012,  15:47"
        '
        'lbl_LongLat
        '
        Me.lbl_LongLat.AutoSize = True
        Me.lbl_LongLat.Location = New System.Drawing.Point(98, 139)
        Me.lbl_LongLat.Name = "lbl_LongLat"
        Me.lbl_LongLat.Size = New System.Drawing.Size(83, 13)
        Me.lbl_LongLat.TabIndex = 27
        Me.lbl_LongLat.Text = "52 40`N 5 10`W"
        '
        'lbl_DaylightSavings
        '
        Me.lbl_DaylightSavings.AutoSize = True
        Me.lbl_DaylightSavings.Location = New System.Drawing.Point(98, 97)
        Me.lbl_DaylightSavings.Name = "lbl_DaylightSavings"
        Me.lbl_DaylightSavings.Size = New System.Drawing.Size(75, 13)
        Me.lbl_DaylightSavings.TabIndex = 27
        Me.lbl_DaylightSavings.Text = "Automatic, US"
        '
        'lbl_TimeZone
        '
        Me.lbl_TimeZone.AutoSize = True
        Me.lbl_TimeZone.Location = New System.Drawing.Point(98, 76)
        Me.lbl_TimeZone.Name = "lbl_TimeZone"
        Me.lbl_TimeZone.Size = New System.Drawing.Size(60, 13)
        Me.lbl_TimeZone.TabIndex = 26
        Me.lbl_TimeZone.Text = "0 Universal"
        '
        'cmd_TimeAndLocationSettings
        '
        Me.cmd_TimeAndLocationSettings.Location = New System.Drawing.Point(210, 147)
        Me.cmd_TimeAndLocationSettings.Name = "cmd_TimeAndLocationSettings"
        Me.cmd_TimeAndLocationSettings.Size = New System.Drawing.Size(75, 22)
        Me.cmd_TimeAndLocationSettings.TabIndex = 25
        Me.cmd_TimeAndLocationSettings.Text = "Change"
        Me.cmd_TimeAndLocationSettings.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 139)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Location"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Date and Time"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Daylight Saving"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Time Zone"
        '
        'cmd_TimeServer
        '
        Me.cmd_TimeServer.Location = New System.Drawing.Point(210, 24)
        Me.cmd_TimeServer.Name = "cmd_TimeServer"
        Me.cmd_TimeServer.Size = New System.Drawing.Size(75, 22)
        Me.cmd_TimeServer.TabIndex = 20
        Me.cmd_TimeServer.Text = "Change"
        Me.cmd_TimeServer.UseVisualStyleBackColor = True
        '
        'lbl_TimeServer
        '
        Me.lbl_TimeServer.AutoSize = True
        Me.lbl_TimeServer.Location = New System.Drawing.Point(15, 29)
        Me.lbl_TimeServer.Name = "lbl_TimeServer"
        Me.lbl_TimeServer.Size = New System.Drawing.Size(151, 13)
        Me.lbl_TimeServer.TabIndex = 19
        Me.lbl_TimeServer.Text = "Time Server  000.000.000.000"
        '
        'gb_BACnet
        '
        Me.gb_BACnet.Controls.Add(Me.Label10)
        Me.gb_BACnet.Controls.Add(Me.Label9)
        Me.gb_BACnet.Controls.Add(Me.Label8)
        Me.gb_BACnet.Controls.Add(Me.Label7)
        Me.gb_BACnet.Controls.Add(Me.cmd_BACnetSettings)
        Me.gb_BACnet.Controls.Add(Me.lbl_BACnet_ID)
        Me.gb_BACnet.Controls.Add(Me.lbl_BACnet_Over)
        Me.gb_BACnet.Controls.Add(Me.lbl_BACnet_LearnAs)
        Me.gb_BACnet.Controls.Add(Me.lbl_BACnet_Proritiy)
        Me.gb_BACnet.Location = New System.Drawing.Point(283, 54)
        Me.gb_BACnet.Name = "gb_BACnet"
        Me.gb_BACnet.Size = New System.Drawing.Size(198, 143)
        Me.gb_BACnet.TabIndex = 24
        Me.gb_BACnet.TabStop = False
        Me.gb_BACnet.Text = "BACnet Setup"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "BACnet Learn as"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "BACnet priority"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "BACnet ID"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "BACnet over "
        '
        'cmd_BACnetSettings
        '
        Me.cmd_BACnetSettings.Location = New System.Drawing.Point(117, 110)
        Me.cmd_BACnetSettings.Name = "cmd_BACnetSettings"
        Me.cmd_BACnetSettings.Size = New System.Drawing.Size(75, 23)
        Me.cmd_BACnetSettings.TabIndex = 22
        Me.cmd_BACnetSettings.Text = "Change"
        Me.cmd_BACnetSettings.UseVisualStyleBackColor = True
        '
        'lbl_BACnet_ID
        '
        Me.lbl_BACnet_ID.AutoSize = True
        Me.lbl_BACnet_ID.Location = New System.Drawing.Point(106, 45)
        Me.lbl_BACnet_ID.Name = "lbl_BACnet_ID"
        Me.lbl_BACnet_ID.Size = New System.Drawing.Size(49, 13)
        Me.lbl_BACnet_ID.TabIndex = 23
        Me.lbl_BACnet_ID.Text = "XXXXXX"
        '
        'lbl_BACnet_Over
        '
        Me.lbl_BACnet_Over.AutoSize = True
        Me.lbl_BACnet_Over.Location = New System.Drawing.Point(106, 24)
        Me.lbl_BACnet_Over.Name = "lbl_BACnet_Over"
        Me.lbl_BACnet_Over.Size = New System.Drawing.Size(49, 13)
        Me.lbl_BACnet_Over.TabIndex = 16
        Me.lbl_BACnet_Over.Text = "XXXXXX"
        '
        'lbl_BACnet_LearnAs
        '
        Me.lbl_BACnet_LearnAs.AutoSize = True
        Me.lbl_BACnet_LearnAs.Location = New System.Drawing.Point(106, 87)
        Me.lbl_BACnet_LearnAs.Name = "lbl_BACnet_LearnAs"
        Me.lbl_BACnet_LearnAs.Size = New System.Drawing.Size(20, 13)
        Me.lbl_BACnet_LearnAs.TabIndex = 17
        Me.lbl_BACnet_LearnAs.Text = "X0"
        '
        'lbl_BACnet_Proritiy
        '
        Me.lbl_BACnet_Proritiy.AutoSize = True
        Me.lbl_BACnet_Proritiy.Location = New System.Drawing.Point(106, 66)
        Me.lbl_BACnet_Proritiy.Name = "lbl_BACnet_Proritiy"
        Me.lbl_BACnet_Proritiy.Size = New System.Drawing.Size(24, 13)
        Me.lbl_BACnet_Proritiy.TabIndex = 18
        Me.lbl_BACnet_Proritiy.Text = "XX "
        '
        'cmd_ChangeHostName
        '
        Me.cmd_ChangeHostName.Location = New System.Drawing.Point(160, 16)
        Me.cmd_ChangeHostName.Name = "cmd_ChangeHostName"
        Me.cmd_ChangeHostName.Size = New System.Drawing.Size(75, 22)
        Me.cmd_ChangeHostName.TabIndex = 21
        Me.cmd_ChangeHostName.Text = "Change"
        Me.cmd_ChangeHostName.UseVisualStyleBackColor = True
        '
        'lbl_HostName
        '
        Me.lbl_HostName.AutoSize = True
        Me.lbl_HostName.Location = New System.Drawing.Point(13, 20)
        Me.lbl_HostName.Name = "lbl_HostName"
        Me.lbl_HostName.Size = New System.Drawing.Size(141, 13)
        Me.lbl_HostName.TabIndex = 14
        Me.lbl_HostName.Text = "Host Name - 123456789012"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pan_Events)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(840, 407)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Schedule Events"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmd_CompareFiles)
        Me.TabPage2.Controls.Add(Me.tb_Diff1)
        Me.TabPage2.Controls.Add(Me.tb_FileName2)
        Me.TabPage2.Controls.Add(Me.tb_FileName1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(840, 407)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "File Compare"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmd_CompareFiles
        '
        Me.cmd_CompareFiles.Location = New System.Drawing.Point(29, 14)
        Me.cmd_CompareFiles.Name = "cmd_CompareFiles"
        Me.cmd_CompareFiles.Size = New System.Drawing.Size(112, 23)
        Me.cmd_CompareFiles.TabIndex = 4
        Me.cmd_CompareFiles.Text = "Compare Files"
        Me.cmd_CompareFiles.UseVisualStyleBackColor = True
        '
        'tb_Diff1
        '
        Me.tb_Diff1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Diff1.Location = New System.Drawing.Point(29, 69)
        Me.tb_Diff1.Multiline = True
        Me.tb_Diff1.Name = "tb_Diff1"
        Me.tb_Diff1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tb_Diff1.Size = New System.Drawing.Size(346, 244)
        Me.tb_Diff1.TabIndex = 2
        '
        'tb_FileName2
        '
        Me.tb_FileName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_FileName2.Location = New System.Drawing.Point(381, 43)
        Me.tb_FileName2.Name = "tb_FileName2"
        Me.tb_FileName2.Size = New System.Drawing.Size(346, 20)
        Me.tb_FileName2.TabIndex = 1
        '
        'tb_FileName1
        '
        Me.tb_FileName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_FileName1.Location = New System.Drawing.Point(29, 43)
        Me.tb_FileName1.Name = "tb_FileName1"
        Me.tb_FileName1.Size = New System.Drawing.Size(346, 20)
        Me.tb_FileName1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tbFTP_Output)
        Me.TabPage3.Controls.Add(Me.cmdConnect)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(840, 407)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.ListBox1)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.cmd_RunFTP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(840, 407)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "FTP Command Promt"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(564, 189)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Test"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(591, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(176, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "ShowTime"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(390, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"Item 1"})
        Me.ListBox1.Location = New System.Drawing.Point(263, 222)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(343, 73)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Find IPs"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmd_RunFTP
        '
        Me.cmd_RunFTP.Location = New System.Drawing.Point(73, 51)
        Me.cmd_RunFTP.Name = "cmd_RunFTP"
        Me.cmd_RunFTP.Size = New System.Drawing.Size(75, 23)
        Me.cmd_RunFTP.TabIndex = 0
        Me.cmd_RunFTP.Text = "Run"
        Me.cmd_RunFTP.UseVisualStyleBackColor = True
        '
        'cmd_WriteDataToNPC
        '
        Me.cmd_WriteDataToNPC.Enabled = False
        Me.cmd_WriteDataToNPC.Location = New System.Drawing.Point(139, 27)
        Me.cmd_WriteDataToNPC.Name = "cmd_WriteDataToNPC"
        Me.cmd_WriteDataToNPC.Size = New System.Drawing.Size(117, 23)
        Me.cmd_WriteDataToNPC.TabIndex = 11
        Me.cmd_WriteDataToNPC.Text = "Write Data To NPC"
        Me.cmd_WriteDataToNPC.UseVisualStyleBackColor = True
        '
        'cmd_GetDataFromNPC
        '
        Me.cmd_GetDataFromNPC.Location = New System.Drawing.Point(16, 27)
        Me.cmd_GetDataFromNPC.Name = "cmd_GetDataFromNPC"
        Me.cmd_GetDataFromNPC.Size = New System.Drawing.Size(117, 23)
        Me.cmd_GetDataFromNPC.TabIndex = 10
        Me.cmd_GetDataFromNPC.Text = "Get Data From NPC"
        Me.cmd_GetDataFromNPC.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(895, 24)
        Me.MenuStrip2.TabIndex = 10
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToFileToolStripMenuItem, Me.LoadFromFileToolStripMenuItem, Me.ToolStripSeparator2, Me.LoadDemoToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        Me.SaveToFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToFileToolStripMenuItem.Text = "Save To File"
        '
        'LoadFromFileToolStripMenuItem
        '
        Me.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem"
        Me.LoadFromFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadFromFileToolStripMenuItem.Text = "Load From File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'LoadDemoToolStripMenuItem
        '
        Me.LoadDemoToolStripMenuItem.Name = "LoadDemoToolStripMenuItem"
        Me.LoadDemoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadDemoToolStripMenuItem.Text = "Load Demo"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IPAddressToolStripMenuItem, Me.CheckCommsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'IPAddressToolStripMenuItem
        '
        Me.IPAddressToolStripMenuItem.Name = "IPAddressToolStripMenuItem"
        Me.IPAddressToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IPAddressToolStripMenuItem.Text = "IP Address"
        '
        'CheckCommsToolStripMenuItem
        '
        Me.CheckCommsToolStripMenuItem.Name = "CheckCommsToolStripMenuItem"
        Me.CheckCommsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CheckCommsToolStripMenuItem.Text = "Check Comms"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(365, 330)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(150, 35)
        Me.cmdStart.TabIndex = 12
        Me.cmdStart.Text = "START"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'SplashScreen
        '
        Me.SplashScreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplashScreen.Image = My.Resources.Resources.QSNet_Config
        Me.SplashScreen.Location = New System.Drawing.Point(0, 0)
        Me.SplashScreen.Name = "SplashScreen"
        Me.SplashScreen.Size = New System.Drawing.Size(895, 513)
        Me.SplashScreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SplashScreen.TabIndex = 13
        Me.SplashScreen.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_SoftwareVersion})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 491)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(895, 22)
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_SoftwareVersion
        '
        Me.lbl_SoftwareVersion.Name = "lbl_SoftwareVersion"
        Me.lbl_SoftwareVersion.Size = New System.Drawing.Size(849, 17)
        Me.lbl_SoftwareVersion.Spring = True
        Me.lbl_SoftwareVersion.Text = "Version 1.0.0.x"
        Me.lbl_SoftwareVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 513)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cmd_WriteDataToNPC)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.cmd_GetDataFromNPC)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.SplashScreen)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.TabControl1.ResumeLayout(False)
        Me.tp_Settings.ResumeLayout(False)
        Me.tp_Settings.PerformLayout()
        Me.gb_NetworkSettings.ResumeLayout(False)
        Me.gb_NetworkSettings.PerformLayout()
        Me.gb_TimeAndLocation.ResumeLayout(False)
        Me.gb_TimeAndLocation.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gb_BACnet.ResumeLayout(False)
        Me.gb_BACnet.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        CType(Me.SplashScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents tbFTP_Output As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pan_Events As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents tb_Diff1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_FileName2 As System.Windows.Forms.TextBox
    Friend WithEvents tb_FileName1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmd_CompareFiles As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmd_RunFTP As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IPAddressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckCommsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tp_Settings As System.Windows.Forms.TabPage
    Friend WithEvents cmd_WriteDataToNPC As System.Windows.Forms.Button
    Friend WithEvents cmd_GetDataFromNPC As System.Windows.Forms.Button
    Friend WithEvents lbl_HostName As System.Windows.Forms.Label
    Friend WithEvents lbl_BACnet_Proritiy As System.Windows.Forms.Label
    Friend WithEvents lbl_BACnet_LearnAs As System.Windows.Forms.Label
    Friend WithEvents lbl_BACnet_Over As System.Windows.Forms.Label
    Friend WithEvents lbl_TimeServer As System.Windows.Forms.Label
    Friend WithEvents cmd_TimeServer As System.Windows.Forms.Button
    Friend WithEvents cmd_ChangeHostName As System.Windows.Forms.Button
    Friend WithEvents cmd_BACnetSettings As System.Windows.Forms.Button
    Friend WithEvents lbl_BACnet_ID As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadDemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gb_BACnet As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents gb_TimeAndLocation As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_DaylightSavings As System.Windows.Forms.Label
    Friend WithEvents lbl_TimeZone As System.Windows.Forms.Label
    Friend WithEvents cmd_TimeAndLocationSettings As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_LongLat As System.Windows.Forms.Label
    Friend WithEvents gb_NetworkSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_DHCP_YesNo As System.Windows.Forms.Label
    Friend WithEvents lbl_HardCodedIP_Mask As System.Windows.Forms.Label
    Friend WithEvents lbl_HardCodeIP_Address As System.Windows.Forms.Label
    Friend WithEvents lbl_IP_Address As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmd_NetworkSettings As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents SplashScreen As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_SoftwareVersion As System.Windows.Forms.ToolStripStatusLabel

End Class
