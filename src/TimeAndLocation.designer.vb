<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeAndLocation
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_TimeZone = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_DaylightSaving = New System.Windows.Forms.ComboBox()
        Me.SystemTime = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SystemDate = New System.Windows.Forms.DateTimePicker()
        Me.gb_Location = New System.Windows.Forms.GroupBox()
        Me.cmd_SelectTown = New System.Windows.Forms.Button()
        Me.cmd_EASTnotWEST = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nud_LongMins = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nud_LongDegs = New System.Windows.Forms.NumericUpDown()
        Me.cmd_NORTHnotSOUTH = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nud_LatMins = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nud_LatDegs = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gb_Location.SuspendLayout()
        CType(Me.nud_LongMins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_LongDegs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_LatMins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_LatDegs, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(215, 328)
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Time Zone"
        '
        'cb_TimeZone
        '
        Me.cb_TimeZone.FormattingEnabled = True
        Me.cb_TimeZone.Items.AddRange(New Object() {"0 - Universal", "+1 - Europe West", "+2 - Europe East", "+3", "+3:30", "+4", "+4:30", "+5", "+5:30 - India", "+6", "+6:30", "+7", "+8 - China", "+9 - Japan", "+9:30", "+10", "+12 - New Zealand", "-11 - Samoa", "-10 - Hawaii", "-9 - Alaska", "-8 - Pacific", "-7 - Mountain", "-6 - Central", "-5 - Eastern", "-4 - Maritime", "-3:30 - Newfoundland", "-3"})
        Me.cb_TimeZone.Location = New System.Drawing.Point(108, 33)
        Me.cb_TimeZone.Name = "cb_TimeZone"
        Me.cb_TimeZone.Size = New System.Drawing.Size(121, 21)
        Me.cb_TimeZone.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Daylight Saving"
        '
        'cb_DaylightSaving
        '
        Me.cb_DaylightSaving.FormattingEnabled = True
        Me.cb_DaylightSaving.Items.AddRange(New Object() {"None", "Automatic, US", "Automatic, Europe", "+1 Hour"})
        Me.cb_DaylightSaving.Location = New System.Drawing.Point(108, 76)
        Me.cb_DaylightSaving.Name = "cb_DaylightSaving"
        Me.cb_DaylightSaving.Size = New System.Drawing.Size(121, 21)
        Me.cb_DaylightSaving.TabIndex = 4
        '
        'SystemTime
        '
        Me.SystemTime.CustomFormat = "   HH:mm"
        Me.SystemTime.Enabled = False
        Me.SystemTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SystemTime.Location = New System.Drawing.Point(60, 327)
        Me.SystemTime.Name = "SystemTime"
        Me.SystemTime.ShowUpDown = True
        Me.SystemTime.Size = New System.Drawing.Size(67, 20)
        Me.SystemTime.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(21, 303)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(21, 331)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Time"
        '
        'SystemDate
        '
        Me.SystemDate.CustomFormat = " dd/MM/yyyy"
        Me.SystemDate.Enabled = False
        Me.SystemDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SystemDate.Location = New System.Drawing.Point(60, 299)
        Me.SystemDate.Name = "SystemDate"
        Me.SystemDate.ShowUpDown = True
        Me.SystemDate.Size = New System.Drawing.Size(92, 20)
        Me.SystemDate.TabIndex = 10
        '
        'gb_Location
        '
        Me.gb_Location.Controls.Add(Me.cmd_SelectTown)
        Me.gb_Location.Controls.Add(Me.cmd_EASTnotWEST)
        Me.gb_Location.Controls.Add(Me.Label5)
        Me.gb_Location.Controls.Add(Me.nud_LongMins)
        Me.gb_Location.Controls.Add(Me.Label6)
        Me.gb_Location.Controls.Add(Me.Label7)
        Me.gb_Location.Controls.Add(Me.nud_LongDegs)
        Me.gb_Location.Controls.Add(Me.cmd_NORTHnotSOUTH)
        Me.gb_Location.Controls.Add(Me.Label8)
        Me.gb_Location.Controls.Add(Me.nud_LatMins)
        Me.gb_Location.Controls.Add(Me.Label9)
        Me.gb_Location.Controls.Add(Me.Label10)
        Me.gb_Location.Controls.Add(Me.nud_LatDegs)
        Me.gb_Location.Location = New System.Drawing.Point(24, 133)
        Me.gb_Location.Name = "gb_Location"
        Me.gb_Location.Size = New System.Drawing.Size(256, 140)
        Me.gb_Location.TabIndex = 13
        Me.gb_Location.TabStop = False
        Me.gb_Location.Text = "Location"
        '
        'cmd_SelectTown
        '
        Me.cmd_SelectTown.Location = New System.Drawing.Point(183, 65)
        Me.cmd_SelectTown.Name = "cmd_SelectTown"
        Me.cmd_SelectTown.Size = New System.Drawing.Size(67, 23)
        Me.cmd_SelectTown.TabIndex = 12
        Me.cmd_SelectTown.Text = "Town..."
        Me.cmd_SelectTown.UseVisualStyleBackColor = True
        '
        'cmd_EASTnotWEST
        '
        Me.cmd_EASTnotWEST.Location = New System.Drawing.Point(183, 93)
        Me.cmd_EASTnotWEST.Name = "cmd_EASTnotWEST"
        Me.cmd_EASTnotWEST.Size = New System.Drawing.Size(45, 23)
        Me.cmd_EASTnotWEST.TabIndex = 11
        Me.cmd_EASTnotWEST.Text = "West"
        Me.cmd_EASTnotWEST.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(148, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Mins"
        '
        'nud_LongMins
        '
        Me.nud_LongMins.Location = New System.Drawing.Point(96, 94)
        Me.nud_LongMins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_LongMins.Name = "nud_LongMins"
        Me.nud_LongMins.Size = New System.Drawing.Size(46, 20)
        Me.nud_LongMins.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(58, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Degs"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Longitude"
        '
        'nud_LongDegs
        '
        Me.nud_LongDegs.Location = New System.Drawing.Point(6, 94)
        Me.nud_LongDegs.Maximum = New Decimal(New Integer() {179, 0, 0, 0})
        Me.nud_LongDegs.Name = "nud_LongDegs"
        Me.nud_LongDegs.Size = New System.Drawing.Size(46, 20)
        Me.nud_LongDegs.TabIndex = 6
        '
        'cmd_NORTHnotSOUTH
        '
        Me.cmd_NORTHnotSOUTH.Location = New System.Drawing.Point(183, 37)
        Me.cmd_NORTHnotSOUTH.Name = "cmd_NORTHnotSOUTH"
        Me.cmd_NORTHnotSOUTH.Size = New System.Drawing.Size(45, 23)
        Me.cmd_NORTHnotSOUTH.TabIndex = 5
        Me.cmd_NORTHnotSOUTH.Text = "North"
        Me.cmd_NORTHnotSOUTH.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(148, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Mins"
        '
        'nud_LatMins
        '
        Me.nud_LatMins.Location = New System.Drawing.Point(96, 38)
        Me.nud_LatMins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud_LatMins.Name = "nud_LatMins"
        Me.nud_LatMins.Size = New System.Drawing.Size(46, 20)
        Me.nud_LatMins.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(58, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Degs"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Latitude"
        '
        'nud_LatDegs
        '
        Me.nud_LatDegs.Location = New System.Drawing.Point(6, 38)
        Me.nud_LatDegs.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nud_LatDegs.Name = "nud_LatDegs"
        Me.nud_LatDegs.Size = New System.Drawing.Size(46, 20)
        Me.nud_LatDegs.TabIndex = 0
        '
        'TimeAndLocation
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(373, 369)
        Me.Controls.Add(Me.gb_Location)
        Me.Controls.Add(Me.SystemDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SystemTime)
        Me.Controls.Add(Me.cb_DaylightSaving)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_TimeZone)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimeAndLocation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time and Location"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.gb_Location.ResumeLayout(False)
        Me.gb_Location.PerformLayout()
        CType(Me.nud_LongMins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_LongDegs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_LatMins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_LatDegs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmd_SelectTown As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_TimeZone As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_DaylightSaving As System.Windows.Forms.ComboBox
    Friend WithEvents SystemTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SystemDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents gb_Location As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_EASTnotWEST As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nud_LongMins As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nud_LongDegs As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmd_NORTHnotSOUTH As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nud_LatMins As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nud_LatDegs As System.Windows.Forms.NumericUpDown

End Class
