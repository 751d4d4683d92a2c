<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputType_Dialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.rb_DMX_Output = New System.Windows.Forms.RadioButton
        Me.rb_LN_Input = New System.Windows.Forms.RadioButton
        Me.rb_ConnectRooms = New System.Windows.Forms.RadioButton
        Me.rb_SeparateRooms = New System.Windows.Forms.RadioButton
        Me.rb_LumaNetPreset = New System.Windows.Forms.RadioButton
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.tp_OutputType = New System.Windows.Forms.TabPage
        Me.tp_EventType = New System.Windows.Forms.TabPage
        Me.pan_BeforeAfter = New System.Windows.Forms.Panel
        Me.rb_After = New System.Windows.Forms.RadioButton
        Me.rb_Before = New System.Windows.Forms.RadioButton
        Me.rb_Dark = New System.Windows.Forms.RadioButton
        Me.rb_Sunset = New System.Windows.Forms.RadioButton
        Me.rb_Sunrise = New System.Windows.Forms.RadioButton
        Me.rb_Dawn = New System.Windows.Forms.RadioButton
        Me.rb_LocalTime = New System.Windows.Forms.RadioButton
        Me.tp_Time = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nud_Mins = New System.Windows.Forms.NumericUpDown
        Me.nud_Hours = New System.Windows.Forms.NumericUpDown
        Me.tp_Days = New System.Windows.Forms.TabPage
        Me.chkSaturday = New System.Windows.Forms.CheckBox
        Me.chkFriday = New System.Windows.Forms.CheckBox
        Me.chkThursday = New System.Windows.Forms.CheckBox
        Me.chkWednesday = New System.Windows.Forms.CheckBox
        Me.chkTuesday = New System.Windows.Forms.CheckBox
        Me.chkMonday = New System.Windows.Forms.CheckBox
        Me.chkSunday = New System.Windows.Forms.CheckBox
        Me.tp_Action = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.nud_Switch = New System.Windows.Forms.NumericUpDown
        Me.nud_Address = New System.Windows.Forms.NumericUpDown
        Me.tp_ShowAllData = New System.Windows.Forms.TabPage
        Me.lblNexit = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblHrs = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbldata2 = New System.Windows.Forms.Label
        Me.lbldata1 = New System.Windows.Forms.Label
        Me.lbllen = New System.Windows.Forms.Label
        Me.lbltoport = New System.Windows.Forms.Label
        Me.lbltodevice = New System.Windows.Forms.Label
        Me.lbldaymask = New System.Windows.Forms.Label
        Me.lblttype = New System.Windows.Forms.Label
        Me.lblflag = New System.Windows.Forms.Label
        Me.lbletype = New System.Windows.Forms.Label
        Me.lblMins = New System.Windows.Forms.Label
        Me.lblWday = New System.Windows.Forms.Label
        Me.lblSeconds = New System.Windows.Forms.Label
        Me.lblRuntime = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.tp_OutputType.SuspendLayout()
        Me.tp_EventType.SuspendLayout()
        Me.pan_BeforeAfter.SuspendLayout()
        Me.tp_Time.SuspendLayout()
        CType(Me.nud_Mins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_Days.SuspendLayout()
        Me.tp_Action.SuspendLayout()
        CType(Me.nud_Switch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Address, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_ShowAllData.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(235, 178)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'rb_DMX_Output
        '
        Me.rb_DMX_Output.AutoSize = True
        Me.rb_DMX_Output.Enabled = False
        Me.rb_DMX_Output.Location = New System.Drawing.Point(6, 6)
        Me.rb_DMX_Output.Name = "rb_DMX_Output"
        Me.rb_DMX_Output.Size = New System.Drawing.Size(84, 17)
        Me.rb_DMX_Output.TabIndex = 1
        Me.rb_DMX_Output.TabStop = True
        Me.rb_DMX_Output.Text = "DMX Output"
        Me.rb_DMX_Output.UseVisualStyleBackColor = True
        '
        'rb_LN_Input
        '
        Me.rb_LN_Input.AutoSize = True
        Me.rb_LN_Input.Enabled = False
        Me.rb_LN_Input.Location = New System.Drawing.Point(6, 23)
        Me.rb_LN_Input.Name = "rb_LN_Input"
        Me.rb_LN_Input.Size = New System.Drawing.Size(65, 17)
        Me.rb_LN_Input.TabIndex = 2
        Me.rb_LN_Input.TabStop = True
        Me.rb_LN_Input.Text = "LN input"
        Me.rb_LN_Input.UseVisualStyleBackColor = True
        '
        'rb_ConnectRooms
        '
        Me.rb_ConnectRooms.AutoSize = True
        Me.rb_ConnectRooms.Enabled = False
        Me.rb_ConnectRooms.Location = New System.Drawing.Point(6, 40)
        Me.rb_ConnectRooms.Name = "rb_ConnectRooms"
        Me.rb_ConnectRooms.Size = New System.Drawing.Size(101, 17)
        Me.rb_ConnectRooms.TabIndex = 3
        Me.rb_ConnectRooms.TabStop = True
        Me.rb_ConnectRooms.Text = "Connect Rooms"
        Me.rb_ConnectRooms.UseVisualStyleBackColor = True
        '
        'rb_SeparateRooms
        '
        Me.rb_SeparateRooms.AutoSize = True
        Me.rb_SeparateRooms.Enabled = False
        Me.rb_SeparateRooms.Location = New System.Drawing.Point(6, 57)
        Me.rb_SeparateRooms.Name = "rb_SeparateRooms"
        Me.rb_SeparateRooms.Size = New System.Drawing.Size(104, 17)
        Me.rb_SeparateRooms.TabIndex = 4
        Me.rb_SeparateRooms.TabStop = True
        Me.rb_SeparateRooms.Text = "Separate Rooms"
        Me.rb_SeparateRooms.UseVisualStyleBackColor = True
        '
        'rb_LumaNetPreset
        '
        Me.rb_LumaNetPreset.AutoSize = True
        Me.rb_LumaNetPreset.Location = New System.Drawing.Point(6, 74)
        Me.rb_LumaNetPreset.Name = "rb_LumaNetPreset"
        Me.rb_LumaNetPreset.Size = New System.Drawing.Size(106, 17)
        Me.rb_LumaNetPreset.TabIndex = 5
        Me.rb_LumaNetPreset.TabStop = True
        Me.rb_LumaNetPreset.Text = "LumaNET Preset"
        Me.rb_LumaNetPreset.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tp_OutputType)
        Me.TabControl.Controls.Add(Me.tp_EventType)
        Me.TabControl.Controls.Add(Me.tp_Time)
        Me.TabControl.Controls.Add(Me.tp_Days)
        Me.TabControl.Controls.Add(Me.tp_Action)
        Me.TabControl.Controls.Add(Me.tp_ShowAllData)
        Me.TabControl.Location = New System.Drawing.Point(12, 12)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(369, 157)
        Me.TabControl.TabIndex = 6
        '
        'tp_OutputType
        '
        Me.tp_OutputType.Controls.Add(Me.rb_DMX_Output)
        Me.tp_OutputType.Controls.Add(Me.rb_LumaNetPreset)
        Me.tp_OutputType.Controls.Add(Me.rb_LN_Input)
        Me.tp_OutputType.Controls.Add(Me.rb_SeparateRooms)
        Me.tp_OutputType.Controls.Add(Me.rb_ConnectRooms)
        Me.tp_OutputType.Location = New System.Drawing.Point(4, 22)
        Me.tp_OutputType.Name = "tp_OutputType"
        Me.tp_OutputType.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_OutputType.Size = New System.Drawing.Size(361, 131)
        Me.tp_OutputType.TabIndex = 0
        Me.tp_OutputType.Text = "OutputType"
        Me.tp_OutputType.UseVisualStyleBackColor = True
        '
        'tp_EventType
        '
        Me.tp_EventType.Controls.Add(Me.pan_BeforeAfter)
        Me.tp_EventType.Controls.Add(Me.rb_Dark)
        Me.tp_EventType.Controls.Add(Me.rb_Sunset)
        Me.tp_EventType.Controls.Add(Me.rb_Sunrise)
        Me.tp_EventType.Controls.Add(Me.rb_Dawn)
        Me.tp_EventType.Controls.Add(Me.rb_LocalTime)
        Me.tp_EventType.Location = New System.Drawing.Point(4, 22)
        Me.tp_EventType.Name = "tp_EventType"
        Me.tp_EventType.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_EventType.Size = New System.Drawing.Size(361, 131)
        Me.tp_EventType.TabIndex = 1
        Me.tp_EventType.Text = "Event Type"
        Me.tp_EventType.UseVisualStyleBackColor = True
        '
        'pan_BeforeAfter
        '
        Me.pan_BeforeAfter.Controls.Add(Me.rb_After)
        Me.pan_BeforeAfter.Controls.Add(Me.rb_Before)
        Me.pan_BeforeAfter.Location = New System.Drawing.Point(144, 40)
        Me.pan_BeforeAfter.Name = "pan_BeforeAfter"
        Me.pan_BeforeAfter.Size = New System.Drawing.Size(84, 52)
        Me.pan_BeforeAfter.TabIndex = 5
        Me.pan_BeforeAfter.Visible = False
        '
        'rb_After
        '
        Me.rb_After.AutoSize = True
        Me.rb_After.Location = New System.Drawing.Point(3, 26)
        Me.rb_After.Name = "rb_After"
        Me.rb_After.Size = New System.Drawing.Size(47, 17)
        Me.rb_After.TabIndex = 1
        Me.rb_After.TabStop = True
        Me.rb_After.Text = "After"
        Me.rb_After.UseVisualStyleBackColor = True
        '
        'rb_Before
        '
        Me.rb_Before.AutoSize = True
        Me.rb_Before.Location = New System.Drawing.Point(3, 3)
        Me.rb_Before.Name = "rb_Before"
        Me.rb_Before.Size = New System.Drawing.Size(56, 17)
        Me.rb_Before.TabIndex = 0
        Me.rb_Before.TabStop = True
        Me.rb_Before.Text = "Before"
        Me.rb_Before.UseVisualStyleBackColor = True
        '
        'rb_Dark
        '
        Me.rb_Dark.AutoSize = True
        Me.rb_Dark.Location = New System.Drawing.Point(6, 74)
        Me.rb_Dark.Name = "rb_Dark"
        Me.rb_Dark.Size = New System.Drawing.Size(48, 17)
        Me.rb_Dark.TabIndex = 4
        Me.rb_Dark.Text = "Dark"
        Me.rb_Dark.UseVisualStyleBackColor = True
        '
        'rb_Sunset
        '
        Me.rb_Sunset.AutoSize = True
        Me.rb_Sunset.Location = New System.Drawing.Point(6, 57)
        Me.rb_Sunset.Name = "rb_Sunset"
        Me.rb_Sunset.Size = New System.Drawing.Size(58, 17)
        Me.rb_Sunset.TabIndex = 3
        Me.rb_Sunset.Text = "Sunset"
        Me.rb_Sunset.UseVisualStyleBackColor = True
        '
        'rb_Sunrise
        '
        Me.rb_Sunrise.AutoSize = True
        Me.rb_Sunrise.Location = New System.Drawing.Point(6, 40)
        Me.rb_Sunrise.Name = "rb_Sunrise"
        Me.rb_Sunrise.Size = New System.Drawing.Size(60, 17)
        Me.rb_Sunrise.TabIndex = 2
        Me.rb_Sunrise.Text = "Sunrise"
        Me.rb_Sunrise.UseVisualStyleBackColor = True
        '
        'rb_Dawn
        '
        Me.rb_Dawn.AutoSize = True
        Me.rb_Dawn.Location = New System.Drawing.Point(6, 23)
        Me.rb_Dawn.Name = "rb_Dawn"
        Me.rb_Dawn.Size = New System.Drawing.Size(53, 17)
        Me.rb_Dawn.TabIndex = 1
        Me.rb_Dawn.Text = "Dawn"
        Me.rb_Dawn.UseVisualStyleBackColor = True
        '
        'rb_LocalTime
        '
        Me.rb_LocalTime.AutoSize = True
        Me.rb_LocalTime.Checked = True
        Me.rb_LocalTime.Location = New System.Drawing.Point(6, 6)
        Me.rb_LocalTime.Name = "rb_LocalTime"
        Me.rb_LocalTime.Size = New System.Drawing.Size(77, 17)
        Me.rb_LocalTime.TabIndex = 0
        Me.rb_LocalTime.TabStop = True
        Me.rb_LocalTime.Text = "Local Time"
        Me.rb_LocalTime.UseVisualStyleBackColor = True
        '
        'tp_Time
        '
        Me.tp_Time.Controls.Add(Me.Label2)
        Me.tp_Time.Controls.Add(Me.Label1)
        Me.tp_Time.Controls.Add(Me.nud_Mins)
        Me.tp_Time.Controls.Add(Me.nud_Hours)
        Me.tp_Time.Location = New System.Drawing.Point(4, 22)
        Me.tp_Time.Name = "tp_Time"
        Me.tp_Time.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Time.Size = New System.Drawing.Size(361, 131)
        Me.tp_Time.TabIndex = 2
        Me.tp_Time.Text = "Time"
        Me.tp_Time.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(85, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Mins"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(85, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Hours"
        '
        'nud_Mins
        '
        Me.nud_Mins.Location = New System.Drawing.Point(28, 70)
        Me.nud_Mins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_Mins.Name = "nud_Mins"
        Me.nud_Mins.Size = New System.Drawing.Size(51, 20)
        Me.nud_Mins.TabIndex = 1
        '
        'nud_Hours
        '
        Me.nud_Hours.Location = New System.Drawing.Point(28, 44)
        Me.nud_Hours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nud_Hours.Name = "nud_Hours"
        Me.nud_Hours.Size = New System.Drawing.Size(51, 20)
        Me.nud_Hours.TabIndex = 0
        '
        'tp_Days
        '
        Me.tp_Days.Controls.Add(Me.chkSaturday)
        Me.tp_Days.Controls.Add(Me.chkFriday)
        Me.tp_Days.Controls.Add(Me.chkThursday)
        Me.tp_Days.Controls.Add(Me.chkWednesday)
        Me.tp_Days.Controls.Add(Me.chkTuesday)
        Me.tp_Days.Controls.Add(Me.chkMonday)
        Me.tp_Days.Controls.Add(Me.chkSunday)
        Me.tp_Days.Location = New System.Drawing.Point(4, 22)
        Me.tp_Days.Name = "tp_Days"
        Me.tp_Days.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Days.Size = New System.Drawing.Size(361, 131)
        Me.tp_Days.TabIndex = 3
        Me.tp_Days.Text = "Days"
        Me.tp_Days.UseVisualStyleBackColor = True
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoSize = True
        Me.chkSaturday.Location = New System.Drawing.Point(6, 108)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(68, 17)
        Me.chkSaturday.TabIndex = 6
        Me.chkSaturday.Text = "Saturday"
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoSize = True
        Me.chkFriday.Location = New System.Drawing.Point(6, 91)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(54, 17)
        Me.chkFriday.TabIndex = 5
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoSize = True
        Me.chkThursday.Location = New System.Drawing.Point(6, 74)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(70, 17)
        Me.chkThursday.TabIndex = 4
        Me.chkThursday.Text = "Thursday"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoSize = True
        Me.chkWednesday.Location = New System.Drawing.Point(6, 57)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(83, 17)
        Me.chkWednesday.TabIndex = 3
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoSize = True
        Me.chkTuesday.Location = New System.Drawing.Point(6, 40)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(67, 17)
        Me.chkTuesday.TabIndex = 2
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.AutoSize = True
        Me.chkMonday.Location = New System.Drawing.Point(6, 23)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(64, 17)
        Me.chkMonday.TabIndex = 1
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkSunday
        '
        Me.chkSunday.AutoSize = True
        Me.chkSunday.Location = New System.Drawing.Point(6, 6)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(62, 17)
        Me.chkSunday.TabIndex = 0
        Me.chkSunday.Text = "Sunday"
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'tp_Action
        '
        Me.tp_Action.Controls.Add(Me.Label4)
        Me.tp_Action.Controls.Add(Me.Label3)
        Me.tp_Action.Controls.Add(Me.nud_Switch)
        Me.tp_Action.Controls.Add(Me.nud_Address)
        Me.tp_Action.Location = New System.Drawing.Point(4, 22)
        Me.tp_Action.Name = "tp_Action"
        Me.tp_Action.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Action.Size = New System.Drawing.Size(361, 131)
        Me.tp_Action.TabIndex = 4
        Me.tp_Action.Text = "Action"
        Me.tp_Action.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(76, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Switch Number"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(76, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Address"
        '
        'nud_Switch
        '
        Me.nud_Switch.Location = New System.Drawing.Point(7, 33)
        Me.nud_Switch.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_Switch.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Switch.Name = "nud_Switch"
        Me.nud_Switch.Size = New System.Drawing.Size(63, 20)
        Me.nud_Switch.TabIndex = 1
        Me.nud_Switch.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Address
        '
        Me.nud_Address.Location = New System.Drawing.Point(7, 7)
        Me.nud_Address.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nud_Address.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Address.Name = "nud_Address"
        Me.nud_Address.Size = New System.Drawing.Size(63, 20)
        Me.nud_Address.TabIndex = 0
        Me.nud_Address.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tp_ShowAllData
        '
        Me.tp_ShowAllData.Controls.Add(Me.lblNexit)
        Me.tp_ShowAllData.Controls.Add(Me.Label20)
        Me.tp_ShowAllData.Controls.Add(Me.lblHrs)
        Me.tp_ShowAllData.Controls.Add(Me.Label19)
        Me.tp_ShowAllData.Controls.Add(Me.lbldata2)
        Me.tp_ShowAllData.Controls.Add(Me.lbldata1)
        Me.tp_ShowAllData.Controls.Add(Me.lbllen)
        Me.tp_ShowAllData.Controls.Add(Me.lbltoport)
        Me.tp_ShowAllData.Controls.Add(Me.lbltodevice)
        Me.tp_ShowAllData.Controls.Add(Me.lbldaymask)
        Me.tp_ShowAllData.Controls.Add(Me.lblttype)
        Me.tp_ShowAllData.Controls.Add(Me.lblflag)
        Me.tp_ShowAllData.Controls.Add(Me.lbletype)
        Me.tp_ShowAllData.Controls.Add(Me.lblMins)
        Me.tp_ShowAllData.Controls.Add(Me.lblWday)
        Me.tp_ShowAllData.Controls.Add(Me.lblSeconds)
        Me.tp_ShowAllData.Controls.Add(Me.lblRuntime)
        Me.tp_ShowAllData.Controls.Add(Me.Label17)
        Me.tp_ShowAllData.Controls.Add(Me.Label16)
        Me.tp_ShowAllData.Controls.Add(Me.Label15)
        Me.tp_ShowAllData.Controls.Add(Me.Label14)
        Me.tp_ShowAllData.Controls.Add(Me.Label13)
        Me.tp_ShowAllData.Controls.Add(Me.Label12)
        Me.tp_ShowAllData.Controls.Add(Me.Label11)
        Me.tp_ShowAllData.Controls.Add(Me.Label10)
        Me.tp_ShowAllData.Controls.Add(Me.Label9)
        Me.tp_ShowAllData.Controls.Add(Me.Label8)
        Me.tp_ShowAllData.Controls.Add(Me.Label7)
        Me.tp_ShowAllData.Controls.Add(Me.Label6)
        Me.tp_ShowAllData.Controls.Add(Me.Label5)
        Me.tp_ShowAllData.Location = New System.Drawing.Point(4, 22)
        Me.tp_ShowAllData.Name = "tp_ShowAllData"
        Me.tp_ShowAllData.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_ShowAllData.Size = New System.Drawing.Size(361, 131)
        Me.tp_ShowAllData.TabIndex = 5
        Me.tp_ShowAllData.Text = "Show All Data"
        Me.tp_ShowAllData.UseVisualStyleBackColor = True
        '
        'lblNexit
        '
        Me.lblNexit.AutoSize = True
        Me.lblNexit.Location = New System.Drawing.Point(254, 33)
        Me.lblNexit.Name = "lblNexit"
        Me.lblNexit.Size = New System.Drawing.Size(45, 13)
        Me.lblNexit.TabIndex = 29
        Me.lblNexit.Text = "Label26"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(200, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "nexit"
        '
        'lblHrs
        '
        Me.lblHrs.AutoSize = True
        Me.lblHrs.Location = New System.Drawing.Point(71, 46)
        Me.lblHrs.Name = "lblHrs"
        Me.lblHrs.Size = New System.Drawing.Size(45, 13)
        Me.lblHrs.TabIndex = 27
        Me.lblHrs.Text = "Label26"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 46)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Hrs"
        '
        'lbldata2
        '
        Me.lbldata2.AutoSize = True
        Me.lbldata2.Location = New System.Drawing.Point(254, 72)
        Me.lbldata2.Name = "lbldata2"
        Me.lbldata2.Size = New System.Drawing.Size(45, 13)
        Me.lbldata2.TabIndex = 25
        Me.lbldata2.Text = "Label30"
        '
        'lbldata1
        '
        Me.lbldata1.AutoSize = True
        Me.lbldata1.Location = New System.Drawing.Point(254, 59)
        Me.lbldata1.Name = "lbldata1"
        Me.lbldata1.Size = New System.Drawing.Size(45, 13)
        Me.lbldata1.TabIndex = 24
        Me.lbldata1.Text = "Label29"
        '
        'lbllen
        '
        Me.lbllen.AutoSize = True
        Me.lbllen.Location = New System.Drawing.Point(254, 46)
        Me.lbllen.Name = "lbllen"
        Me.lbllen.Size = New System.Drawing.Size(45, 13)
        Me.lbllen.TabIndex = 23
        Me.lbllen.Text = "Label28"
        '
        'lbltoport
        '
        Me.lbltoport.AutoSize = True
        Me.lbltoport.Location = New System.Drawing.Point(254, 20)
        Me.lbltoport.Name = "lbltoport"
        Me.lbltoport.Size = New System.Drawing.Size(45, 13)
        Me.lbltoport.TabIndex = 22
        Me.lbltoport.Text = "Label27"
        '
        'lbltodevice
        '
        Me.lbltodevice.AutoSize = True
        Me.lbltodevice.Location = New System.Drawing.Point(254, 7)
        Me.lbltodevice.Name = "lbltodevice"
        Me.lbltodevice.Size = New System.Drawing.Size(45, 13)
        Me.lbltodevice.TabIndex = 21
        Me.lbltodevice.Text = "Label26"
        '
        'lbldaymask
        '
        Me.lbldaymask.AutoSize = True
        Me.lbldaymask.Location = New System.Drawing.Point(71, 111)
        Me.lbldaymask.Name = "lbldaymask"
        Me.lbldaymask.Size = New System.Drawing.Size(45, 13)
        Me.lbldaymask.TabIndex = 20
        Me.lbldaymask.Text = "Label25"
        '
        'lblttype
        '
        Me.lblttype.AutoSize = True
        Me.lblttype.Location = New System.Drawing.Point(71, 98)
        Me.lblttype.Name = "lblttype"
        Me.lblttype.Size = New System.Drawing.Size(45, 13)
        Me.lblttype.TabIndex = 19
        Me.lblttype.Text = "Label24"
        '
        'lblflag
        '
        Me.lblflag.AutoSize = True
        Me.lblflag.Location = New System.Drawing.Point(71, 85)
        Me.lblflag.Name = "lblflag"
        Me.lblflag.Size = New System.Drawing.Size(45, 13)
        Me.lblflag.TabIndex = 18
        Me.lblflag.Text = "Label23"
        '
        'lbletype
        '
        Me.lbletype.AutoSize = True
        Me.lbletype.Location = New System.Drawing.Point(71, 72)
        Me.lbletype.Name = "lbletype"
        Me.lbletype.Size = New System.Drawing.Size(45, 13)
        Me.lbletype.TabIndex = 17
        Me.lbletype.Text = "Label22"
        '
        'lblMins
        '
        Me.lblMins.AutoSize = True
        Me.lblMins.Location = New System.Drawing.Point(71, 59)
        Me.lblMins.Name = "lblMins"
        Me.lblMins.Size = New System.Drawing.Size(45, 13)
        Me.lblMins.TabIndex = 16
        Me.lblMins.Text = "Label21"
        '
        'lblWday
        '
        Me.lblWday.AutoSize = True
        Me.lblWday.Location = New System.Drawing.Point(71, 33)
        Me.lblWday.Name = "lblWday"
        Me.lblWday.Size = New System.Drawing.Size(45, 13)
        Me.lblWday.TabIndex = 15
        Me.lblWday.Text = "Label20"
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Location = New System.Drawing.Point(71, 20)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(45, 13)
        Me.lblSeconds.TabIndex = 14
        Me.lblSeconds.Text = "Label19"
        '
        'lblRuntime
        '
        Me.lblRuntime.AutoSize = True
        Me.lblRuntime.Location = New System.Drawing.Point(71, 7)
        Me.lblRuntime.Name = "lblRuntime"
        Me.lblRuntime.Size = New System.Drawing.Size(45, 13)
        Me.lblRuntime.TabIndex = 13
        Me.lblRuntime.Text = "Label18"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(200, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "data2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(200, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "data1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(200, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "len"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(200, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "toport"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(200, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "todevice"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 111)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "daymask"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "ttype"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "flag"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "etype"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Mins"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Wday"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Seconds"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Runtime"
        '
        'OutputType_Dialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(393, 219)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutputType_Dialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scheduled Event Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.tp_OutputType.ResumeLayout(False)
        Me.tp_OutputType.PerformLayout()
        Me.tp_EventType.ResumeLayout(False)
        Me.tp_EventType.PerformLayout()
        Me.pan_BeforeAfter.ResumeLayout(False)
        Me.pan_BeforeAfter.PerformLayout()
        Me.tp_Time.ResumeLayout(False)
        Me.tp_Time.PerformLayout()
        CType(Me.nud_Mins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Hours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_Days.ResumeLayout(False)
        Me.tp_Days.PerformLayout()
        Me.tp_Action.ResumeLayout(False)
        Me.tp_Action.PerformLayout()
        CType(Me.nud_Switch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Address, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_ShowAllData.ResumeLayout(False)
        Me.tp_ShowAllData.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents rb_DMX_Output As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LN_Input As System.Windows.Forms.RadioButton
    Friend WithEvents rb_ConnectRooms As System.Windows.Forms.RadioButton
    Friend WithEvents rb_SeparateRooms As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LumaNetPreset As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents tp_OutputType As System.Windows.Forms.TabPage
    Friend WithEvents tp_EventType As System.Windows.Forms.TabPage
    Friend WithEvents tp_Time As System.Windows.Forms.TabPage
    Friend WithEvents tp_Days As System.Windows.Forms.TabPage
    Friend WithEvents chkSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents chkSunday As System.Windows.Forms.CheckBox
    Friend WithEvents nud_Mins As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents rb_Dark As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Sunset As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Sunrise As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Dawn As System.Windows.Forms.RadioButton
    Friend WithEvents rb_LocalTime As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tp_Action As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_Switch As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_Address As System.Windows.Forms.NumericUpDown
    Friend WithEvents tp_ShowAllData As System.Windows.Forms.TabPage
    Friend WithEvents lbldata2 As System.Windows.Forms.Label
    Friend WithEvents lbldata1 As System.Windows.Forms.Label
    Friend WithEvents lbllen As System.Windows.Forms.Label
    Friend WithEvents lbltoport As System.Windows.Forms.Label
    Friend WithEvents lbltodevice As System.Windows.Forms.Label
    Friend WithEvents lbldaymask As System.Windows.Forms.Label
    Friend WithEvents lblttype As System.Windows.Forms.Label
    Friend WithEvents lblflag As System.Windows.Forms.Label
    Friend WithEvents lbletype As System.Windows.Forms.Label
    Friend WithEvents lblMins As System.Windows.Forms.Label
    Friend WithEvents lblWday As System.Windows.Forms.Label
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents lblRuntime As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblHrs As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblNexit As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pan_BeforeAfter As System.Windows.Forms.Panel
    Friend WithEvents rb_After As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Before As System.Windows.Forms.RadioButton

End Class
